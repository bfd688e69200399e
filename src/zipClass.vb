Imports Ionic.Zip

''' <summary>
''' Packs a course folder into a zip file inside that same folder.
''' </summary>
Public Class zipClass

    ''' <summary>
    ''' Everything in the folder, subfolders included, goes into folder\zipName; a zip of that
    ''' name left by an earlier package is not packed into the new one.
    ''' </summary>
    Public Sub KickoffZipup(ByVal folder As String, ByVal zipName As String)
        Using zip As New ZipFile()
            zip.AddDirectory(folder)
            If zip.ContainsEntry(zipName) Then zip.RemoveEntry(zipName)
            zip.Save(System.IO.Path.Combine(folder, zipName))
        End Using
    End Sub

End Class
