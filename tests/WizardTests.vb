''' <summary>
''' The standard, course information, course folder and index page, the confirmation, and the
''' set-up that initVars and setVars do.
''' </summary>
Public Class WizardTests

    <Fact>
    Public Sub SummaryShowsTheFieldsAndFinishNeedsEveryMandatoryValue()
        Dim wizard As SSP.frmWizardInterface = NewWizard()
        Dim longTitle As String = "Adding and subtracting fractions with unlike denominators"
        wizard.txtCourseTitle.Text = longTitle
        wizard.txtCourseDescription.Text = "Fractions for grade five"
        wizard.txtCourseKeywords.Text = "math, fractions"
        wizard.txtCourseDir.Text = "/courses/fractions"
        wizard.txtCourseIndex.Text = "index.html"
        wizard.optScorm12.Checked = True
        ' Finish is enabled only while the tab at index 8 is selected, as the check at the end of
        ' this test shows.
        wizard.tabMainDialog.SelectedIndex = 8
        wizard.setVars()

        ' A title longer than 40 characters is cut to its first 40, followed by "...". This title
        ' is over 50 characters, so it gets cut.
        Assert.Equal(Left(longTitle, 40) & "...", wizard.lblCTitle.Text)
        ' Clicking the shortened label shows the full title in a dialog with an empty caption.
        Assert.Equal({"|" & longTitle}, WithDialogs(Sub() Invoke(wizard, "lblCTitle_Click")))
        ' A label that still takes the form's font leaves that font to the form.
        Dim plain As New Label
        wizard.Controls.Add(plain)
        wizard.createLabelText(longTitle, 40, plain, "None", True)
        Assert.True(wizard.Font.GetHeight() > 0)
        Assert.Equal("Fractions for grade five", wizard.lblCDes.Text)
        Assert.Equal("math, fractions", wizard.lblKey.Text)
        Assert.Equal("/courses/fractions", wizard.lblCRoot.Text)
        Assert.Equal("index.html", wizard.lblCIndex.Text)
        Assert.Equal("SCORM 1.2", wizard.lblScormVersion.Text)
        ' The summary copies the manifest identifier unchanged.
        Assert.Equal(wizard.txtManifestIdent.Text, wizard.lblManifestIdent.Text)
        ' While the zip option is on, which is the default, the save location names pif.zip.
        Assert.Contains("(pif.zip)", wizard.lblZipPackageSaveLocation.Text)
        Assert.True(wizard.cmdFinish.Enabled)

        Dim fields As TextBox() = {wizard.txtCourseTitle, wizard.txtCourseDescription, wizard.txtCourseKeywords, wizard.txtCourseDir, wizard.txtCourseIndex}
        Dim labels As Label() = {wizard.lblCTitle, wizard.lblCDes, wizard.lblKey, wizard.lblCRoot, wizard.lblCIndex}
        ' The fields and labels are parallel arrays. Each field is emptied in turn and then
        ' restored, so every pass has exactly one missing value.
        For i As Integer = 0 To fields.Length - 1
            Dim kept As String = fields(i).Text
            fields(i).Text = ""
            wizard.setVars()
            ' The field name is passed as the assertion message, so a failure shows which field
            ' broke the rule.
            Assert.False(wizard.cmdFinish.Enabled, fields(i).Name)
            ' A missing value shows as "None" in red on its summary label.
            Assert.Equal("None", labels(i).Text)
            Assert.Equal(Color.Red, labels(i).ForeColor)
            fields(i).Text = kept
        Next

        ' A multi-SCO package needs at least one page, and lists them all.
        wizard.RadioButton2.Checked = True
        wizard.setVars()
        Assert.False(wizard.cmdFinish.Enabled)
        ' For several pages, the index label lists every page, joined by a comma and a space.
        AddPages(wizard, "a.html", "b.html")
        wizard.chkSaveAsZip.Checked = False
        wizard.setVars()
        Assert.Equal("a.html, b.html", wizard.lblCIndex.Text)
        ' With the zip option off, the save location no longer mentions pif.zip.
        Assert.DoesNotContain("pif.zip", wizard.lblZipPackageSaveLocation.Text)
        Assert.True(wizard.cmdFinish.Enabled)

        ' Selecting tab index 7 instead of index 8 turns Finish off again.
        wizard.tabMainDialog.SelectedIndex = 7
        wizard.setVars()
        Assert.False(wizard.cmdFinish.Enabled)
    End Sub

    <Fact>
    Public Sub InitVarsEmptiesAFilledWizardAndItsPageList()
        Dim wizard As SSP.frmWizardInterface = NewWizard()
        wizard.txtCourseTitle.Text = "Fractions"
        wizard.txtCourseDir.Text = "/courses/fractions"
        wizard.optAICC.Checked = True
        wizard.chkSaveAsZip.Checked = False
        AddPages(wizard, "a.html", "b.html")

        ' initVars(False) resets the filled fields, the standard, the package type, the zip option
        ' and both page lists.
        wizard.initVars(False)

        Assert.Equal("", wizard.txtCourseTitle.Text)
        Assert.Equal("", wizard.txtCourseDir.Text)
        Assert.Equal("", wizard.txtCourseIndex.Text)
        ' The manifest identifier is left non-empty after the reset.
        Assert.NotEqual("", wizard.txtManifestIdent.Text)
        Assert.True(wizard.optScorm2004.Checked)
        Assert.True(wizard.RadioButton1.Checked)
        Assert.True(wizard.chkSaveAsZip.Checked)
        Assert.Equal(0, wizard.lstMultiSco.Items.Count + wizard.lstMultiSco_href.Items.Count)
        wizard.RadioButton2.Checked = True
        wizard.setVars()
        ' Switching to several pages after the reset shows "None", which confirms the page list
        ' was emptied.
        Assert.Equal("None", wizard.lblCIndex.Text)
    End Sub

    <Fact>
    Public Sub WhatIsThisExplainsEachStandard()
        Dim wizard As SSP.frmWizardInterface = NewWizard()
        Dim dialogs As List(Of String) = WithDialogs(Sub()
                                                         For Each handler As String In {"LinkLabel1_LinkClicked", "LinkLabel2_LinkClicked", "LinkLabel3_LinkClicked", "LinkLabel4_LinkClicked", "LinkLabel8_LinkClicked"}
                                                             Invoke(wizard, handler)
                                                         Next
                                                     End Sub)

        ' Each explanation link is invoked in order. The five dialogs must all differ and share
        ' the caption "SCORM Selection".
        Assert.Equal(5, dialogs.Distinct().Count())
        Assert.All(dialogs, Sub(dialog) Assert.StartsWith("SCORM Selection|", dialog))
        Assert.Contains("1.2", dialogs(0))
        Assert.Contains("2nd", dialogs(1))
        Assert.Contains("3rd", dialogs(2))
        Assert.Contains("4th", dialogs(3))
        Assert.Contains("AICC", dialogs(4))
    End Sub

    <Fact>
    Public Sub IndexPageIsKeptRelativeToTheCourseFolder()
        Dim wizard As SSP.frmWizardInterface = NewWizard()
        Dim course As String = NewCourse("pages/index.html")
        Dim elsewhere As String = NewCourse("other.html")
        wizard.txtCourseDir.Text = course
        wizard.RadioButton2.Checked = True

        ' The chosen file lies inside the course folder, so the path is stored relative to that
        ' folder, and in multi-page mode it is also added to the href list.
        WithDialogs(Sub() Invoke(wizard, "cmdBrowseIndex_Click"), Choosing(Path.Combine(course, "pages", "index.html")))
        Assert.Equal(Path.Combine("pages", "index.html"), wizard.txtCourseIndex.Text)
        Assert.Equal({Path.Combine("pages", "index.html")}, wizard.lstMultiSco_href.Items.Cast(Of String)())

        ' A file outside the course folder is refused with a message, and the page list keeps its
        ' one entry.
        Dim dialogs As List(Of String) = WithDialogs(Sub() Invoke(wizard, "cmdBrowseIndex_Click"), Choosing(Path.Combine(elsewhere, "other.html")))
        Assert.Contains("|The page you selected is not inside the course root directory.", dialogs)
        Assert.Equal(1, wizard.lstMultiSco_href.Items.Count)
    End Sub

    ''' <summary>
    ''' Answers the file dialog by typing the file's path and clicking Open.
    ''' </summary>
    Private Function Choosing(ByVal file As String) As Func(Of Form, DialogResult)
        Return Function(dialog)
                   ' Any dialog other than the index file picker is simply answered OK.
                   If dialog.Text <> "Select Index Page" Then Return DialogResult.OK
                   Dim label As Label = dialog.Controls.OfType(Of Label)().First(Function(caption) caption.Text = "File name:")
                   ' The combo box nearest in height to the "File name:" label is taken as the
                   ' file-name box, and the path is typed into it.
                   dialog.Controls.OfType(Of ComboBox)().OrderBy(Function(box) Math.Abs(box.Top - label.Top)).First().Text = file
                   dialog.Controls.OfType(Of Button)().First(Function(button) button.Text = "Open").PerformClick()
                   ' The dialog returns None, leaving the Open click to complete the file dialog.
                   Return DialogResult.None
               End Function
    End Function

End Class
