Imports System.IO

''' <summary>
''' Lists the projects saved under data\ beside the program, and opens or deletes the one picked.
''' Opening sets frmWizardInterface.g_SSPProjectFilePath to the project's .project file.
''' </summary>
Public Class frmProjectViewer

    ''' <summary>
    ''' This is the same data folder the page files use, so each project folder also holds its sco
    ''' subfolder.
    ''' </summary>
    Private Function projectsDirPath() As String
        Return My.Application.Info.DirectoryPath & "\data"
    End Function

    ''' <summary>
    ''' Every subfolder of data is listed as a project, whether or not it holds a .project file, and
    ''' only its folder name is shown.
    ''' </summary>
    Private Sub fillProjectList()
        lstProjects.Items.Clear()
        If Directory.Exists(projectsDirPath()) Then
            For Each strDir As String In Directory.GetDirectories(projectsDirPath())
                lstProjects.Items.Add(Path.GetFileName(strDir))
            Next
        End If
    End Sub

    Private Sub frmProjectViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fillProjectList()
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        If lstProjects.SelectedIndex = -1 Then
            MessageBox.Show("Select a project to open.", "Selection")
            Exit Sub
        End If

        ' Only the shared path is set. Nothing is read or checked here, so a folder without a
        ' .project file still gives this path.
        frmWizardInterface.g_SSPProjectFilePath = projectsDirPath() & "\" & lstProjects.SelectedItem.ToString & "\.project"
        Me.Close()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If lstProjects.SelectedIndex = -1 Then
            MessageBox.Show("Select a project to delete.", "Selection")
            Exit Sub
        End If

        If MessageBox.Show("Delete the project " & lstProjects.SelectedItem.ToString & "?", "Delete Project", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' The recursive delete removes the project's saved pages with it. Reloading the list
            ' then drops the deleted name.
            Directory.Delete(projectsDirPath() & "\" & lstProjects.SelectedItem.ToString, True)
            fillProjectList()
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
