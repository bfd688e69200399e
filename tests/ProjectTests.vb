''' <summary>
''' Creating and managing projects, the page list, SCO attributes and saving as the wizard moves.
''' </summary>
Public Class ProjectTests

    ''' <summary>
    ''' A new project is saved as data/&lt;name&gt;/.project under the program folder. Asking for
    ''' the same name again is refused with a message, and the check mark and Next are withdrawn.
    ''' </summary>
    <Fact>
    Public Sub NewProjectIsSavedAndItsNameIsNotTakenTwice()
        Dim wizard As SSP.frmWizardInterface = NewWizard()
        Dim name As String = NewProject(wizard)

        Assert.True(IO.File.Exists(Path.Combine(ProjectDir(name), ".project")))
        Assert.True(wizard.picCheckMark.Visible)
        Assert.True(wizard.cmdNext.Enabled)
        Assert.Equal("Project Name: " & name, wizard.lblProjectName.Text)

        Dim dialogs As List(Of String) = WithDialogs(Sub() Invoke(wizard, "lnkCreateNewSSPProject_LinkClicked"), Typing(name))
        ' The message box has no caption, so the recorded entry starts with "|".
        Assert.Contains("|This project already exists. Use the 'Import a SSP Project' to import this project.", dialogs)
        Assert.False(wizard.picCheckMark.Visible)
        Assert.False(wizard.cmdNext.Enabled)
    End Sub

    <Fact>
    Public Sub NextAndBackSaveTheProjectAndItsPages()
        Dim wizard As SSP.frmWizardInterface = NewWizard()
        Dim name As String = NewProject(wizard)
        ' NewProject leaves the wizard on the second tab, so three presses of Next reach the tab
        ' with index 4, each press saving the project.
        wizard.cmdNext.PerformClick()
        wizard.optScorm2004_3rd.Checked = True
        wizard.cmdNext.PerformClick()
        wizard.txtCourseTitle.Text = "Fractions"
        wizard.cmdNext.PerformClick()
        Assert.Equal(4, wizard.tabMainDialog.SelectedIndex)
        Dim saved As New Xml.XmlDocument
        saved.Load(Path.Combine(ProjectDir(name), ".project"))
        ' The project file is read by position: the first child holds the title, and the eighth
        ' child is expected to read True.
        Assert.Equal("Fractions", saved.DocumentElement.ChildNodes(0).InnerText)
        Assert.Equal("True", saved.DocumentElement.ChildNodes(7).InnerText)

        AddPages(wizard, "a.html", "b.html")
        wizard.cmdNext.PerformClick()
        Assert.Equal(5, wizard.tabMainDialog.SelectedIndex)
        ' Leaving the page tab writes one file per page into the project's sco folder.
        Assert.Equal(2, Directory.GetFiles(Path.Combine(ProjectDir(name), "sco")).Length)
        wizard.cmdBack.PerformClick()
        saved.Load(Path.Combine(ProjectDir(name), ".project"))
        ' Back saves as well. After the multi-SCO pages were added, the thirteenth child is
        ' expected to read True.
        Assert.Equal("True", saved.DocumentElement.ChildNodes(12).InnerText)
    End Sub

    <Fact>
    Public Sub ManagedProjectOpensWithItsFieldsAndPagesAndCanBeDeleted()
        Dim wizard As SSP.frmWizardInterface = NewWizard()
        Dim name As String = NewProject(wizard)
        wizard.txtCourseTitle.Text = "Fractions"
        wizard.txtCourseKeywords.Text = "math, fractions"
        wizard.txtCourseDir.Text = "/courses/fractions"
        wizard.optScorm2004_4th.Checked = True
        AddPages(wizard, "a.html", "b.html", "c.html")
        wizard.lstMultiSco_href.SelectedIndex = 2
        Invoke(wizard, "picUp_Click")
        ' The fields and page files are written here by direct calls rather than by moving through
        ' the tabs.
        wizard.setVars()
        wizard.exportSCOList()

        ' A new start of the wizard opens the project again through Manage SSP Projects.
        wizard = NewWizard()
        ' A fresh wizard starts on the first tab, and the import link is on the second.
        wizard.cmdNext.PerformClick()
        ' Open is pressed once with nothing selected, which must raise the "Select a project to
        ' open." message. Then the project is selected and opened, which loads its fields,
        ' standard, page mode and page order.
        Dim dialogs As List(Of String) = WithDialogs(Sub() Invoke(wizard, "lnkImportSSPProject_LinkClicked"),
                                                     InViewer(Sub(viewer)
                                                                  viewer.btnOpen.PerformClick()
                                                                  viewer.lstProjects.SelectedItem = name
                                                                  viewer.btnOpen.PerformClick()
                                                              End Sub, DialogResult.OK))
        Assert.Contains("Selection|Select a project to open.", dialogs)
        Assert.Equal("Fractions", wizard.txtCourseTitle.Text)
        Assert.Equal("math, fractions", wizard.txtCourseKeywords.Text)
        Assert.Equal("/courses/fractions", wizard.txtCourseDir.Text)
        Assert.True(wizard.optScorm2004_4th.Checked)
        Assert.True(wizard.RadioButton2.Checked)
        ' The order saved after the reorder, a, c, b, comes back with the project.
        Assert.Equal({"a.html", "c.html", "b.html"}, wizard.lstMultiSco_href.Items.Cast(Of String)())
        Assert.True(wizard.picCheckMark.Visible)

        ' Delete also first warns when nothing is selected. The confirmation is answered Yes, and
        ' the viewer is closed by the steps because deleting leaves it open.
        dialogs = WithDialogs(Sub() Invoke(wizard, "lnkImportSSPProject_LinkClicked"),
                              InViewer(Sub(viewer)
                                           viewer.btnDelete.PerformClick()
                                           viewer.lstProjects.SelectedItem = name
                                           viewer.btnDelete.PerformClick()
                                           Assert.DoesNotContain(name, viewer.lstProjects.Items.Cast(Of String)())
                                           viewer.Close()
                                       End Sub, DialogResult.Yes))
        Assert.Contains("Selection|Select a project to delete.", dialogs)
        Assert.Contains("Delete Project|Delete the project " & name & "?", dialogs)
        ' Deleting removes the whole project folder, not just its entry in the list.
        Assert.False(Directory.Exists(ProjectDir(name)))
    End Sub

    <Fact>
    Public Sub UpAndDownReorderThePagesAndKeepTheirHrefs()
        Dim wizard As SSP.frmWizardInterface = NewWizard()
        AddPages(wizard, "a.html", "b.html", "c.html")

        wizard.lstMultiSco_href.SelectedIndex = 2
        Invoke(wizard, "picUp_Click")
        ' PageOrder reads the wizard's own page collection, so the check proves that the move
        ' reached the collection the package is built from, not just the list box.
        Assert.Equal({"a.html", "c.html", "b.html"}, PageOrder(wizard))
        wizard.lstMultiSco_href.SelectedIndex = 0
        Invoke(wizard, "picDown_Click")
        Assert.Equal({"c.html", "a.html", "b.html"}, PageOrder(wizard))
        ' The first page cannot move up, nor the last down.
        wizard.lstMultiSco_href.SelectedIndex = 0
        ' Moving the first page up and the last page down must leave the order unchanged.
        Invoke(wizard, "picUp_Click")
        wizard.lstMultiSco_href.SelectedIndex = 2
        Invoke(wizard, "picDown_Click")
        Assert.Equal({"c.html", "a.html", "b.html"}, PageOrder(wizard))
        ' After all the moves, the list box and the collection must still agree.
        Assert.Equal(PageOrder(wizard), wizard.lstMultiSco_href.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub SavedAttributesStayWithTheirPageAndABadScoreIsRefused()
        Dim wizard As SSP.frmWizardInterface = NewWizard()
        Dim name As String = NewProject(wizard)
        AddPages(wizard, "a.html", "b.html")
        wizard.tabMainDialog.SelectedIndex = 4
        ' Next from the tab with index 4 opens the settings tab with the first page selected.
        wizard.cmdNext.PerformClick()
        Assert.Equal("a.html", wizard.lblSCOHref.Text)

        wizard.lstSCOSettings_href.SelectedIndex = 1
        Assert.Equal("b.html", wizard.lblSCOHref.Text)
        wizard.txtTitle.Text = "Page B"
        wizard.txtPassingScore.Text = "80"
        wizard.cboTimeLimitAction.Text = "exit,message"
        ' Update stores the fields of the selected page and writes them to that page's file in the
        ' sco folder.
        Invoke(wizard, "btnUpdate_Click")

        wizard.lstSCOSettings_href.SelectedIndex = 0
        ' Selecting another page reloads the fields, so page a shows its own empty title, not page
        ' B's.
        Assert.Equal("", wizard.txtTitle.Text)
        wizard.lstSCOSettings_href.SelectedIndex = 1
        Assert.Equal("Page B", wizard.txtTitle.Text)
        Assert.Equal("80", wizard.txtPassingScore.Text)
        Assert.Equal("exit,message", wizard.cboTimeLimitAction.Text)
        ' The saved file is named after the entry at the same position in lstSCOSettings, the list
        ' kept beside the hrefs.
        Dim saved As String = Path.Combine(ProjectDir(name), "sco", wizard.lstSCOSettings.SelectedItem.ToString() & ".xml")
        Assert.Contains("<title>Page B</title>", IO.File.ReadAllText(saved))

        ' 101 is outside 0 to 100. It must be refused with exactly one message, and the file must
        ' still hold 80.
        wizard.txtPassingScore.Text = "101"
        Dim dialogs As List(Of String) = WithDialogs(Sub() Invoke(wizard, "btnUpdate_Click"))
        Assert.Equal({"Invaid Entry|Passing Score must be a whole number between 0 and 100."}, dialogs)
        Assert.Contains("<passingscore>80</passingscore>", IO.File.ReadAllText(saved))
    End Sub

    <Fact>
    Public Sub DeletedPageLosesItsSavedFile()
        Dim wizard As SSP.frmWizardInterface = NewWizard()
        Dim name As String = NewProject(wizard)
        AddPages(wizard, "a.html", "b.html")
        wizard.exportSCOList()
        ' lstMultiSco holds the page entries in the same positions as lstMultiSco_href. The second
        ' entry names the file that must disappear.
        Dim removed As String = wizard.lstMultiSco.Items(1).ToString()

        wizard.lstMultiSco_href.SelectedIndex = 1
        ' Deleting takes the page out of both lists and the collection, and removes its saved
        ' file.
        Invoke(wizard, "picDelete_Click")

        Assert.Equal({"a.html"}, wizard.lstMultiSco_href.Items.Cast(Of String)())
        Assert.Equal({"a.html"}, PageOrder(wizard))
        Assert.False(IO.File.Exists(Path.Combine(ProjectDir(name), "sco", removed & ".xml")))
        Assert.Single(Directory.GetFiles(Path.Combine(ProjectDir(name), "sco")))
    End Sub

    <Fact>
    Public Sub SamePageIsNotAddedTwice()
        Dim wizard As SSP.frmWizardInterface = NewWizard()
        AddPages(wizard, "a.html")
        ' Adding a page that is already listed raises one message and leaves the collection as it
        ' was.
        Dim dialogs As List(Of String) = WithDialogs(Sub() AddPages(wizard, "a.html"))

        Assert.Equal({"|You cannot add the same SCO twice to the list."}, dialogs)
        Assert.Equal({"a.html"}, PageOrder(wizard))
    End Sub

    ''' <summary>
    ''' Takes the steps in Manage SSP Projects once it is open (their own message boxes are
    ''' answered with otherDialogs).
    ''' </summary>
    Private Function InViewer(ByVal steps As Action(Of SSP.frmProjectViewer), ByVal otherDialogs As DialogResult) As Func(Of Form, DialogResult)
        ' The viewer is modal, so its steps are queued with BeginInvoke and start only after the
        ' timer's tick has finished. Later ticks then answer the message boxes that the steps open
        ' with otherDialogs. Returning None keeps the viewer open while the steps run.
        Return Function(dialog)
                   Dim viewer As SSP.frmProjectViewer = TryCast(dialog, SSP.frmProjectViewer)
                   If viewer Is Nothing Then Return otherDialogs
                   viewer.BeginInvoke(New MethodInvoker(Sub() steps(viewer)))
                   Return DialogResult.None
               End Function
    End Function

    ''' <summary>
    ''' The pages' hrefs in the order that the package will list them.
    ''' </summary>
    Private Function PageOrder(ByVal wizard As SSP.frmWizardInterface) As String()
        ' The page collection is a private field, so it is read through reflection, and each
        ' page's Href is taken in collection order.
        Dim pages As SSP.SCOObjectCollection = CType(GetType(SSP.frmWizardInterface).GetField("g_objSCOCollection", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(wizard), SSP.SCOObjectCollection)
        Return pages.Select(Function(page) page.Href).ToArray()
    End Function

End Class
