' Drives a multi-tab packaging wizard, with Back, Next and Finish moving between tabs by index,
' plus helpers that check for updates, total folder sizes and build the resource file list for the
' package. Next and Back skip tabs 5 and 6 when the single-SCO option is chosen, and both save the
' SCO collection under the project name after each move. Finish builds the package, shows the
' publish dialog, then reads the comma-separated deployment options to decide whether to restart
' the wizard or close. The form load, the navigation handlers and closing all call the shared
' setVars/initVars routines.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Security
Imports System.IO
Partial Friend Class frmWizardInterface
    Inherits System.Windows.Forms.Form

    Private Sub chkSaveAsZip_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSaveAsZip.CheckStateChanged
        ' The zip name box is greyed and disabled whenever zipping is off, so a name can only be
        ' typed when a zip will be made.
        If chkSaveAsZip.CheckState = System.Windows.Forms.CheckState.Checked Then
            txtZipPackageName.BackColor = Color.White
            txtZipPackageName.Enabled = True
        Else
            txtZipPackageName.BackColor = System.Drawing.ColorTranslator.FromOle(&H80000000)
            txtZipPackageName.Enabled = False
        End If
    End Sub

    Private Sub cmdAdvancedOptions_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAdvancedOptions.Click
        ' Each click toggles the advanced options panel and swaps the button caption so it always
        ' names the action the next click performs.
        If frmAdvOpt.Visible = False Then
            frmAdvOpt.Visible = True
            cmdAdvancedOptions.Text = g_button_hide_advanced
        Else
            frmAdvOpt.Visible = False
            cmdAdvancedOptions.Text = g_button_show_advanced
        End If
    End Sub


    Private Sub cmdBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBack.Click

        If tabMainDialog.SelectedIndex = 6 Then
            ' Before leaving tab 6, the href label is refreshed for the SCO selected in the
            ' settings list.
            If lstSCOSettings.Items.Count > 0 Then lblSCOHref.Text = g_objSCOCollection.LookUpByActivityId(lstSCOSettings.SelectedItem.ToString, "href")
        End If

        If tabMainDialog.SelectedIndex = 8 Then
            cmdFinish.Enabled = False
        End If

        If tabMainDialog.SelectedIndex <> 0 Then
            If tabMainDialog.SelectedIndex = 7 Then
                'if user is back tracking
                If Not RadioButton2.Checked Then
                    tabMainDialog.SelectedIndex = 5
                End If
            End If
            tabMainDialog.SelectedIndex = tabMainDialog.SelectedIndex - 1
            cmdNext.Enabled = True
            ' Back is disabled on tabs 0 and 1, so the user cannot step back from tab 1 to tab 0.
            If tabMainDialog.SelectedIndex = 0 Or tabMainDialog.SelectedIndex = 1 Then
                cmdBack.Enabled = False
            End If
        End If

        ' re-initialize main dialog variables
        setVars()
        g_objSCOCollection.exportSCOData(g_sProjectName)

    End Sub


    Private Sub cmdBrowseRoot_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBrowseRoot.Click

        Dim strFolderPath As String

        strFolderPath = OpenDirectoryTV(Me, g_global_select_folder)
        ' An empty path means the folder dialog was cancelled, so the previous directory is kept.
        If strFolderPath <> "" Then
            txtCourseDir.Text = strFolderPath
            ' The index file is cleared because one chosen under the old root may not exist under
            ' the new one.
            txtCourseIndex.Text = ""
        End If
        writeDebugLog("Select Root directory : " & txtCourseDir.Text)
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        closeProgram()
    End Sub

    Public Sub uploadToCoggno(ByVal strFilePath As String)

        Dim request As System.Net.HttpWebRequest = System.Net.HttpWebRequest.Create("http://www2.coggno.com/api/check_auth")

        Dim boundary As String = System.Guid.NewGuid().ToString().Replace("-", "")

        request.ContentType = "multipart/form-data; boundary=" & boundary
        request.Method = "POST"

    End Sub

    Private Sub cmdFinish_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFinish.Click

        ' All three buttons are disabled first so the packaging steps below cannot be started
        ' again while they run.
        cmdFinish.Enabled = False
        cmdBack.Enabled = False
        cmdNext.Enabled = False

        writeDebugLog("Finished Clicked")
        If g_bIsFinished = True Then
            closeProgram()
        Else
            writeDebugLog("Creating Package")
            createPackage(False)
        End If

        If cbDisplayPackagedContents.Checked = True Then
            ' The folder path is wrapped in quotes so a location containing spaces reaches
            ' Explorer as one argument.
            Process.Start("explorer.exe", """" & g_sCourseLocation & """")
        End If

        frmPublish.ShowDialog()

        ' re-initialize main dialog variables
        setVars()
        exportSCOList()
        lblZipProgress.Text = g_global_package_complete

        ' The deployment options are comma-separated booleans: field 2 asks for the upload, field
        ' 0 asks to restart the wizard, and field 1 chooses tab 1 with the project-file checkmark
        ' set instead of tab 0 with fresh variables. For example "True,False,False" skips the
        ' upload and returns to tab 0.
        If g_DeploymentOptions <> "" Then

            If Convert.ToBoolean(g_DeploymentOptions.Split(",")(2)) Then
                'Shows import instructions

                'if they didn't save as zip show a message instead
                If txtZipPackageName.Text = "" Then
                    MessageBox.Show("In order to import to Coggno LMS you must create a PIF (zip) package. Return to 'Packaging Options' section and select 'Save package as zip file'.")
                    ' Returning here skips the restart or close handling below.
                    Return
                Else
                    uploadToCoggno(g_sCourseLocation & "\" & txtZipPackageName.Text)
                End If

            End If


            If Convert.ToBoolean(g_DeploymentOptions.Split(",")(0)) Then
                'jump to import tab

                tabMainDialog.SelectedIndex = 0
                cmdFinish.Enabled = False
                cmdNext.Enabled = True
                cmdBack.Enabled = False

                If Convert.ToBoolean(g_DeploymentOptions.Split(",")(1)) Then
                    createImportCheckmark(True, "project_file")
                    tabMainDialog.SelectedIndex = 1
                Else
                    initVars(False)
                    createImportCheckmark(False, "project_file")
                    tabMainDialog.SelectedIndex = 0
                    cmdNext.Enabled = True
                End If


                progBar.Value = 0

            Else
                g_objSCOCollection.exportSCOData("test project 001")
                closeProgram()
            End If

        End If

    End Sub

    Private Sub cmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNext.Click

        If tabMainDialog.SelectedIndex <> tabMainDialog.TabPages.Count - 1 Then

            If tabMainDialog.SelectedIndex = 0 Then
                ' Leaving the first tab disables Next, so the second tab starts with Next off.
                cmdNext.Enabled = False
            End If

            ' If we JUST left the step to specify the sco's to add to the package
            ' Set the display settings for the leftt onto which we are advancing
            If tabMainDialog.SelectedIndex = 4 Then
                ' Whichever option is chosen, leaving tab 4 shows the href of the first multi-SCO
                ' entry.
                If lstMultiSco.Items.Count > 0 Then lblSCOHref.Text = g_objSCOCollection.LookUpByActivityId(lstMultiSco.Items.Item(0).ToString, "href")
            End If

            If tabMainDialog.SelectedIndex = 4 Then
                If RadioButton2.Checked = True Then
                    If lstMultiSco.Items.Count > 0 Then

                        ' The target is set directly to 5 rather than incremented, so the Else
                        ' branch below does not also run.
                        tabMainDialog.SelectedIndex = 5
                        Dim i As Integer
                        lstSCOSettings.Items.Clear()
                        lstSCOSettings_href.Items.Clear()
                        ' The name and href lists are parallel: entry i of one pairs with entry i
                        ' of the other, so the href list needs at least as many items as the name
                        ' list.
                        For i = 0 To lstMultiSco.Items.Count - 1
                            lstSCOSettings.Items.Add(lstMultiSco.Items.Item(i).ToString)
                            lstSCOSettings_href.Items.Add(lstMultiSco_href.Items.Item(i).ToString)
                        Next i
                        ' The first SCO is preselected so the settings tab opens with an entry
                        ' shown.
                        lstSCOSettings.SelectedIndex = 0
                    Else
                        MessageBox.Show("To continue, add SCOs to the Multi-SCO Package Files list or choose Single SCO Package")
                    End If
                Else
                    tabMainDialog.SelectedIndex = 7

                End If

            Else
                tabMainDialog.SelectedIndex = tabMainDialog.SelectedIndex + 1
                If tabMainDialog.SelectedIndex = 1 Then
                    ' As in Back, tab 1 keeps Back disabled.
                    cmdBack.Enabled = False
                Else
                    cmdBack.Enabled = True
                End If

                If tabMainDialog.SelectedIndex = tabMainDialog.TabPages.Count - 1 Then
                    cmdNext.Enabled = False
                End If
            End If
        End If

        ' Variables are refreshed only once the wizard is past tab 2; the SCO data below is saved
        ' after every click.
        If tabMainDialog.SelectedIndex > 2 Then
            setVars()
        End If

        g_objSCOCollection.exportSCOData(g_sProjectName)

    End Sub


    Private Sub frmWizardInterface_Load(ByVal eventSender As System.Object, _
    ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        cmdFinish.Enabled = False
        cmdBack.Enabled = False

        initVars(True)

        ' A failed update check is only logged, so it never stops the form from loading.
        Try
            checkForUpdates("ssp-" & g_strReleaseVersion, False)
        Catch ex As Exception
            writeDebugLog("Failed while checking for updates.")
        End Try

        tabMainDialog.SelectedIndex = 0
        writeDebugLog("Wizard Loaded: Variables Initialized")
    End Sub

    Public Function checkForUpdates(ByVal id As String, ByVal showNoUpdateDialog As Boolean) As Boolean
        Dim ret As DialogResult
        ' With update checks turned off, the function returns at once; every shown path returns
        ' True.
        If Not g_checkUpdates Then
            Return True
        End If

        Dim webConnector As New WebBridge()
        With webConnector
            .URL = "http://updates.example/download.php"
            .PostData = "softwareId=" & id
            .Connect()
            ' An empty response is ignored without any message.
            If .XMLResponse <> "" Then
                If .XMLResponse.IndexOf("Error") <> -1 Then
                    MessageBox.Show(.XMLResponse)
                Else
                    ' The versions are compared as plain strings, so any difference, not just a
                    ' newer release, offers the download.
                    If g_strReleaseVersion <> .XMLResponse Then
                        ret = MessageBox.Show("There is a new version of the Simple SCORM Packager: Version " & .XMLResponse & ControlChars.Cr & "Would you like to download this new version?", "New Version Available", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                        If ret = System.Windows.Forms.DialogResult.Yes Then
                            ' The reported version is escaped before it is placed in the query
                            ' string.
                            openDocument("http://updates.example/download.php?prog=ssp-" & Uri.EscapeDataString(.XMLResponse))
                        End If
                    Else
                        If showNoUpdateDialog Then
                            MessageBox.Show("You are currently running the latest version of Simple SCORM Packager.", "Check for Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                End If
            End If
        End With
        Return True
    End Function


    ''' <summary>
    ''' Rewrites a Windows relative path for an XML href attribute: backslashes become slashes,
    ''' spaces become %20 and ampersands become &amp;amp;. For example "img\a b&amp;c.gif" becomes
    ''' "img/a%20b&amp;amp;c.gif".
    ''' </summary>
    Public Function URLEncode(ByVal Text As String) As String

        Dim strRes As String = ""
        strRes = Replace(Text, "\", "/")
        strRes = Replace(strRes, " ", "%20")
        strRes = Replace(strRes, "&", "&amp;")
        Return strRes

    End Function


    ''' <summary>
    ''' Sums file lengths in bytes, recursing into subfolders when asked. For example, files of 100
    ''' and 200 bytes plus a subfolder holding 50 give 350.
    ''' </summary>
    Public Function GetFolderSize(ByVal DirPath As String, _
    Optional ByVal IncludeSubFolders As Boolean = True) As Long

        Dim Size As Long
        Dim di As New DirectoryInfo(DirPath)

        Try
            Dim fi As FileInfo
            For Each fi In di.GetFiles
                Size += fi.Length
            Next
            If IncludeSubFolders Then
                Dim dix As DirectoryInfo
                For Each dix In di.GetDirectories
                    Size += GetFolderSize(dix.FullName, True)
                Next
            End If

        Catch ex As Exception
        End Try
        Return Size
    End Function


    Public Function addMultipleResources(ByRef courseRootDir As String) As String

        '    Then add multiple resource tag
        '        <resources>

        '''''''<!-- Multiple Resource with one file -->
        '<resource identifier="RES-1" type="webcontent" href="index.html">
        '    <file href="intro.gif"/>
        '    <file href="fuel.html"/>
        '    <file href="images/hr.gif"/>
        '    <file href="index.html"/>

        writeDebugLog("Entering addMultipleResources")


        Dim sCurrentFile As String
        Dim sCurrentFileTrimmed As String
        Dim sResourceXML As String
        Dim objPathLogger As pathLogger
        Dim oFiles As Collection
        Dim oFile As Object
        Dim sRoot As String

        objPathLogger = New pathLogger
        oFiles = New Collection
        sResourceXML = ""

        lblZipProgress.Text = g_global_analyze_dir


        If courseRootDir = "" Then
            addMultipleResources = ""
        Else
            sRoot = courseRootDir
            ' DoEvents lets the label change paint and keeps the form responsive during the
            ' directory walk.
            Application.DoEvents()
            objPathLogger.logPathRootPath(sRoot)
            oFiles = objPathLogger.getFilePaths
            lblZipProgress.Text = g_global_adding_resources
            If sRoot <> "" Then
                ' Forward slashes become backslashes so a root written with either separator
                ' matches the backslash-separated file paths.
                Dim sTempCourseRootDir As String = Replace(courseRootDir, "/", "\")
                writeDebugLog("Locating Resource Directories : " & sTempCourseRootDir)

                If InStr(1, sRoot, courseRootDir) Then
                    For Each oFile In oFiles
                        Application.DoEvents()

                        sCurrentFile = Replace(CStr(oFile), sTempCourseRootDir, "")
                        ' Removing the root leaves a leading separator, which Right drops. For
                        ' example, root "C:\course" and file "C:\course\images\hr.gif" give
                        ' "\images\hr.gif", then "images\hr.gif", which URLEncode turns into
                        ' "images/hr.gif".
                        sCurrentFileTrimmed = Microsoft.VisualBasic.Right(sCurrentFile, Len(sCurrentFile) - 1)
                        sResourceXML = sResourceXML _
                        & "<file href = " & g_sQuoteMark & URLEncode(sCurrentFileTrimmed) & g_sQuoteMark & "/>" & g_sWrap

                        ' The bar counts one step per file and wraps to 0 after passing 99, so it
                        ' shows activity rather than a true fraction of the files.
                        If progBar.Value > 99 Then
                            progBar.Value = 0
                        Else
                            progBar.Value = progBar.Value + 1
                        End If
                    Next
                Else
                    writeDebugLog("Adding directories that are not in your course directory")
                    Dim result As DialogResult
                    result = MessageBox.Show(g_global_dir_not_in_course, "", MessageBoxButtons.YesNo)

                    If result = Windows.Forms.DialogResult.Yes Then
                        For Each oFile In oFiles
                            Application.DoEvents()

                            sCurrentFile = Replace(CStr(oFile), sTempCourseRootDir, "")
                            sCurrentFileTrimmed = Microsoft.VisualBasic.Right(sCurrentFile, Len(sCurrentFile) - 1)
                            sResourceXML = sResourceXML _
                            & "<file href = " & g_sQuoteMark & URLEncode(sCurrentFileTrimmed) & g_sQuoteMark & "/>" & g_sWrap

                            If progBar.Value > 99 Then
                                progBar.Value = 0
                            Else
                                progBar.Value = progBar.Value + 1
                            End If
                        Next
                    Else
                        ' Declining the prompt returns no resources and leaves the progress bar
                        ' where it stopped.
                        Return ""
                    End If
                End If
            End If

            ' The bar is forced to full once all files are listed, whatever value the wrapping
            ' left it on.
            progBar.Value = 100

            Application.DoEvents()

            addMultipleResources = sResourceXML
            writeDebugLog("Resource XML : " & sResourceXML)


            If Err.Number = 32755 Then
                'default_path should be set
                Exit Function
            End If


        End If

    End Function


    Private Sub frmWizardInterface_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' SCO data is saved and the shared variables refreshed before the splash and purchase
        ' forms are closed with the wizard.
        g_objSCOCollection.exportSCOData(g_sProjectName)
        setVars()
        frmSplash.Close()
        frmPurchase.Close()

    End Sub

End Class
