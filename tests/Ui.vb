Imports System.Threading
Imports SkyAlertCommand.My

''' <summary>
''' Runs the program's forms on one UI thread with a message loop, as the program does, so that
''' the default form instances (My.Forms, one set per thread) and the Windows Forms timers work.
''' </summary>
Friend Module Ui
    Private uiThread As Thread
    Private host As Control
    Private dome As Integer
    Public ReadOnly Scratch As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "skyroof-tests-" & Process.GetCurrentProcess().Id)).FullName

    Private Sub Start()
        If uiThread IsNot Nothing Then Return
        Environment.SetEnvironmentVariable("ASCOM_STUB_FILE", Path.Combine(Scratch, "device.txt"))
        Dim ready As New ManualResetEvent(False)
        uiThread = New Thread(Sub()
                                  host = New Control()
                                  host.CreateControl()
                                  Dim handle = host.Handle
                                  ready.Set()
                                  System.Windows.Forms.Application.Run()
                              End Sub)
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.IsBackground = True
        uiThread.Start()
        ready.WaitOne()
    End Sub

    ''' <summary>Disposes every form and ends the UI thread, so nothing is left for the finalizers.</summary>
    Public Sub Shutdown()
        If uiThread Is Nothing Then Return
        host.BeginInvoke(New Action(Sub()
                                        For Each open As Form In System.Windows.Forms.Application.OpenForms.Cast(Of Form)().ToList()
                                            open.Dispose()
                                        Next
                                        DiscardForms()
                                        host.Dispose()
                                        System.Windows.Forms.Application.ExitThread()
                                    End Sub))
        uiThread.Join(10000)
        uiThread = Nothing
    End Sub

    Public Sub Run(action As Action)
        Start()
        host.Invoke(action)
    End Sub

    Public Function Run(Of T)(func As Func(Of T)) As T
        Start()
        Return DirectCast(host.Invoke(func), T)
    End Function

    ''' <summary>Waits, with the message loop and the timers running, until the condition holds.</summary>
    Public Function WaitFor(condition As Func(Of Boolean), seconds As Double) As Boolean
        Dim deadline As DateTime = DateTime.Now.AddSeconds(seconds)
        Do
            If Run(condition) Then Return True
            Thread.Sleep(100)
        Loop While DateTime.Now < deadline
        Return Run(condition)
    End Function

    ''' <summary>Sets the simulated devices' knobs (key=value lines, see stubs/ASCOM).</summary>
    Public Sub Device(ParamArray knobs() As String)
        Start()
        ' Shared for reading, as the stand-in reads the knobs on the UI thread at any moment.
        Using writer As New StreamWriter(New FileStream(Path.Combine(Scratch, "device.txt"), FileMode.Create, FileAccess.Write, FileShare.ReadWrite))
            writer.Write(String.Join(vbLf, knobs))
        End Using
    End Sub

    ''' <summary>
    ''' Throws away every form and the saved settings, then starts the program's main form again
    ''' with a new simulated roof of its own, as the program starts.
    ''' </summary>
    Public Sub StartProgram(Optional beforeShow As Action = Nothing)
        Device("travel=1")
        Run(Sub()
                DiscardForms()
                MySettings.Default.Reset()
                dome = dome + 1
                MySettings.Default.DomeDriver = "Test.Dome." & dome
                MySettings.Default.MountDriver = "Test.Mount." & dome
                If beforeShow IsNot Nothing Then beforeShow()
                MyProject.Forms.Form1.Show()
            End Sub)
    End Sub

    ''' <summary>Disposes the program's default form instances; the next use makes new ones.</summary>
    Private Sub DiscardForms()
        Dim forms = MyProject.Forms
        forms.Form1 = Nothing
        forms.Form2 = Nothing
        forms.Form3 = Nothing
        forms.Form4 = Nothing
        forms.Form5 = Nothing
        forms.Form6 = Nothing
        forms.Form9 = Nothing
        forms.Form12 = Nothing
        forms.Form14 = Nothing
        forms.Form15 = Nothing
        forms.Form16 = Nothing
        forms.Form17 = Nothing
    End Sub

    Public ReadOnly Property Main As SkyAlertCommand.Form1
        Get
            Return MyProject.Forms.Form1
        End Get
    End Property

    Public ReadOnly Property Settings As SkyAlertCommand.Form2
        Get
            Return MyProject.Forms.Form2
        End Get
    End Property

    ''' <summary>Connects the roof the way a user does: Tools > Settings, then Connect.</summary>
    Public Sub ConnectRoof()
        Run(Sub()
                Main.OptionsToolStripMenuItem.PerformClick()
                Settings.btnConnectAscom.PerformClick()
            End Sub)
    End Sub

    ''' <summary>
    ''' Runs an action that shows a message box, answers it with the button of that text and
    ''' returns the message it showed.
    ''' </summary>
    Public Function AnswerMessageBox(action As Action, answer As String) As String
        Dim message As String = Nothing
        Dim answering As New Thread(Sub()
                                        For tries As Integer = 1 To 50
                                            Thread.Sleep(100)
                                            Dim shown As String = Run(Function()
                                                                          For Each box As Form In System.Windows.Forms.Application.OpenForms
                                                                              If box.GetType().Name.Contains("MessageBox") Then
                                                                                  ' Mono's message box draws its text itself and keeps it in a field.
                                                                                  Dim texts = box.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                                                                                      Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) CStr(f.GetValue(box))).ToList()
                                                                                  box.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = answer).PerformClick()
                                                                                  Return String.Join(" ", texts)
                                                                              End If
                                                                          Next
                                                                          Return Nothing
                                                                      End Function)
                                            If shown IsNot Nothing Then
                                                message = shown
                                                Exit For
                                            End If
                                        Next
                                    End Sub)
        answering.Start()
        Run(action)
        answering.Join()
        Return message
    End Function

    Public Function ActivityLog() As String
        Dim log As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "gallavex", "SkyRoof", "skyroof_log.txt")
        Return If(File.Exists(log), File.ReadAllText(log), "")
    End Function

    Public Function ErrorLog() As String
        Dim log As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "gallavex", "SkyRoof", "skyroof_errorlog.txt")
        Return If(File.Exists(log), File.ReadAllText(log), "")
    End Function
End Module

''' <summary>All tests share the program's one UI thread, which ends after the last of them.</summary>
<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ProgramShutdown)
End Class

Public Class ProgramShutdown
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Shutdown()
    End Sub
End Class
