Imports System.IO
Imports System.Net

''' <summary>
''' Posts form data to a web address and keeps the reply's text.
''' </summary>
Public Class WebBridge

    Public URL As String
    Public PostData As String
    Public XMLResponse As String = ""

    ''' <summary>
    ''' Returns True when a reply was read; on any failure returns False and leaves XMLResponse "".
    ''' </summary>
    Public Function Connect() As Boolean
        XMLResponse = ""
        Try
            Dim request As HttpWebRequest = CType(WebRequest.Create(URL), HttpWebRequest)
            Dim bytPostData As Byte() = System.Text.Encoding.UTF8.GetBytes(PostData)
            request.Method = "POST"
            request.ContentType = "application/x-www-form-urlencoded"
            request.ContentLength = bytPostData.Length
            Using requestStream As Stream = request.GetRequestStream()
                requestStream.Write(bytPostData, 0, bytPostData.Length)
            End Using
            Using response As WebResponse = request.GetResponse(), _
                  reader As New StreamReader(response.GetResponseStream())
                XMLResponse = reader.ReadToEnd().Trim()
            End Using
            Return True
        Catch ex As Exception
            XMLResponse = ""
            Return False
        End Try
    End Function

End Class
