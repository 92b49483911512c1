Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' A loopback SMTP server for the tests: takes one message and keeps its recipients and data.
''' </summary>
Friend Class SmtpListener
    Implements IDisposable

    ''' <summary>
    ''' Port 0 lets the system pick a free loopback port, which is read back through Port.
    ''' </summary>
    Private ReadOnly listener As New TcpListener(IPAddress.Loopback, 0)
    ''' <summary>
    ''' Filled on the worker thread in RCPT order. Tests read it and Data only after Received is
    ''' set.
    ''' </summary>
    Public ReadOnly Recipients As New List(Of String)
    Public Data As String = ""
    ''' <summary>
    ''' Set when the session ends, or when Stop makes the accept fail, so a waiting test never hangs
    ''' on a listener nobody used.
    ''' </summary>
    Public ReadOnly Received As New ManualResetEvent(False)

    Public Sub New()
        ' The listener starts before the worker, so Port is known and connections can queue before
        ' the worker accepts. A background worker never keeps the process alive.
        listener.Start()
        Dim worker As New Thread(AddressOf Serve)
        worker.IsBackground = True
        worker.Start()
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(listener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    ''' <summary>
    ''' Serves a single connection and then returns.
    ''' </summary>
    Private Sub Serve()
        Try
            Using client As TcpClient = listener.AcceptTcpClient()
                Dim stream = client.GetStream()
                Dim reader As New StreamReader(stream)
                ' AutoFlush sends each reply at once, and SMTP needs CRLF line ends.
                Dim writer As New StreamWriter(stream) With {.AutoFlush = True, .NewLine = vbCrLf}
                writer.WriteLine("220 localhost test SMTP")
                Do
                    Dim line As String = reader.ReadLine()
                    If line Is Nothing Then Exit Do
                    Dim verb As String = line.Split(" "c)(0).ToUpperInvariant()
                    If verb = "EHLO" Or verb = "HELO" Then
                        writer.WriteLine("250 localhost")
                    ElseIf verb = "RCPT" Then
                        Recipients.Add(line.Substring(line.IndexOf("<"c) + 1).TrimEnd(">"c))
                        writer.WriteLine("250 OK")
                    ElseIf verb = "DATA" Then
                        writer.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                        Dim body As New Text.StringBuilder()
                        Dim dataLine As String = reader.ReadLine()
                        ' A line holding only a dot ends the data, and the dot itself is not
                        ' stored.
                        While dataLine IsNot Nothing AndAlso dataLine <> "."
                            body.AppendLine(dataLine)
                            dataLine = reader.ReadLine()
                        End While
                        Data = body.ToString()
                        writer.WriteLine("250 OK")
                    ElseIf verb = "QUIT" Then
                        writer.WriteLine("221 Bye")
                        Exit Do
                    Else
                        ' Any other command, such as MAIL FROM, is accepted with 250.
                        writer.WriteLine("250 OK")
                    End If
                Loop
            End Using
        Catch ex As Exception
        End Try
        ' Reached after a normal end or after any socket error, which the empty Catch swallows.
        Received.Set()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stopping the listener makes a pending accept throw, which ends Serve.
        listener.Stop()
    End Sub
End Class
