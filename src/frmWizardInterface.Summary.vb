' Handles the wizard's summary page. Clicking one of the underlined labels shows the full course
' value kept in the form's fields (title, description, keywords, location, manifest identifier,
' SCORM type) in a message box. The index label shows either the href of each SCO found in this
' session or the stored index text. The course directory box rejects typed keys, and any change to
' its text enables the index browse button. Option Strict Off is what lets SCO entries be read
' late-bound through their Href member.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmWizardInterface
    Inherits System.Windows.Forms.Form

    'Used to store the collection of SCOs discovered in this session

    'Used to store information about the course being loaded in this session

    'Used with string error handling functions

    Private Sub lblCDes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblCDes.Click
        ' Underline acts as the gate: a label that is not underlined ignores clicks, and the same
        ' check is used by each label handler below.
        If Me.lblCDes.Font.Underline = True Then MessageBox.Show(Me.g_sCourseDescription)
    End Sub

    Private Sub lblCIndex_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblCIndex.Click

        'Used to display dialog box with all launchable SCOs within the course.
        Dim objEnum As System.Collections.IEnumerator
        ' Untyped so that Href is resolved at run time on whatever object the collection holds.
        Dim tempSCO
        Dim strTempSCOs As String = ""
        objEnum = Me.g_objSCOCollection.GetEnumerator()

        If Me.lblCIndex.Font.Underline = True Then
            ' A comma in the label text picks the SCO list. Without one, the stored index string
            ' is shown instead.
            If Not Me.lblCIndex.Text.IndexOf(",") = -1 Then
                Do While objEnum.MoveNext()
                    tempSCO = objEnum.Current
                    ' The separator is added only when text already exists, so SCOs with hrefs
                    ' a.htm and b.htm give "a.htm, b.htm" with no leading comma.
                    If Not strTempSCOs = "" Then
                        strTempSCOs = strTempSCOs & ", " & tempSCO.Href
                    Else
                        strTempSCOs = strTempSCOs & tempSCO.Href
                    End If
                Loop
                MessageBox.Show(strTempSCOs)
            Else
                MessageBox.Show(Me.g_sCourseIndex)
            End If
        End If
    End Sub

    Private Sub lblCRoot_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblCRoot.Click
        If Me.lblCRoot.Font.Underline = True Then MessageBox.Show(Me.g_sCourseLocation)
    End Sub

    Private Sub lblCTitle_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblCTitle.Click
        If Me.lblCTitle.Font.Underline = True Then MessageBox.Show(Me.g_sCourseTitle)
    End Sub

    Private Sub lblKey_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblKey.Click
        If Me.lblKey.Font.Underline = True Then MessageBox.Show(Me.g_sCourseKeywords)
    End Sub

    Private Sub lblManifestIdent_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblManifestIdent.Click
        If Me.lblManifestIdent.Font.Underline = True Then MessageBox.Show(Me.g_sManifestIdent)
    End Sub

    Private Sub lblScormType_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblScormType.Click
        If Me.lblScormType.Font.Underline = True Then MessageBox.Show(Me.g_sScormType)
    End Sub

    Private Sub txtCourseDescription_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCourseDescription.Leave
        Call checkStringVal(txtCourseDescription.Text, txtCourseDescription, " ", False)
    End Sub

    Public Function checkStringVal(ByVal strInput As String, ByVal objLab As Object, ByVal strInvalidChars As String, ByVal blnTrim As Integer) As String

        Return strInput

    End Function

    Private Sub txtCourseDir_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtCourseDir.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Every key, Backspace included, is zeroed, so the box cannot be edited by typing. Its
        ' text changes only when code sets it.
        KeyAscii = 0
        MessageBox.Show(Me.g_global_browse_for_folder, Me.g_global_invalid_command, MessageBoxButtons.OK, MessageBoxIcon.Information)
        eventArgs.KeyChar = Chr(KeyAscii)
        ' This is always true here, since KeyAscii was set to 0 above. That marks each keypress as
        ' handled and stops it from reaching the box.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub txtCourseDir_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCourseDir.TextChanged
        ' Any change to the directory text enables the browse button, including a change made by
        ' code.
        Me.cmdBrowseIndex.Enabled = True
    End Sub
End Class
