' STAND-IN for the ASCOM platform. The real ASCOM DriverAccess classes are Windows COM components
' that talk to a roll-off roof and a telescope mount; neither can be had here. This stand-in keeps
' only the members the program calls and simulates the two devices: a roof that takes its travel
' time to open or close, and a mount that parks a moment after it is told to.
' Its knobs are read, on every call, from the key=value file named by the environment variable
' ASCOM_STUB_FILE (no variable or no file: the defaults below), so a try can change the device
' while the program runs:
'   travel=10          seconds the roof takes to open or close
'   jammed=false       true: the roof does not move when told to, so it never arrives
'   parkclose=false    what Action("parkclose") answers (the roof's hard-contact close input)
'   parkswitch=true    Dome.AtPark, the telescope's park safety switch (true = closed, parked)
'   scopeparked=true   the mount's park state; a change in the file moves the mount
'   firmware=9.0       what Action("firmware") answers
'   driverversion=1.0  DriverVersion of both devices
'   domeid=ASCOM.Stub.Dome, scopeid=ASCOM.Stub.Telescope   what Choose returns
'   offline=false      true: the roof controller stops answering, as a lost driver does
'   mountoffline=false true: the mount stops answering; Telescope.Connected reads False
' Each driver id is its own simulated device.
Imports System.IO

Namespace ASCOM.DeviceInterface
    Public Enum ShutterState
        shutterOpen = 0
        shutterClosed = 1
        shutterOpening = 2
        shutterClosing = 3
        shutterError = 4
    End Enum
End Namespace

