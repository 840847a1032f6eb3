'Stand-in for the licence service (enewsm.asp, enewsm2.asp). It listens on 127.0.0.1 only,
'at the port given (8631 if none), for the program that reaches it through http_proxy;
'it prints each request it gets and always refuses: every answer is PASSERROR.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module LicenceService
    Sub Main(ByVal args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8631)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("licence stand-in on 127.0.0.1:" & port)
        Do
            Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream, Encoding.ASCII)
                Console.WriteLine(reader.ReadLine())
                Do While reader.ReadLine() <> ""
                Loop
                Dim answer As Byte() = Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & "Content-Type: text/plain" & vbCrLf & _
                    "Content-Length: 9" & vbCrLf & "Connection: close" & vbCrLf & vbCrLf & "PASSERROR")
                stream.Write(answer, 0, answer.Length)
            End Using
        Loop
    End Sub
End Module
