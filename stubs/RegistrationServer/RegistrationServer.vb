' Stand-in for the maker's registration server. The program reaches it as its HTTP proxy
' (http_proxy) on a port of 127.0.0.1 given as the first argument. Registration is a licence check
' that stays in force: whatever it is asked, it refuses. Each request is sent on to the same host's
' /refused?Code=Invalid, and that page is answered, so the program reads "Code=Invalid" from the
' query of the final response's address.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module RegistrationServer

    Sub Main(ByVal args() As String)
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Try
                    Answer(client.GetStream())
                Catch ex As IOException
                End Try
            End Using
        Loop
    End Sub

    Sub Answer(ByVal stream As NetworkStream)
        Dim reader As New StreamReader(stream, Encoding.ASCII)
        Dim target As String = reader.ReadLine().Split(" "c)(1)
        Do While reader.ReadLine() <> ""
        Loop
        Dim uri As New Uri(New Uri("http://localhost/"), target)
        Dim response As String
        If uri.AbsolutePath = "/refused" Then
            response = "HTTP/1.1 200 OK" & vbCrLf & "Content-Type: text/plain" & vbCrLf & "Content-Length: 12" & vbCrLf & "Connection: close" & vbCrLf & vbCrLf & "Code=Invalid"
        Else
            response = "HTTP/1.1 302 Found" & vbCrLf & "Location: http://" & uri.Authority & "/refused?Code=Invalid" & vbCrLf & "Content-Length: 0" & vbCrLf & "Connection: close" & vbCrLf & vbCrLf
        End If
        Dim bytes As Byte() = Encoding.ASCII.GetBytes(response)
        stream.Write(bytes, 0, bytes.Length)
        stream.Flush()
    End Sub
End Module
