' Drives the wizard's project and SCO pages: creating or importing a project, building an ordered
' list of SCO index pages, and editing each SCO's settings. Project settings live in global
' variables that dumpGlobalsToXML writes to data\<project>\.project and importProjectFile reads
' back by child position, so both must keep the same element order. Each SCO row appears in two
' parallel list boxes, one holding activity ids and one holding hrefs, and both must stay at the
' same index. Adds, deletes and moves are mirrored into g_objSCOCollection, keyed by activity id.
' exportSCOList empties the project's sco folder before the collection writes it, and
' importSCOData clears the lists and the collection before rebuilding them.
Imports Ionic.Zip

Partial Friend Class frmWizardInterface
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Close runs the form's closing events first, and End then stops the process, so no code
    ''' placed after a call to closeProgram ever runs.
    ''' </summary>
    Public Sub closeProgram()
        Me.Close()
        End
    End Sub

    ''' <summary>
    ''' Returns "0" only when strText is empty and blnMandatory is True, and "1" in every other
    ''' case. Example: a 20-character path with intLen 12 shows its first 12 characters plus "...",
    ''' underlined, with a hand cursor. With intLen 30 the same path shows in full in plain Arial 8
    ''' with the default cursor. Empty text shows strDefaultText and leaves the font and cursor as
    ''' they were.
    ''' </summary>
    Public Function createLabelText(ByRef strText As String, ByRef intLen As Short, ByRef lblMe As Label, ByRef strDefaultText As String, ByRef blnMandatory As Boolean) As String
        'Useage: createLabelText("Long file path", 12, htmlFilesFound, "htmlFilesFound 0%>, True) updates label text to truncate text that is longer than intLen

        createLabelText = "1"
        If strText = "" Then
            If blnMandatory = True Then
                lblMe.ForeColor = Drawing.Color.Red
                createLabelText = "0"
            Else
                lblMe.ForeColor = Drawing.Color.Black
            End If
            lblMe.Text = strDefaultText

        ElseIf Len(strText) > intLen Then
            ' The label's own font is disposed before the new one replaces it, so each call
            ' allocates exactly one new Font. A font still taken from the parent is left to it.
            If lblMe.Font IsNot lblMe.Parent.Font Then lblMe.Font.Dispose()
            lblMe.Font = New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Underline)
            lblMe.ForeColor = System.Drawing.ColorTranslator.FromOle(&H8000000D)
            ' Strings.Left keeps the first intLen characters, so the shown text is intLen + 3
            ' characters long.
            lblMe.Text = Strings.Left(strText, intLen) & "..."
            lblMe.Cursor = Cursors.Hand
        Else
            lblMe.Text = strText
            lblMe.ForeColor = Drawing.Color.Black
            If lblMe.Font IsNot lblMe.Parent.Font Then lblMe.Font.Dispose()
            lblMe.Font = New System.Drawing.Font("Arial", 8)
            lblMe.Cursor = Cursors.Default
        End If
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        ' Reads licensekey.cer from the application folder and writes its text form and
        ' serial-number bytes to the debug output.
        Dim cert2 As Security.Cryptography.X509Certificates.X509Certificate = Security.Cryptography.X509Certificates.X509Certificate.CreateFromCertFile(My.Application.Info.DirectoryPath & "\licensekey.cer")

        Dim certString As String = cert2.ToString(True)

        Debug.WriteLine(certString)
        Dim certSerialNumber() As Byte = cert2.GetSerialNumber
        Dim Value As Byte
        Debug.Write("Serial Number in Bytes: ")
        ' Each byte is written as a decimal number with no separator, so the bytes 1 and 23 print
        ' as "123".
        For Each Value In certSerialNumber
            Debug.Write(Value)
        Next Value
    End Sub

 


    ''' <summary>
    ''' This handler and the other SCORM and AICC link handlers only show a fixed explanatory global
    ''' string in an information box; nothing on the form changes.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        MessageBox.Show(g_global_what_is_SCORM_12_ed, g_global_SCORM_selection, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        MessageBox.Show(g_global_what_is_SCORM_2_ed, g_global_SCORM_selection, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        MessageBox.Show(g_global_what_is_SCORM_3_ed, g_global_SCORM_selection, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Passes a fixed web address to openDocument.
        openDocument("http://www.vendor.example")

    End Sub

    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        ' The link label's own visible text is the target handed to openDocument.
        openDocument(LinkLabel6.Text)
    End Sub

    Private Sub LinkLabel7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        openDocument(g_links_help_links)
    End Sub

    Private Sub lblUpdateLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblUpdateLink.LinkClicked
        openDocument(g_links_news_updates_link)
    End Sub

    Private Sub Label18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' The multi-SCO group is visible exactly when RadioButton1 is unchecked.
        If RadioButton1.Checked = True Then
            grpMultiScoFiles.Hide()
        Else
            grpMultiScoFiles.Show()
        End If
    End Sub

    Private Sub picUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picUp.Click
        Dim intOldIndex As Integer
        Dim objSelectedVal As Object
        Dim objSelectedHref As Object

        Dim intLoop As Integer

        ' The user selects in the href list, so its index is copied to the activity-id list first,
        ' making both point at the same row.
        objSelectedHref = lstMultiSco_href.SelectedItem
        lstMultiSco.SelectedIndex = lstMultiSco_href.SelectedIndex

        If objSelectedHref <> Nothing Then
            objSelectedVal = lstMultiSco.SelectedItem
            ' Moves the selected id up one place by removing it and reinserting it. The whole href
            ' list is then rebuilt from the collection in the new id order, and every SCO's stored
            ' position is renumbered. Example: ids [A,B,C] with index 2 selected become [A,C,B],
            ' with C at position 1 and B at position 2.
            intOldIndex = lstMultiSco.Items.IndexOf(objSelectedVal)

            If objSelectedVal IsNot Nothing Then
                ' With no selection or the top row selected, the order stays the same, but the
                ' rebuild and renumbering below still run.
                If lstMultiSco.SelectedIndex <> -1 And lstMultiSco.SelectedIndex <> 0 Then
                    If intOldIndex = 0 Then
                    Else
                        lstMultiSco.Items.RemoveAt((intOldIndex))
                        intOldIndex = intOldIndex - 1
                        lstMultiSco.Items.Insert(intOldIndex, objSelectedVal)
                        lstMultiSco.SelectedIndex = intOldIndex
                        lstMultiSco_href.SelectedIndex = intOldIndex
                    End If
                Else
                    'Do nothing
                End If

            End If

            ' Only the id list was reordered, so the hrefs are looked up again by activity id to
            ' keep both lists aligned.
            lstMultiSco_href.Items.Clear()

            For intLoop = 0 To lstMultiSco.Items.Count - 1
                lstMultiSco_href.Items.Add(g_objSCOCollection.LookUpByActivityId(lstMultiSco.Items(intLoop).ToString, "href"))
            Next

            ' Clear drops the selection, so it is restored at the moved row's new index.
            lstMultiSco_href.SelectedIndex = intOldIndex

            For Index = 0 To lstMultiSco.Items.Count - 1
                ' Each SCO is updated with its activity id, the project name and its list index as
                ' position, with the other arguments passed empty.
                g_objSCOCollection.Update(lstMultiSco.Items(Index).ToString, "", g_sProjectName, "", "", "", "", "", Index)
            Next

        End If
    End Sub

    Private Sub picDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDown.Click
        Dim intOldIndex As Integer
        Dim objSelectedVal As Object
        Dim objSelectedHref As Object

        Dim intLoop As Integer

        objSelectedHref = lstMultiSco_href.SelectedItem
        ' Works like picUp but moves one place down. Example: [A,B,C] with index 0 selected
        ' becomes [B,A,C].
        lstMultiSco.SelectedIndex = lstMultiSco_href.SelectedIndex

        If objSelectedHref <> Nothing Then
            objSelectedVal = lstMultiSco.SelectedItem
            intOldIndex = lstMultiSco.Items.IndexOf(objSelectedVal)

            If objSelectedHref IsNot Nothing Then
                If lstMultiSco.SelectedIndex < lstMultiSco.Items.Count Then
                    ' The bottom row has no row below it, so it stays where it is, while the
                    ' rebuild and renumbering still run.
                    If intOldIndex < lstMultiSco.Items.Count - 1 Then
                        lstMultiSco.Items.RemoveAt((intOldIndex))
                        intOldIndex = intOldIndex + 1
                        lstMultiSco.Items.Insert(intOldIndex, objSelectedVal)
                        lstMultiSco.SelectedIndex = intOldIndex
                        lstMultiSco_href.SelectedIndex = intOldIndex
                    End If
                Else
                    'Do nothing
                End If

            End If

            lstMultiSco_href.Items.Clear()

            For intLoop = 0 To lstMultiSco.Items.Count - 1
                lstMultiSco_href.Items.Add(g_objSCOCollection.LookUpByActivityId(lstMultiSco.Items(intLoop).ToString, "href"))
            Next

            lstMultiSco_href.SelectedIndex = intOldIndex
            For Index = 0 To lstMultiSco.Items.Count - 1
                g_objSCOCollection.Update(lstMultiSco.Items(Index).ToString, "", g_sProjectName, "", "", "", "", "", Index)
            Next

        End If

    End Sub

    Private Sub picDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDelete.Click
        ' Aligns the id list with the href selection, so the collection entry removed is the one
        ' whose id sits on the selected href's row.
        lstMultiSco.SelectedIndex = lstMultiSco_href.SelectedIndex

        If lstMultiSco_href.SelectedIndex <> -1 Then
            ' The collection is updated first because the activity id is read from lstMultiSco
            ' before that row is removed.
            g_objSCOCollection.Remove(CType(lstMultiSco.Items(lstMultiSco_href.SelectedIndex), String), g_sProjectName)
            ' Uses the href list's SelectedIndex, which still points at the right row because the
            ' href list has not changed yet. The href entry is removed only afterwards.
            lstMultiSco.Items.Remove(lstMultiSco.Items.Item(lstMultiSco_href.SelectedIndex))
            lstMultiSco_href.Items.Remove(lstMultiSco_href.SelectedItem)
        Else
            System.Windows.Forms.MessageBox.Show("Select a SCO Index Page to delete.", "Selection")
        End If

    End Sub

    Public Sub addCrsToList()
        ' Each new SCO gets a fresh GUID as its activity id, appended at the end of both lists.
        Dim strGuid As String = System.Guid.NewGuid.ToString()

        'check if same sco is being added twice
        Dim i As Integer
        ' Counts rows of the id list but reads the href list; this relies on both lists having the
        ' same length.
        For i = 0 To lstMultiSco.Items.Count - 1
            ' A path already present as an href is refused, so each href appears at most once
            ' through this method.
            If txtCourseIndex.Text = lstMultiSco_href.Items.Item(i) Then
                System.Windows.Forms.MessageBox.Show("You cannot add the same SCO twice to the list.")
                Exit Sub
            End If
        Next

        If txtCourseIndex.Text <> "" Then
            lstMultiSco.Items.Add(strGuid)
            lstMultiSco_href.Items.Add(txtCourseIndex.Text)

            ' Its position is Count - 1 after the add, so the third SCO added is stored at
            ' position 2.
            g_objSCOCollection.Fill(strGuid, "", txtCourseIndex.Text, "", "", "", "", lstMultiSco.Items.Count - 1)
        Else
            System.Windows.Forms.MessageBox.Show("Please browse to a SCO Index Page.")
        End If
    End Sub

    Private Sub picAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        addCrsToList()
    End Sub

    Public Sub saveSCOData()

        ' Writes the edited fields back into the collection for the SCO selected in
        ' lstSCOSettings, using its list index as the position.
        Dim strPassingScore As String = txtPassingScore.Text

        Dim intSelectedIndex As Integer

        ' lblSCOHref is filled only when a SCO is selected, so an empty label means nothing has
        ' been loaded and there is nothing to save.
        If lblSCOHref.Text = "" Then
            Exit Sub
        End If

        intSelectedIndex = lstSCOSettings.SelectedIndex
        If intSelectedIndex <> -1 Then
            ' When the score is rejected, validatePassingScore has already shown a message and
            ' nothing is written.
            If validatePassingScore(strPassingScore) = True Then
                g_objSCOCollection.Update(lstSCOSettings.SelectedItem.ToString, lblSCOHref.Text, g_sProjectName, txtDataFromLMS.Text, txtTitle.Text, txtParameters.Text, strPassingScore, cboTimeLimitAction.Text, lstSCOSettings.SelectedIndex)
            End If
        End If
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        saveSCOData()
    End Sub

    ''' <summary>
    ''' The visible href list lies over lstSCOSettings, which holds the activity ids of the same rows.
    ''' </summary>
    Private Sub lstSCOSettings_href_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSCOSettings_href.SelectedIndexChanged
        ' Changing the index here raises lstSCOSettings_SelectedIndexChanged when the value
        ' differs, and that handler fills the edit fields.
        lstSCOSettings.SelectedIndex = lstSCOSettings_href.SelectedIndex
    End Sub

    Private Sub lstSCOSettings_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSCOSettings.SelectedIndexChanged
        ' An index of -1, for example after the lists are cleared, leaves the fields as they are.
        If lstSCOSettings.SelectedIndex = -1 Then Exit Sub

        Dim strActivityId As String = lstSCOSettings.SelectedItem.ToString
        lstSCOSettings_href.SelectedIndex = lstSCOSettings.SelectedIndex
        ' Every field is read from the collection by activity id and field name, so the edit boxes
        ' show exactly what saveSCOData last stored.
        lblSCOHref.Text = g_objSCOCollection.LookUpByActivityId(strActivityId, "href")
        txtTitle.Text = g_objSCOCollection.LookUpByActivityId(strActivityId, "title")
        txtDataFromLMS.Text = g_objSCOCollection.LookUpByActivityId(strActivityId, "datafromlms")
        txtParameters.Text = g_objSCOCollection.LookUpByActivityId(strActivityId, "parameters")
        txtPassingScore.Text = g_objSCOCollection.LookUpByActivityId(strActivityId, "passingscore")
        cboTimeLimitAction.Text = g_objSCOCollection.LookUpByActivityId(strActivityId, "timelimitaction")
    End Sub

    Public Function validatePassingScore(strScore As String) As Boolean
        ' An empty string is accepted, which leaves the passing score unset.
        If strScore = "" Then
            Return True
        End If

        If IsNumeric(strScore) Then
            ' The string is compared with numbers, so VB converts it to a number. "85" passes,
            ' while "85.5" fails on the "." check and "101" and "-5" fail on the range.
            If InStr(1, strScore, ".") = 0 And strScore >= 0 And strScore <= 100 Then
                Return True
            Else
                MessageBox.Show("Passing Score must be a whole number between 0 and 100.", "Invaid Entry", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
        Else
            ' The message shows txtPassingScore.Text rather than strScore; saveSCOData passes that
            ' same text, so the two match there.
            MessageBox.Show("Passing Score of '" & txtPassingScore.Text & "' is not a whole number." & vbCr & "Passing Score must be a number between 0 and 100.", "Invaid Entry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
    End Function

    Private Sub btnAdvancedSCOOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdvancedSCOOptions.Click
        ' Showing the advanced panel moves the update button below it (y 303), and hiding it moves
        ' the button back up (y 117).
        If advSCOOpt.Visible = False Then
            advSCOOpt.Visible = True
            btnUpdate.Location = New Point(405, 303)
            btnAdvancedSCOOptions.Text = g_button_hide_advanced
        Else
            advSCOOpt.Visible = False
            btnAdvancedSCOOptions.Text = g_button_show_advanced
            btnUpdate.Location = New Point(405, 117)
        End If
    End Sub

    Private Sub cmdBrowseIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowseIndex.Click

        On Error GoTo errHandler

        Dim dlgSelectFile As New System.Windows.Forms.OpenFileDialog
        Dim strIndex As String
        Dim intLocation As Integer
        Dim strFileName As String

        With dlgSelectFile
            .Title = "Select Index Page"
            .InitialDirectory = txtCourseDir.Text
            .ShowDialog()

            ' The chosen file must lie inside the course folder. Example: with course folder X,
            ' choosing X\m1\index.html stores "m1\index.html".
            strIndex = .FileName
            strFileName = (New System.IO.DirectoryInfo(.FileName)).Name
        End With

        If strIndex = "" Then Exit Sub

        ' InStr returns 0 only when the course folder and a separator do not occur in the chosen
        ' path, so a sibling folder whose name starts with the course folder's is refused too.
        intLocation = InStr(1, strIndex, txtCourseDir.Text & IO.Path.DirectorySeparatorChar)

        If intLocation = 0 Then
            MessageBox.Show(g_global_error_path_not_in_root)
            Exit Sub
        End If

        ' Replace removes the folder prefix wherever it occurs; for a path that starts with it,
        ' this leaves the relative part.
        txtCourseIndex.Text = Replace(strIndex, txtCourseDir.Text & IO.Path.DirectorySeparatorChar, "")

        ' In multi-SCO mode, each browsed page is also added straight to the SCO list, subject to
        ' addCrsToList's duplicate and empty checks.
        If RadioButton2.Checked = True Then
            addCrsToList()
        Else

        End If

        writeDebugLog("Select Index Page : " & strFileName)

' A normal run also falls through to this label. With Err.Number 0, handleError shows nothing.
errHandler:                              ' Error-handling routine.
        Select Case Err.Number           ' Evaluate error number.
            Case 32755
                ' User clicked Cancel button, so do nothing.
            Case Else
                handleError("cmdBrowseIndex_Click")
        End Select
    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        MessageBox.Show(g_global_what_is_SCORM_4_ed, g_global_SCORM_selection, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub LinkLabel8_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        MessageBox.Show(g_global_what_is_AICC, g_global_SCORM_selection, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub txtCourseIndex_KeyPress(ByVal sender As Object, ByVal EventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtCourseIndex.KeyPress
        ' Every typed key is cancelled: each keypress shows a message and is marked handled with
        ' KeyChar set to Chr(0). The path can therefore only be set by browsing or by import.
        Dim KeyAscii As Short = Asc(EventArgs.KeyChar)

        KeyAscii = 0

        MessageBox.Show(g_global_browse_for_file, g_global_invalid_command, MessageBoxButtons.OK, MessageBoxIcon.Information)

        EventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            EventArgs.Handled = True
        End If

    End Sub

    Private Sub txtCourseIndex_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCourseIndex.TextChanged

    End Sub

    Public Sub exportSCOList()
        ' With no project name, nothing is deleted or exported; the case is only logged.
        If g_sProjectName = "" Then
            System.Console.Write("no project name 002")
            writeDebugLog("exportSCOList() : No project name defined. No project will be auto saved.")
        Else
            Dim xmlSCODirPath As String = My.Application.Info.DirectoryPath & "\data\" & g_sProjectName & "\sco"

            ' Old files are deleted before the export so that SCOs removed from the collection
            ' leave no files behind. A missing folder skips the deletion but still exports.
            If System.IO.Directory.Exists(xmlSCODirPath) Then
                Dim objCollectionOfXmlSCOFiles As Object = System.IO.Directory.GetFiles(xmlSCODirPath)

                If objCollectionOfXmlSCOFiles.length > 0 Then
                    For intIndex As Integer = 0 To objCollectionOfXmlSCOFiles.length - 1
                        Try
                            ' A file that cannot be deleted is logged and the loop goes on with
                            ' the next one.
                            System.IO.File.Delete(objCollectionOfXmlSCOFiles(intIndex))
                        Catch ex As Exception
                            writeDebugLog("exportSCOList() : Error delieting file. " & objCollectionOfXmlSCOFiles(intIndex))
                        End Try

                    Next
                End If
            End If

            g_objSCOCollection.exportSCOData(g_sProjectName)
        End If

    End Sub


    Private Sub btnExportSCOList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call exportSCOList()
    End Sub

    Public Sub importSCOData()

        Dim i As Integer, intCnt As Integer = 0
        Dim strListVal As String = g_sProjectName
        Dim strFirstHref As String = ""

        ' All three lists and the collection are cleared first, so a failed or empty import leaves
        ' no stale rows. lstSCOSettings is cleared here but not refilled.
        lstMultiSco.Items.Clear()
        lstMultiSco_href.Items.Clear()
        lstSCOSettings.Items.Clear()
        g_objSCOCollection.Clear()
        Dim str As String = g_objSCOCollection.importSCOData(strListVal)

        If str = "not_found" Then
            i = MessageBox.Show("The SCO List named " & strListVal & " was not found." & vbCr & "Yould you like to browse for a SCO List file?", "SCO List Not Found", MessageBoxButtons.YesNo)
        Else
            ' Rows are added in the collection's enumeration order, keeping the id and href lists
            ' aligned by index.
            For Each objSCO In g_objSCOCollection

                lstMultiSco.Items.Add(objSCO.ActivityId)
                lstMultiSco_href.Items.Add(objSCO.Href)

                If intCnt = 0 Then
                    strFirstHref = objSCO.Href
                End If
                intCnt = intCnt + 1
            Next
            ' When at least one SCO was loaded, multi-SCO mode is switched on and the first href
            ' goes into txtCourseIndex.
            If intCnt <> 0 Then
                If RadioButton2.Checked = False Then
                    RadioButton2.Checked = True
                End If
                txtCourseIndex.Text = strFirstHref

            End If
        End If

    End Sub

    Private Sub lnkImportSSPProject_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkImportSSPProject.LinkClicked
        ' The checkmark is hidden and Next disabled first, so a cancelled or failed import leaves
        ' them that way.
        Call createImportCheckmark(False, "project_file")

        g_SSPProjectFilePath = ""
        frmProjectViewer.ShowDialog()

        ' frmProjectViewer is expected to set g_SSPProjectFilePath, and an empty value means no
        ' project was chosen.
        If g_SSPProjectFilePath = "" Then
            Exit Sub
        Else
            'get project name
            g_sProjectName = g_SSPProjectFilePath.Split("\")(g_SSPProjectFilePath.Split("\").Length - 2)
            If g_sProjectName = "" Then
                System.Console.Write("no project name 003")
            End If

            If importProjectFile(g_SSPProjectFilePath) = True Then
                Call createImportCheckmark(True, "project_file")
            Else
                System.Windows.Forms.MessageBox.Show("Failed to import project file.")
            End If
        End If


errHandler:                              ' Error-handling routine.
        Select Case Err.Number           ' Evaluate error number.
            Case 32755
                ' User clicked Cancel button, so do nothing.
        End Select


    End Sub

    Public Sub createImportCheckmark(ByVal blnShowCheck As Boolean, ByVal strImportType As String)
        ' Passing True places the checkmark and project-name label beside the matching link, shows
        ' them and enables Next; any other type string keeps their current location. Passing False
        ' hides them and disables Next.
        If blnShowCheck = True Then
            If strImportType = "new_project" Then
                picCheckMark.Location = New Point(197, 62)
                lblProjectName.Location = New Point(218, 62)
            End If
            If strImportType = "project_file" Then
                picCheckMark.Location = New Point(197, 196)
                lblProjectName.Location = New Point(218, 198)
            End If

            picCheckMark.Visible = True
            cmdNext.Enabled = True
            lblProjectName.Visible = True
            ' The label derives the name from g_SSPProjectFilePath, so that global must be set
            ' before a call with True.
            lblProjectName.Text = "Project Name: " & g_SSPProjectFilePath.Split("\")(g_SSPProjectFilePath.Split("\").Length - 2)
        Else
            picCheckMark.Location = New Point(0, 0)
            picCheckMark.Visible = False
            cmdNext.Enabled = False
            lblProjectName.Visible = False

        End If
    End Sub

    Public Function importProjectFile(ByVal strFileName As String) As Boolean
        ' Reads the first "course" element's children by position, not by name, so indices 0 to 13
        ' must follow dumpGlobalsToXML's order. A missing file returns False with a message, and
        ' XML that is not well formed returns False without one. A missing child among 0 to 12, or
        ' a non-boolean value at 5 to 8 or 12, throws to the caller.
        Dim blnSuccess = True

        'Create Document   
        Dim xmlDoc As New Xml.XmlDocument
        ' With no resolver, no external resources such as DTDs are fetched while the document
        ' loads.
        xmlDoc.XmlResolver = Nothing

        'Create nodes
        Dim xNodes As Xml.XmlNodeList

        'Check if file exists   
        If Not System.IO.File.Exists(strFileName) Then
            MessageBox.Show("The file " & strFileName & " does not exist.")
            Return False
        End If

        Try
            xmlDoc.LoadXml(System.IO.File.ReadAllText(strFileName))
        Catch
            blnSuccess = False
        End Try

        If blnSuccess = True Then

            xNodes = xmlDoc.GetElementsByTagName("course")
            Dim blnLoadSCOList As Boolean

            'initialize global variables
            call initVars(False)

            g_sCourseTitle = xNodes.Item(0).ChildNodes.Item(0).InnerText
            g_sCourseDescription = xNodes.Item(0).ChildNodes.Item(1).InnerText
            g_sCourseKeywords = xNodes.Item(0).ChildNodes.Item(2).InnerText
            g_sCourseLocation = xNodes.Item(0).ChildNodes.Item(3).InnerText
            g_sCourseIndex = xNodes.Item(0).ChildNodes.Item(4).InnerText

            g_bIsSCORM12 = Boolean.Parse(xNodes.Item(0).ChildNodes.Item(5).InnerText)
            g_bIsSCORM2004 = Boolean.Parse(xNodes.Item(0).ChildNodes.Item(6).InnerText)
            g_bIsSCORM2004_3rd = Boolean.Parse(xNodes.Item(0).ChildNodes.Item(7).InnerText)
            g_bIsSCORM2004_4th = Boolean.Parse(xNodes.Item(0).ChildNodes.Item(8).InnerText)

            g_sManifestIdent = xNodes.Item(0).ChildNodes.Item(9).InnerText

            ' The folder name from the file path is used only when no project name was set
            ' earlier.
            If g_sProjectName = "" Then
                g_sProjectName = g_SSPProjectFilePath.Split("\")(g_SSPProjectFilePath.Split("\").Length - 2)
            End If
            Dim strScormType As String
            ' An empty scotype falls back to "sco".
            If xNodes.Item(0).ChildNodes.Item(10).InnerText = "" Then
                strScormType = "sco"
            Else
                strScormType = xNodes.Item(0).ChildNodes.Item(10).InnerText
            End If
            g_sScormType = strScormType

            Dim strPackageType As String
            ' An empty packagetype falls back to "Content Aggregation Package".
            If xNodes.Item(0).ChildNodes.Item(11).InnerText = "" Then
                strPackageType = "Content Aggregation Package"
            Else
                strPackageType = xNodes.Item(0).ChildNodes.Item(11).InnerText
            End If
            g_sPackageType = strPackageType

            ' loadscolist holds RadioButton2.Checked as saved. When it is True, the SCO list is
            ' imported after the form fields are filled.
            blnLoadSCOList = Boolean.Parse(xNodes.Item(0).ChildNodes.Item(12).InnerText)

            Try
                ' aicc is the last child. When it is missing or not a boolean, the project loads
                ' as non-AICC.
                g_bIsAicc = Boolean.Parse(xNodes.Item(0).ChildNodes.Item(13).InnerText)
            Catch ex As Exception
                g_bIsAicc = False
            End Try

            'assign project values
            txtCourseTitle.Text = g_sCourseTitle
            txtCourseDescription.Text = g_sCourseDescription
            txtCourseKeywords.Text = g_sCourseKeywords
            txtCourseDir.Text = g_sCourseLocation

            txtCourseIndex.Text = g_sCourseIndex

            optScorm12.Checked = g_bIsSCORM12
            optScorm2004.Checked = g_bIsSCORM2004
            optScorm2004_3rd.Checked = g_bIsSCORM2004_3rd
            optScorm2004_4th.Checked = g_bIsSCORM2004_4th
            optAICC.Checked = g_bIsAicc

            txtManifestIdent.Text = g_sManifestIdent

            cboScoType.Text = g_sScormType
            cboPackageType.Text = g_sPackageType

            importProjectFile = True

            If blnLoadSCOList = True Then
                importSCOData()
            End If

        Else

            importProjectFile = False

        End If

    End Function

    ''' <summary>
    ''' Writes data\&lt;project&gt;\.project: the 14 children of "course" in the order that
    ''' importProjectFile reads them.
    ''' </summary>
    Public Sub dumpGlobalsToXML()
        ' Values come from the global variables, except loadscolist, which reads RadioButton2
        ' directly. Booleans are written by ToString as "True" or "False", which Boolean.Parse
        ' accepts on import.
        Dim settings As New Xml.XmlWriterSettings
        settings.Indent = True

        ' The project folder must already exist; XmlWriter.Create replaces any existing .project
        ' file.
        Using writer As Xml.XmlWriter = Xml.XmlWriter.Create(My.Application.Info.DirectoryPath & "\data\" & g_sProjectName & "\.project", settings)
            writer.WriteStartElement("course")
            writer.WriteElementString("title", g_sCourseTitle)
            writer.WriteElementString("description", g_sCourseDescription)
            writer.WriteElementString("keywords", g_sCourseKeywords)
            writer.WriteElementString("location", g_sCourseLocation)
            writer.WriteElementString("index", g_sCourseIndex)
            writer.WriteElementString("scorm12", g_bIsSCORM12.ToString)
            writer.WriteElementString("scorm2004", g_bIsSCORM2004.ToString)
            writer.WriteElementString("scorm2004_3rd", g_bIsSCORM2004_3rd.ToString)
            writer.WriteElementString("scorm2004_4th", g_bIsSCORM2004_4th.ToString)
            writer.WriteElementString("manifestident", g_sManifestIdent)
            writer.WriteElementString("scotype", g_sScormType)
            writer.WriteElementString("packagetype", g_sPackageType)
            writer.WriteElementString("loadscolist", RadioButton2.Checked.ToString)
            writer.WriteElementString("aicc", g_bIsAicc.ToString)
            writer.WriteEndElement()
        End Using
    End Sub

    Private Sub lnkCreateNewSSPProject_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkCreateNewSSPProject.LinkClicked
        ' Globals are reset before asking for a name, so the new .project is written from the
        ' freshly reset values.
        initVars(False)
        g_sProjectName = InputBox("Enter project name." & vbCr & "Project name cannot contain / \ : * ? "" < > | ", "New Project:")

        ' A cancelled or empty input box gives "" and stops here.
        If g_sProjectName = "" Then
            System.Console.Write("no project name 004")
            Exit Sub
        End If

        ' First, let's try to create the project structure.
        ' If the directory already exists, then we don't need to
        ' create a project.


        Dim strProjectDirPath As String = My.Application.Info.DirectoryPath & "\data\" & g_sProjectName

        Try
            ' An existing folder is refused, so an existing project is never overwritten from this
            ' link.
            If System.IO.Directory.Exists(strProjectDirPath) Then
                MessageBox.Show("This project already exists. Use the 'Import a SSP Project' to import this project.")
                call createImportCheckmark(False, "new_project")
                Exit Sub
            End If

            System.IO.Directory.CreateDirectory(strProjectDirPath)

            ' Let's try dumping all of the XML variables we have defined up to this point.
            Call dumpGlobalsToXML()
        Catch ex As Exception
            ' Oops! We've got a problem.

            MessageBox.Show("Project file was not created. Please make sure that " & vbCr & "1. Project name does not contain / \ : * ? "" < > | " & vbCr & "2. Your project name is in a format that can be saved as a Windows folder." & vbCr & "3. You have permissions to create directories in " & My.Application.Info.DirectoryPath & "\data\" & vbCr & vbCr & "Windows Specific Error: " & vbCr & ex.ToString, "Project File Not Created", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Any failure while creating the folder or writing the file lands here, hides the
            ' checkmark and disables Next.
            call createImportCheckmark(False, "new_project")
            Exit Sub
        End Try

        ' This path must be set before createImportCheckmark(True), which builds the project-name
        ' label from it.
        g_SSPProjectFilePath = strProjectDirPath & "\.project"

        writeDebugLog("lnkCreateNewSSPProject_LinkClicked :: project path = " & g_SSPProjectFilePath)
        call createImportCheckmark(True, "new_project")


    End Sub


    ''' <summary>
    ''' Writes the manifest from the current values and opens it (for AICC, the .crs file).
    ''' </summary>
    Private Sub lblLaunchManifest_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblLaunchManifest.LinkClicked
        setVars()
        createPackage(True)
        openDocument(IO.Path.Combine(g_sCourseLocation, If(g_bIsAicc, "myCourse.crs", "imsmanifest.xml")))
    End Sub

    Private Sub btnJumpToTabModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJumpToTabModify.Click
        ' Tab indices are fixed: 5 here and 4 below. Reordering the tabs changes where these
        ' buttons go.
        tabMainDialog.SelectedIndex = 5
    End Sub

    Private Sub btnJumpToTabAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJumpToTabAdd.Click
        tabMainDialog.SelectedIndex = 4
    End Sub

    Private Sub lnkImportManifest_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkImportManifest.LinkClicked
        ' Marks this step as done without reading a file here: it shows the checkmark at (398, 62)
        ' and enables Next.
        picCheckMark.Location = New Point(398, 62)
        picCheckMark.Visible = True
        cmdNext.Enabled = True

    End Sub


End Class
