Partial Friend Class frmWizardInterface
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the course values, the wizard's fields, its lists and the page collection back to
    ''' their start state. With blnInitialLoad True (at Load) it also sets the texts, links,
    ''' version and packaging settings that the rest of the wizard reads.
    ''' </summary>
    Public Sub initVars(ByVal blnInitialLoad As Boolean)

        ' With False, only the fields, lists and page collection are reset, and the strings below
        ' keep their first values. initVars(True) must therefore run before setVars reads
        ' g_global_none, g_global_your_zip or the captions.
        If blnInitialLoad Then
            g_sWrap = vbCrLf
            g_sQuoteMark = ControlChars.Quote

            g_button_next = "Next >"
            g_button_back = "< Back"
            g_button_cancel = "Cancel"
            g_button_finish = "Finish"
            g_button_show_advanced = "Show Advanced Options"
            g_button_hide_advanced = "Hide Advanced Options"

            g_links_news_updates_link = "http://www.vendor.example/ssp_news.php"
            g_links_help_links = "http://www.vendor.example/ssp_help.php"

            g_global_required = "* Required fields"
            g_global_none = "None"
            g_global_SCORM_selection = "SCORM Selection"
            g_global_what_is_SCORM_12_ed = "SCORM 1.2 is the most widely supported version of SCORM. Choose it when your LMS does not say which version it supports."
            g_global_what_is_SCORM_2_ed = "SCORM 2004 2nd Edition adds sequencing and navigation to SCORM. Its manifest follows CAM 1.3."
            g_global_what_is_SCORM_3_ed = "SCORM 2004 3rd Edition settles the sequencing and navigation rules of the 2nd Edition and is supported by most SCORM 2004 LMSs."
            g_global_what_is_SCORM_4_ed = "SCORM 2004 4th Edition is the latest edition of SCORM 2004. It adds shared data and richer objectives."
            g_global_what_is_AICC = "AICC HACP lets a course talk to an LMS over HTTP. The course is described by four files (.au, .des, .cst and .crs) instead of a manifest."
            g_global_select_folder = "Select the course root directory."
            g_global_invalid_command = "Invalid Command"
            g_global_browse_for_file = "Use the Browse button to select the SCO index page."
            g_global_browse_for_folder = "Use the Browse button to select the course root directory."
            g_global_error_path_not_in_root = "The page you selected is not inside the course root directory."
            g_global_dir_not_in_course = "Some files are not in your course root directory. Add them to the package anyway?"
            g_global_your_zip = "Your zip package"
            g_global_will_be_saved = "will be saved in your Course Root Directory."
            g_global_clearPreviousCourseData = "Clearing previous course data..."
            g_global_del_xsd = "Deleting previous schema files..."
            g_global_create_scorm_files = "Creating package files..."
            g_global_create_md = "Creating metadata..."
            g_global_create_mst = "Creating manifest..."
            g_global_analyze_dir = "Analyzing course directory..."
            g_global_adding_resources = "Adding resources..."
            g_global_add_xsd_12 = "Adding SCORM 1.2 schema files..."
            g_global_add_xsd_04 = "Adding SCORM 2004 schema files..."
            g_global_creating_zip = "Creating zip package..."
            g_global_package_complete = "Package complete."

            ' The captions come from the globals set just above, so these assignments must stay
            ' after them.
            cmdNext.Text = g_button_next
            cmdBack.Text = g_button_back
            cmdCancel.Text = g_button_cancel
            cmdFinish.Text = g_button_finish
            Label20.Text = g_global_required

            ' The version comes from the assembly's own version info, so it changes only when the
            ' build's version number changes.
            g_strReleaseVersion = My.Application.Info.Version.ToString()
            lblVersion.Text = "Version " & g_strReleaseVersion
            g_checkUpdates = True

            ' getHeader and getHeader2004 replace "courseManifest" with the manifest identifier.
            g_strManifestHeader12 = "<?xml version=""1.0""?>" & g_sWrap & _
                "<manifest identifier=""courseManifest"" version=""1.1""" & g_sWrap & _
                "  xmlns=""http://www.imsproject.org/xsd/imscp_rootv1p1p2""" & g_sWrap & _
                "  xmlns:adlcp=""http://www.adlnet.org/xsd/adlcp_rootv1p2""" & g_sWrap & _
                "  xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance""" & g_sWrap & _
                "  xsi:schemaLocation=""http://www.imsproject.org/xsd/imscp_rootv1p1p2 imscp_rootv1p1p2.xsd" & _
                " http://www.imsglobal.org/xsd/imsmd_rootv1p2p1 imsmd_rootv1p2p1.xsd" & _
                " http://www.adlnet.org/xsd/adlcp_rootv1p2 adlcp_rootv1p2.xsd"">" & g_sWrap
            ' g_sWrap is already set here, because every line break in both headers uses it. The
            ' 2004 header also declares the adlseq and imsss namespaces and their schema
            ' locations, which the 1.2 header lacks.
            g_strManifestHeader2004_2 = "<?xml version=""1.0""?>" & g_sWrap & _
                "<manifest identifier=""courseManifest"" version=""1""" & g_sWrap & _
                "  xmlns=""http://www.imsglobal.org/xsd/imscp_v1p1""" & g_sWrap & _
                "  xmlns:adlcp=""http://www.adlnet.org/xsd/adlcp_v1p3""" & g_sWrap & _
                "  xmlns:adlseq=""http://www.adlnet.org/xsd/adlseq_v1p3""" & g_sWrap & _
                "  xmlns:imsss=""http://www.imsglobal.org/xsd/imsss""" & g_sWrap & _
                "  xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance""" & g_sWrap & _
                "  xsi:schemaLocation=""http://www.imsglobal.org/xsd/imscp_v1p1 imscp_v1p1.xsd" & _
                " http://www.adlnet.org/xsd/adlcp_v1p3 adlcp_v1p3.xsd" & _
                " http://www.adlnet.org/xsd/adlseq_v1p3 adlseq_v1p3.xsd" & _
                " http://www.imsglobal.org/xsd/imsss imsss_v1p0.xsd"">" & g_sWrap

            ' The schema folders are built from the application's install folder, so the xsd
            ' subfolders must be deployed beside the executable.
            g_strXSD12Folder = My.Application.Info.DirectoryPath & "\xsd\12"
            g_strXSD2004_2Folder = My.Application.Info.DirectoryPath & "\xsd\2004_2"
            g_strXSD2004_3Folder = My.Application.Info.DirectoryPath & "\xsd\2004_3"

            ' The schema files come last, so createPackage can tell when it has reached them.
            g_delete_aryFileToDelete = New String() {"imsmanifest.xml", "courseMetadata.xml", _
                "myCourse.au", "myCourse.des", "myCourse.cst", "myCourse.crs", _
                "imscp_rootv1p1p2.xsd", "imsmd_rootv1p2p1.xsd", "adlcp_rootv1p2.xsd", _
                "imscp_v1p1.xsd", "adlcp_v1p3.xsd", "adlseq_v1p3.xsd", "imsss_v1p0.xsd", "lom.xsd"}
        End If

        ' Clearing the project name first means the setVars call at the end skips
        ' dumpGlobalsToXML, so a reset never writes blank values over a saved project.
        g_sProjectName = ""

        txtCourseTitle.Text = ""
        txtCourseDescription.Text = ""
        txtCourseKeywords.Text = ""
        txtCourseDir.Text = ""
        txtCourseIndex.Text = ""
        ' Each reset gets a new identifier. Format "N" gives 32 hex digits with no hyphens, so the
        ' value is "MANIFEST" followed by those 32 characters.
        txtManifestIdent.Text = "MANIFEST" & System.Guid.NewGuid.ToString("N")
        ' An index of -1 clears any selection, so setVars reads these boxes' Text as the SCO and
        ' package type.
        cboScoType.SelectedIndex = -1
        cboPackageType.SelectedIndex = -1
        ' These lines set the default choices. setVars takes the single-index path unless
        ' RadioButton2 is checked.
        optScorm2004.Checked = True
        RadioButton1.Checked = True
        chkSaveAsZip.Checked = True
        txtZipPackageName.Text = ""

        lblSCOHref.Text = ""
        txtTitle.Text = ""
        txtDataFromLMS.Text = ""
        txtParameters.Text = ""
        txtPassingScore.Text = ""
        cboTimeLimitAction.Text = ""

        ' The visible lists, their href lists and g_objSCOCollection are cleared together. setVars
        ' builds the multi-SCO summary from the collection, so stale entries there would still
        ' show.
        lstMultiSco.Items.Clear()
        lstMultiSco_href.Items.Clear()
        lstSCOSettings.Items.Clear()
        lstSCOSettings_href.Items.Clear()
        g_objSCOCollection.Clear()

        ' The course values are read back from the fields that were just reset.
        setVars()

    End Sub

    ''' <summary>
    ''' Reads the wizard's fields into the course values, fills the confirmation summary, enables
    ''' Finish on the last tab when every mandatory value is there, and saves the project.
    ''' </summary>
    Public Sub setVars()

        Dim strIndex As String
        Dim strComplete As String

        g_sCourseTitle = txtCourseTitle.Text
        g_sCourseDescription = txtCourseDescription.Text
        g_sCourseKeywords = txtCourseKeywords.Text
        g_sCourseLocation = txtCourseDir.Text
        g_sCourseIndex = txtCourseIndex.Text

        ' Each flag mirrors its own button. The loop below then takes the checked button's
        ' caption, with surrounding spaces trimmed. If no button is checked, g_sScormVersion stays
        ' "".
        g_bIsSCORM12 = optScorm12.Checked
        g_bIsSCORM2004 = optScorm2004.Checked
        g_bIsSCORM2004_3rd = optScorm2004_3rd.Checked
        g_bIsSCORM2004_4th = optScorm2004_4th.Checked
        g_bIsAicc = optAICC.Checked
        g_sScormVersion = ""
        For Each optVersion As RadioButton In New RadioButton() {optScorm12, optScorm2004, optScorm2004_3rd, optScorm2004_4th, optAICC}
            If optVersion.Checked Then g_sScormVersion = Trim(optVersion.Text)
        Next

        g_sScormType = cboScoType.Text
        g_sPackageType = cboPackageType.Text
        g_sManifestIdent = txtManifestIdent.Text

        ' A multi-SCO package lists every page, joined with ", " as lblCIndex_Click expects.
        If RadioButton2.Checked Then
            ' For example, two pages with Href "a.htm" and "b.htm" give "a.htm, b.htm". An empty
            ' collection gives "", which createLabelText then treats as a missing mandatory value.
            strIndex = String.Join(", ", g_objSCOCollection.Select(Function(objSCO) objSCO.Href))
        Else
            strIndex = g_sCourseIndex
        End If

        ' createLabelText returns "0" for each mandatory value that is missing.
        strComplete = createLabelText(g_sCourseTitle, 40, lblCTitle, g_global_none, True) & _
            createLabelText(g_sCourseDescription, 40, lblCDes, g_global_none, True) & _
            createLabelText(g_sCourseKeywords, 40, lblKey, g_global_none, True) & _
            createLabelText(g_sCourseLocation, 40, lblCRoot, g_global_none, True) & _
            createLabelText(strIndex, 40, lblCIndex, g_global_none, True)
        ' These four values pass False, so they are not mandatory. Their results are discarded and
        ' cannot stop Finish from being enabled.
        createLabelText(g_sScormVersion, 40, lblScormVersion, g_global_none, False)
        createLabelText(g_sScormType, 40, lblScormType, g_global_none, False)
        createLabelText(g_sManifestIdent, 40, lblManifestIdent, g_global_none, False)
        createLabelText(g_sPackageType, 40, lblPackageType, g_global_none, False)

        ' A blank or all-space zip name is shown as "pif.zip". Any other name is shown as typed,
        ' without trimming.
        If chkSaveAsZip.Checked Then
            lblZipPackageSaveLocation.Text = g_global_your_zip & " (" & If(Trim(txtZipPackageName.Text) = "", "pif.zip", txtZipPackageName.Text) & ") " & g_global_will_be_saved
        Else
            lblZipPackageSaveLocation.Text = "No zip package will be created."
        End If

        ' InStr returns 0 when no "0" marker is found. For example, with 5 tabs, SelectedIndex 4
        ' and every mandatory value filled, Finish is enabled. On any earlier tab it stays
        ' disabled even when the values are complete. And evaluates both sides.
        cmdFinish.Enabled = tabMainDialog.SelectedIndex = tabMainDialog.TabPages.Count - 1 And InStr(strComplete, "0") = 0

        ' The project is written on every setVars call once it has a name. Before that, nothing is
        ' saved.
        If g_sProjectName <> "" Then
            dumpGlobalsToXML()
        End If

    End Sub

    ''' <summary>
    ''' Returns the folder chosen in a folder dialog with the given title, or "" when cancelled.
    ''' </summary>
    Public Function OpenDirectoryTV(ByVal owner As IWin32Window, ByVal strTitle As String) As String
        ' Using disposes the dialog on both exit paths, including the early Return.
        Using dlgFolder As New FolderBrowserDialog
            dlgFolder.Description = strTitle
            ' Passing owner makes the dialog modal to that window. Any result other than OK, such
            ' as Cancel or closing the dialog, falls through to the empty return.
            If dlgFolder.ShowDialog(owner) = Windows.Forms.DialogResult.OK Then
                Return dlgFolder.SelectedPath
            End If
        End Using
        Return ""
    End Function

End Class
