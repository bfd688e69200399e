Imports System.Xml

''' <summary>
''' Verifying the manifest, packaging options and making the package, on course folders that the
''' tests make.
''' </summary>
Public Class PackageTests

    ''' <summary>
    ''' A three-page 4th Edition package is reordered and given a passing score on one page, then
    ''' finished through the publish dialog. The test then checks the manifest, the files written
    ''' beside it and the wizard's reset.
    ''' </summary>
    <Fact>
    Public Sub FinishPackagesAMultiScoFourthEditionCourseInListOrder()
        Dim course As String = NewCourse("a.html", "b.html", "c.html")
        Dim wizard As SSP.frmWizardInterface = CourseWizard(course)
        wizard.optScorm2004_4th.Checked = True
        AddPages(wizard, "a.html", "b.html", "c.html")
        ' Moving the third page up turns a, b, c into a, c, b, which is the order the manifest
        ' must list.
        wizard.lstMultiSco_href.SelectedIndex = 2
        Invoke(wizard, "picUp_Click")
        ' Jumping to tab 4 and pressing Next reaches the per-page settings tab.
        wizard.tabMainDialog.SelectedIndex = 4
        wizard.cmdNext.PerformClick()
        ' The second page in the list gets a score of 80. It is expected in the second manifest
        ' item as minNormalizedMeasure 0.8, that is 80 / 100.
        wizard.lstSCOSettings_href.SelectedIndex = 1
        wizard.txtPassingScore.Text = "80"
        Invoke(wizard, "btnUpdate_Click")
        wizard.tabMainDialog.SelectedIndex = 8
        wizard.setVars()
        Assert.True(wizard.cmdFinish.Enabled)

        ' Finish, then "Create another SCORM package" with fresh data.
        WithDialogs(Sub() wizard.cmdFinish.PerformClick(),
                    Function(dialog)
                        ' Pressing OK closes the publish dialog by itself. The responder returns
                        ' None so that WithDialogs sets no other result.
                        Dim publish As SSP.frmPublish = CType(dialog, SSP.frmPublish)
                        publish.chkCreateAnotherPackage.Checked = True
                        publish.OK_Button.PerformClick()
                        Return DialogResult.None
                    End Function)

        Dim manifest As XmlDocument = LoadXml(course, "imsmanifest.xml")
        Dim names As XmlNamespaceManager = Namespaces(manifest)
        Assert.Equal("2004 4th Edition", manifest.SelectSingleNode("//cp:schemaversion", names).InnerText)
        Dim hrefs As New List(Of String)
        ' Each organization item is mapped through its identifierref to its resource's href,
        ' giving the pages in package order.
        For Each item As XmlElement In manifest.SelectNodes("//cp:organization/cp:item", names)
            hrefs.Add(manifest.SelectSingleNode("//cp:resource[@identifier='" & item.GetAttribute("identifierref") & "']", names).Attributes("href").Value)
        Next
        Assert.Equal({"a.html", "c.html", "b.html"}, hrefs)
        Assert.Equal("0.8", manifest.SelectSingleNode("//cp:item[2]//imsss:minNormalizedMeasure", names).InnerText)
        ' A page without a passing score gets no minNormalizedMeasure element at all.
        Assert.Null(manifest.SelectSingleNode("//cp:item[1]//imsss:minNormalizedMeasure", names))
        ' Load throws on a missing or malformed file, so this call alone checks that the metadata
        ' was written as valid XML.
        LoadXml(course, "courseMetadata.xml")
        Assert.True(IO.File.Exists(Path.Combine(course, "lom.xsd")))
        ' No zip name is set here, so the package is expected under the name pif.zip.
        Assert.True(IO.File.Exists(Path.Combine(course, "pif.zip")))

        ' After "Create another SCORM package" the wizard is expected back on its first tab with
        ' an empty title.
        Assert.Equal(0, wizard.tabMainDialog.SelectedIndex)
        Assert.Equal("", wizard.txtCourseTitle.Text)
    End Sub

    ''' <summary>
    ''' A SCORM 1.2 single-SCO package must list every file under the course folder, subfolders
    ''' included, with "/" separators, and must validate against the schemas copied beside it.
    ''' </summary>
    <Fact>
    Public Sub Scorm12SingleScoListsEveryCourseFileAsAResource()
        Dim course As String = NewCourse("index.html", "img/a.gif", "pages/two.html")
        Dim wizard As SSP.frmWizardInterface = CourseWizard(course)
        wizard.optScorm12.Checked = True
        wizard.setVars()
        wizard.createPackage(False)

        Dim manifest As XmlDocument = LoadXml(course, "imsmanifest.xml")
        Dim names As XmlNamespaceManager = Namespaces(manifest)
        Assert.Equal(wizard.txtManifestIdent.Text, manifest.DocumentElement.GetAttribute("identifier"))
        ' The title's "&" has to be escaped in the file for it to load. InnerText gives back the
        ' original text.
        Assert.Equal("Fractions & Decimals", manifest.SelectSingleNode("//cp12:organization/cp12:title", names).InnerText)
        Dim resource As XmlElement = CType(manifest.SelectSingleNode("//cp12:resource", names), XmlElement)
        Assert.Equal("index.html", resource.GetAttribute("href"))
        ' The file hrefs are selected relative to the one resource, so files listed under any
        ' other resource are not counted.
        Dim files As List(Of String) = resource.SelectNodes("cp12:file/@href", names).Cast(Of XmlNode)().Select(Function(file) file.Value).ToList()
        Assert.Contains("index.html", files)
        Assert.Contains("img/a.gif", files)
        Assert.Contains("pages/two.html", files)
        Dim metadata As XmlDocument = LoadXml(course, "courseMetadata.xml")
        Assert.Equal("Fractions & Decimals", metadata.GetElementsByTagName("langstring")(0).InnerText)
        ' Both the "&" and the "<5>" of the description must survive escaping.
        Assert.Equal("Fractions & decimals for grade <5>", metadata.SelectSingleNode("//*[local-name()='description']/*").InnerText)

        ' The schema files copied beside the manifest take it.
        Dim settings As New XmlReaderSettings With {.ValidationType = ValidationType.Schema}
        ' Passing Nothing as the namespace makes each schema register under its own target
        ' namespace.
        For Each schema As String In {"imscp_rootv1p1p2.xsd", "imsmd_rootv1p2p1.xsd", "adlcp_rootv1p2.xsd"}
            settings.Schemas.Add(Nothing, Path.Combine(course, schema))
        Next
        ' Without a ValidationEventHandler, the first validation error throws from Read, so
        ' reading to the end is the whole check.
        Using reader As XmlReader = XmlReader.Create(Path.Combine(course, "imsmanifest.xml"), settings)
            Do While reader.Read()
            Loop
        End Using
    End Sub

    <Fact>
    Public Sub AiccWritesFourFilesWithOneAuPerPage()
        Dim course As String = NewCourse("a.html", "b.html")
        Dim wizard As SSP.frmWizardInterface = CourseWizard(course)
        wizard.optAICC.Checked = True
        AddPages(wizard, "a.html", "b.html")
        wizard.setVars()
        wizard.createPackage(False)

        ' The .au file has a header line plus one line per page, so two pages give three lines.
        ' System IDs start at A0.
        Dim units As String() = IO.File.ReadAllLines(Path.Combine(course, "myCourse.au"))
        Assert.Equal(3, units.Length)
        Assert.StartsWith("""A0""", units(1))
        Assert.Contains("""a.html""", units(1))
        Assert.Contains("""b.html""", units(2))
        Dim descriptions As String() = IO.File.ReadAllLines(Path.Combine(course, "myCourse.des"))
        Assert.Equal(3, descriptions.Length)
        Assert.Equal("""System_ID"",""Title"",""Description"",""Developer_ID""", descriptions(0))
        ' The structure file groups both AUs under the Root block.
        Assert.Contains("""Root"",""A0"",""A1""", IO.File.ReadAllText(Path.Combine(course, "myCourse.cst")))
        Assert.Contains("Total_AUs = 2", IO.File.ReadAllText(Path.Combine(course, "myCourse.crs")))
        ' AICC output replaces the manifest, so none is written.
        Assert.False(IO.File.Exists(Path.Combine(course, "imsmanifest.xml")))

        ' A single-SCO course is one AU, launched from the index page.
        wizard.RadioButton1.Checked = True
        ' With single-SCO chosen, the index page becomes the only AU.
        wizard.txtCourseIndex.Text = "index.html"
        wizard.setVars()
        wizard.createPackage(False)
        Assert.Contains("""index.html""", IO.File.ReadAllLines(Path.Combine(course, "myCourse.au"))(1))
        ' The structure file is expected to hold exactly a header line and the root block with its
        ' one member.
        Assert.Equal({"""Block"",""Member""", """root"",""A1"""}, IO.File.ReadAllLines(Path.Combine(course, "myCourse.cst")))
    End Sub

    <Fact>
    Public Sub ZipHoldsTheCourseButNotItselfAndOnlyWhenAsked()
        Dim course As String = NewCourse("index.html", "img/a.gif")
        Dim wizard As SSP.frmWizardInterface = CourseWizard(course)
        wizard.txtZipPackageName.Text = "fractions.zip"
        wizard.setVars()
        ' The second call finds the first call's fractions.zip inside the course folder, which is
        ' what the self-exclusion check below depends on.
        wizard.createPackage(False)
        wizard.createPackage(False)

        Using zip As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(Path.Combine(course, "fractions.zip"))
            ' Zip entry names use "/" separators, even for files in subfolders.
            Assert.Contains("index.html", zip.EntryFileNames)
            Assert.Contains("img/a.gif", zip.EntryFileNames)
            Assert.Contains("imsmanifest.xml", zip.EntryFileNames)
            Assert.DoesNotContain("fractions.zip", zip.EntryFileNames)
        End Using

        ' The zip is deleted so that the next check sees only what a run with zipping turned off
        ' produces.
        IO.File.Delete(Path.Combine(course, "fractions.zip"))
        wizard.chkSaveAsZip.Checked = False
        wizard.createPackage(False)
        Assert.Empty(Directory.GetFiles(course, "*.zip"))
    End Sub

    ''' <summary>
    ''' The launch link writes the manifest alone and opens it.
    ''' </summary>
    <Fact>
    Public Sub LaunchLinkWritesTheManifestAndJumpsGoToTheirTabs()
        ' The launch link is tried on the tab with index 6, and the two jump buttons are checked
        ' afterwards.
        Dim course As String = NewCourse("index.html")
        Dim wizard As SSP.frmWizardInterface = CourseWizard(course)
        wizard.tabMainDialog.SelectedIndex = 6

        ' Opened puts a recorder named xdg-open first on PATH. Exactly one target, the manifest's
        ' full path, must be asked for.
        Assert.Equal({Path.Combine(course, "imsmanifest.xml")}, Opened(1, Sub() Invoke(wizard, "lblLaunchManifest_LinkClicked")))
        Dim manifest As XmlDocument = LoadXml(course, "imsmanifest.xml")
        ' No standard is chosen in CourseWizard, so the schemaversion is expected to read "CAM
        ' 1.3".
        Assert.Equal("CAM 1.3", manifest.SelectSingleNode("//cp:schemaversion", Namespaces(manifest)).InnerText)
        ' Only the manifest is written: no metadata, schema files or zip.
        Assert.False(IO.File.Exists(Path.Combine(course, "courseMetadata.xml")))
        Assert.Empty(Directory.GetFiles(course, "*.xsd"))
        Assert.Empty(Directory.GetFiles(course, "*.zip"))

        Invoke(wizard, "btnJumpToTabModify_Click")
        Assert.Equal(5, wizard.tabMainDialog.SelectedIndex)
        Invoke(wizard, "btnJumpToTabAdd_Click")
        Assert.Equal(4, wizard.tabMainDialog.SelectedIndex)
    End Sub

    ''' <summary>
    ''' The title and description carry "&amp;" and "&lt;" so that every package test exercises XML
    ''' escaping.
    ''' </summary>
    Private Function CourseWizard(ByVal course As String) As SSP.frmWizardInterface
        Dim wizard As SSP.frmWizardInterface = NewWizard()
        wizard.txtCourseTitle.Text = "Fractions & Decimals"
        wizard.txtCourseDescription.Text = "Fractions & decimals for grade <5>"
        wizard.txtCourseKeywords.Text = "math, fractions"
        wizard.txtCourseDir.Text = course
        wizard.txtCourseIndex.Text = "index.html"
        Return wizard
    End Function

    Private Function LoadXml(ByVal course As String, ByVal file As String) As XmlDocument
        Dim document As New XmlDocument
        document.Load(Path.Combine(course, file))
        Return document
    End Function

    ''' <summary>
    ''' XPath needs a prefix even for elements in a default namespace. cp12 matches the 1.2
    ''' manifest, cp the 2004 ones, and imsss the sequencing elements.
    ''' </summary>
    Private Function Namespaces(ByVal document As XmlDocument) As XmlNamespaceManager
        Dim names As New XmlNamespaceManager(document.NameTable)
        names.AddNamespace("cp12", "http://www.imsproject.org/xsd/imscp_rootv1p1p2")
        names.AddNamespace("cp", "http://www.imsglobal.org/xsd/imscp_v1p1")
        names.AddNamespace("imsss", "http://www.imsglobal.org/xsd/imsss")
        Return names
    End Function

End Class
