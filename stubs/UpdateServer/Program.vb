' Stand-in for the vendor's update server, which can't be had here. It listens on loopback at the
' port it is given and answers a POST of softwareId=<product>-<version> with the newest version
' that versions.txt in its project folder holds for that product (lines of product=version), or
' with a text starting "Error" for a product that the file does not name. The program reaches it
' as its HTTP proxy (http_proxy), so the request line carries the vendor's address and is answered
' all the same.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module Program

    Sub Main(args As String())
        Dim port As Integer = Integer.Parse(args(0))
        Dim versionsFile As String = Path.Combine(AppContext.BaseDirectory, "..", "..", "..", "versions.txt")
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("Update server stand-in on 127.0.0.1:" & port)
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Try
                    answer(client.GetStream(), versionsFile)
                Catch ex As IOException
                    Console.WriteLine("Connection dropped: " & ex.Message)
                End Try
            End Using
        Loop
    End Sub

    Private Sub answer(stream As NetworkStream, versionsFile As String)
        Dim reader As New StreamReader(stream, Encoding.ASCII)
        Dim contentLength As Integer = 0
        Dim line As String = reader.ReadLine()
        Console.WriteLine(line)
        Do While line <> ""
            line = reader.ReadLine()
            If line IsNot Nothing AndAlso line.StartsWith("Content-Length:", StringComparison.OrdinalIgnoreCase) Then
                contentLength = Integer.Parse(line.Substring("Content-Length:".Length).Trim())
            End If
        Loop
        Dim body(contentLength - 1) As Char
        reader.ReadBlock(body, 0, contentLength)

        Dim softwareId As String = ""
        For Each pair As String In New String(body).Split("&"c)
            If pair.StartsWith("softwareId=") Then softwareId = Uri.UnescapeDataString(pair.Substring("softwareId=".Length))
        Next
        Dim product As String = softwareId.Split("-"c)(0)
        Dim reply As String = "Error: unknown product " & product
        For Each entry As String In File.ReadAllLines(versionsFile)
            If entry.StartsWith(product & "=") Then reply = entry.Substring(product.Length + 1).Trim()
        Next
        Console.WriteLine(softwareId & " -> " & reply)

        Dim bytes As Byte() = Encoding.ASCII.GetBytes(reply)
        Dim header As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Content-Type: text/plain" & vbCrLf & "Content-Length: " & bytes.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(header, 0, header.Length)
        stream.Write(bytes, 0, bytes.Length)
    End Sub

End Module