Namespace ASCOM.DriverAccess
    Friend Module Knobs
        Function Read(key As String, defaultValue As String) As String
            Dim path As String = Environment.GetEnvironmentVariable("ASCOM_STUB_FILE")
            If String.IsNullOrEmpty(path) OrElse Not File.Exists(path) Then Return defaultValue
            ' Shared for writing, so a try or a test can change the knobs while the program reads them.
            Using reader As New StreamReader(New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
                Do While reader.Peek() >= 0
                    Dim line As String = reader.ReadLine()
                    Dim eq As Integer = line.IndexOf("="c)
                    If eq > 0 AndAlso line.Substring(0, eq).Trim().ToLowerInvariant() = key Then
                        Return line.Substring(eq + 1).Trim()
                    End If
                Loop
            End Using
            Return defaultValue
        End Function

        Function Flag(key As String, defaultValue As Boolean) As Boolean
            Return Read(key, defaultValue.ToString()).ToLowerInvariant() = "true"
        End Function
    End Module

    Public Class Dome
        Private Class RoofState
            Public State As DeviceInterface.ShutterState = DeviceInterface.ShutterState.shutterClosed
            Public Target As DeviceInterface.ShutterState
            Public Moving As Boolean
            Public Started As DateTime
        End Class

        Private Shared ReadOnly roofs As New Dictionary(Of String, RoofState)
        Private ReadOnly id As String
        Private ReadOnly roof As RoofState
        Private isConnected As Boolean

        Public Sub New(progId As String)
            If String.IsNullOrEmpty(progId) Then Throw New ArgumentException("No dome driver was chosen")
            id = progId
            SyncLock roofs
                If Not roofs.TryGetValue(progId, roof) Then
                    roof = New RoofState()
                    roofs(progId) = roof
                End If
            End SyncLock
        End Sub

        Public Shared Function Choose(progId As String) As String
            Return Read("domeid", "ASCOM.Stub.Dome")
        End Function

        Public Property Connected As Boolean
            Get
                Return isConnected
            End Get
            Set(value As Boolean)
                If value And Flag("offline", False) Then Throw New InvalidOperationException("Dome " & id & " does not answer")
                isConnected = value
            End Set
        End Property

        Private Sub CheckConnected()
            If Flag("offline", False) Then Throw New InvalidOperationException("Dome " & id & " does not answer")
            If Not isConnected Then Throw New InvalidOperationException("Dome " & id & " is not connected")
        End Sub

        Public ReadOnly Property ShutterStatus As DeviceInterface.ShutterState
            Get
                CheckConnected()
                SyncLock roof
                    If roof.Moving AndAlso (DateTime.Now - roof.Started).TotalSeconds >= Double.Parse(Read("travel", "10"), Globalization.CultureInfo.InvariantCulture) Then
                        roof.State = roof.Target
                        roof.Moving = False
                    End If
                    Return roof.State
                End SyncLock
            End Get
        End Property

        Private Sub Move(target As DeviceInterface.ShutterState, motion As DeviceInterface.ShutterState)
            CheckConnected()
            If Flag("jammed", False) Then Return
            SyncLock roof
                If roof.State = target Then Return
                roof.State = motion
                roof.Target = target
                roof.Moving = True
                roof.Started = DateTime.Now
            End SyncLock
        End Sub

        Public Sub OpenShutter()
            Move(DeviceInterface.ShutterState.shutterOpen, DeviceInterface.ShutterState.shutterOpening)
        End Sub

        Public Sub CloseShutter()
            Move(DeviceInterface.ShutterState.shutterClosed, DeviceInterface.ShutterState.shutterClosing)
        End Sub

        Public Sub AbortSlew()
            CheckConnected()
            SyncLock roof
                If roof.Moving Then
                    roof.Moving = False
                    roof.State = DeviceInterface.ShutterState.shutterError
                End If
            End SyncLock
        End Sub

        Public ReadOnly Property AtPark As Boolean
            Get
                CheckConnected()
                Return Flag("parkswitch", True)
            End Get
        End Property

        Public ReadOnly Property SupportedActions As ArrayList
            Get
                Return New ArrayList From {"parkclose", "firmware"}
            End Get
        End Property

        Public Function Action(actionName As String, actionParameters As String) As String
            CheckConnected()
            Select Case actionName.ToLowerInvariant()
                Case "parkclose"
                    Return Flag("parkclose", False).ToString().ToLowerInvariant()
                Case "firmware"
                    Return Read("firmware", "9.0")
            End Select
            Throw New NotSupportedException("Action " & actionName & " is not supported")
        End Function

        Public ReadOnly Property Description As String
            Get
                Return "Simulated roll-off roof " & id
            End Get
        End Property

        Public ReadOnly Property DriverVersion As String
            Get
                Return Read("driverversion", "1.0")
            End Get
        End Property
    End Class

    Public Class Telescope
        Private Class MountState
            Public Parked As Boolean = Flag("scopeparked", True)
            Public LastKnob As Boolean = Parked
            Public ParkDue As DateTime = DateTime.MaxValue
        End Class

        Private Shared ReadOnly mounts As New Dictionary(Of String, MountState)
        Private ReadOnly id As String
        Private ReadOnly mount As MountState
        Private isConnected As Boolean

        Public Sub New(progId As String)
            If String.IsNullOrEmpty(progId) Then Throw New ArgumentException("No telescope driver was chosen")
            id = progId
            SyncLock mounts
                If Not mounts.TryGetValue(progId, mount) Then
                    mount = New MountState()
                    mounts(progId) = mount
                End If
            End SyncLock
        End Sub

        Public Shared Function Choose(progId As String) As String
            Return Read("scopeid", "ASCOM.Stub.Telescope")
        End Function

        Public Property Connected As Boolean
            Get
                Return isConnected And Not Flag("mountoffline", False)
            End Get
            Set(value As Boolean)
                If value And Flag("mountoffline", False) Then Throw New InvalidOperationException("Telescope " & id & " does not answer")
                isConnected = value
            End Set
        End Property

        Public ReadOnly Property AtPark As Boolean
            Get
                If Not Connected Then Throw New InvalidOperationException("Telescope " & id & " is not connected")
                SyncLock mount
                    Dim knob As Boolean = Flag("scopeparked", mount.LastKnob)
                    If knob <> mount.LastKnob Then
                        mount.Parked = knob
                        mount.LastKnob = knob
                        mount.ParkDue = DateTime.MaxValue
                    End If
                    If DateTime.Now >= mount.ParkDue Then
                        mount.Parked = True
                        mount.ParkDue = DateTime.MaxValue
                    End If
                    Return mount.Parked
                End SyncLock
            End Get
        End Property

        Public Sub Park()
            If Not Connected Then Throw New InvalidOperationException("Telescope " & id & " is not connected")
            SyncLock mount
                If Not mount.Parked AndAlso mount.ParkDue = DateTime.MaxValue Then mount.ParkDue = DateTime.Now.AddSeconds(1)
            End SyncLock
        End Sub

        Public ReadOnly Property DriverVersion As String
            Get
                Return Read("driverversion", "1.0")
            End Get
        End Property
    End Class
End Namespace
