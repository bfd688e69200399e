Imports System.IO

''' <summary>
''' Collects every file under a course folder, subfolders included, for the manifest's resource
''' list.
''' </summary>
Public Class pathLogger

    Private mFilePaths As New Collection

    Public Sub logPathRootPath(ByVal rootPath As String)
        For Each strFile As String In Directory.GetFiles(rootPath, "*", SearchOption.AllDirectories)
            mFilePaths.Add(Replace(strFile, "/", "\"))
        Next
    End Sub

    ''' <summary>
    ''' The full paths found, written with "\" as addMultipleResources expects.
    ''' </summary>
    Public Function getFilePaths() As Collection
        Return mFilePaths
    End Function

End Class
