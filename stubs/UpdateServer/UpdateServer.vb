' Stand-in for the update server, which can't be had here. Started as the program's HTTP proxy
' (http_proxy=http://127.0.0.1:PORT), it takes the program's request for the update address on
' this machine and answers it with the version text given at its start:
'     mono UpdateServer.exe VERSION PORT
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module UpdateServer
    Sub Main(args As String())
        Dim version As Byte() = Encoding.UTF8.GetBytes(args(0))
        Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(args(1)))
        listener.Start()
        Console.WriteLine("Listening on 127.0.0.1:" & args(1))
        Do
            Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream, Encoding.ASCII)
                Console.WriteLine(reader.ReadLine())
                ' The headers end at the first empty line.
                Do While reader.ReadLine() <> ""
                Loop
                Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Content-Type: text/plain" & vbCrLf &
                    "Content-Length: " & version.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(head, 0, head.Length)
                stream.Write(version, 0, version.Length)
            End Using
        Loop
    End Sub
End Module
