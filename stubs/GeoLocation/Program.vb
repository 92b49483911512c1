' STAND-IN for the address-to-location web service that Form17's Fetch asks (http://ipinfo.io),
' which cannot be reached here. A loopback HTTP server: it answers every GET with a JSON body
' whose "loc" line holds the coordinates given on its command line. The program reaches it as
' its web proxy:
'   mono stubs/GeoLocation/bin/Debug/net48/GeoLocation.exe 8099 51.4779,-0.0015
'   http_proxy=http://127.0.0.1:8099 MONO_IOMAP=all mono src/bin/Debug/net48/SkyAlertCommand.exe
' It prints the port it listens on (give 0 for a free one) and serves until it is stopped.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module Program
    Sub Main(args As String())
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: GeoLocation.exe PORT LATITUDE,LONGITUDE")
            Environment.Exit(2)
        End If
        Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(args(0)))
        listener.Start()
        Console.WriteLine(CType(listener.LocalEndpoint, IPEndPoint).Port)
        Console.Out.Flush()
        Dim body As String = "{" & vbLf & "  ""ip"": ""127.0.0.1""," & vbLf & "  ""loc"": """ & args(1) & """" & vbLf & "}" & vbLf
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Try
                    Dim stream As NetworkStream = client.GetStream()
                    Dim reader As New StreamReader(stream, Encoding.ASCII)
                    Dim requestLine As String = reader.ReadLine()
                    ' The headers end with an empty line; a GET has no body.
                    Dim header As String = reader.ReadLine()
                    While Not String.IsNullOrEmpty(header)
                        header = reader.ReadLine()
                    End While
                    Dim status As String = If(requestLine IsNot Nothing AndAlso requestLine.StartsWith("GET "), "200 OK", "405 Method Not Allowed")
                    Dim content() As Byte = Encoding.UTF8.GetBytes(If(status = "200 OK", body, ""))
                    Dim head() As Byte = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf &
                        "Content-Type: application/json; charset=utf-8" & vbCrLf &
                        "Content-Length: " & content.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                    stream.Write(head, 0, head.Length)
                    stream.Write(content, 0, content.Length)
                Catch ex As IOException
                    ' The client went away; serve the next one.
                End Try
            End Using
        Loop
    End Sub
End Module
