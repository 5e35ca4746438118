' Stand-in for the scoreboard server that takes published tournament results at
' http://www.scoreboard.example/atm/upload_file.php. It listens on 127.0.0.1 only, at the port given
' as its first argument, keeps each uploaded file in the folder given as its second, answers an
' upload with the absolute http link where those results can be read, and serves that link back.
' A run points the program's fixed address at it with http_proxy=http://127.0.0.1:<port>.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module Server
    ' Bytes pass through unchanged as characters, so an uploaded file is stored as it was sent.
    Private ReadOnly Latin1 As Encoding = Encoding.GetEncoding(28591)

    Sub Main(args() As String)
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Try
                    Serve(client.GetStream(), CInt(args(0)), args(1))
                Catch ex As IOException
                End Try
            End Using
        Loop
    End Sub

    Private Sub Serve(stream As NetworkStream, port As Integer, store As String)
        Dim head As New StringBuilder()
        Do Until head.ToString().EndsWith(vbCrLf & vbCrLf)
            Dim b As Integer = stream.ReadByte()
            If b < 0 Then Return
            head.Append(ChrW(b))
        Loop
        Dim lines As String() = head.ToString().Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        Dim request As String() = lines(0).Split(" "c)
        ' Through a proxy setting the request names the whole address; only its path counts here.
        Dim target As String = If(request(1).StartsWith("http"), New Uri(request(1)).AbsolutePath, request(1))
        Dim length As Integer = 0
        For Each line In lines
            If line.StartsWith("Content-Length:", StringComparison.OrdinalIgnoreCase) Then length = CInt(line.Substring(15).Trim())
            If line.Equals("Expect: 100-continue", StringComparison.OrdinalIgnoreCase) Then Write(stream, "HTTP/1.1 100 Continue" & vbCrLf & vbCrLf)
        Next
        Dim body(length - 1) As Byte
        Dim got As Integer = 0
        While got < length
            Dim n As Integer = stream.Read(body, got, length - got)
            If n = 0 Then Return
            got += n
        End While
        If request(0) = "POST" AndAlso target.EndsWith("/upload_file.php") Then
            Reply(stream, "200 OK", Keep(Latin1.GetString(body), port, store))
        ElseIf request(0) = "GET" AndAlso target.StartsWith("/results/") AndAlso File.Exists(Path.Combine(store, Uri.UnescapeDataString(target.Substring(9)))) Then
            Reply(stream, "200 OK", Latin1.GetString(File.ReadAllBytes(Path.Combine(store, Uri.UnescapeDataString(target.Substring(9))))))
        Else
            Reply(stream, "404 Not Found", "Not found.")
        End If
    End Sub

    ' Keeps the multipart form's file and gives its link, or says why it could not.
    Private Function Keep(form As String, port As Integer, folder As String) As String
        Dim boundary As String = form.Substring(0, Math.Max(form.IndexOf(vbCrLf), 0))
        Dim named As Integer = form.IndexOf("filename=""")
        If boundary = "" OrElse named < 0 Then Return "No file was uploaded."
        Dim name As String = Path.GetFileName(form.Substring(named + 10, form.IndexOf(""""c, named + 10) - named - 10))
        Dim start As Integer = form.IndexOf(vbCrLf & vbCrLf, named) + 4
        Dim content As String = form.Substring(start, form.IndexOf(vbCrLf & boundary, start) - start)
        Try
            Directory.CreateDirectory(folder)
            File.WriteAllBytes(Path.Combine(folder, name), Latin1.GetBytes(content))
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
            Return "The results could not be stored: " & ex.Message
        End Try
        Return "http://127.0.0.1:" & port & "/results/" & Uri.EscapeDataString(name)
    End Function

    Private Sub Reply(stream As NetworkStream, status As String, text As String)
        Dim content As Byte() = Latin1.GetBytes(text)
        Write(stream, "HTTP/1.1 " & status & vbCrLf & "Content-Type: text/plain" & vbCrLf & "Content-Length: " & content.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(content, 0, content.Length)
    End Sub

    Private Sub Write(stream As NetworkStream, text As String)
        Dim bytes As Byte() = Latin1.GetBytes(text)
        stream.Write(bytes, 0, bytes.Length)
    End Sub
End Module
