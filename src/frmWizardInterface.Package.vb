' Writes the course package files into the folder g_sCourseLocation. createPackage first deletes
' the names in g_delete_aryFileToDelete, then uses the global standard flags to choose a path:
' either createAICCFiles builds four AICC text files, or the SCORM manifest and metadata templates
' are filled. Every file passes through writeToFile, which appends to anything already at the
' path, so old files are removed before each write. Unless only the manifest is wanted, the schema
' files for the chosen SCORM edition are copied in, and zipUp packs the folder if the zip box is
' ticked. lblZipProgress shows each stage as it runs.
Imports System.IO
Partial Friend Class frmWizardInterface

	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds four texts in memory: the AU table (.au), the descriptor table (.des), the course
    ''' structure table (.cst) and the INI-style course file (.crs). It then replaces those files in
    ''' g_sCourseLocation. With RadioButton2 checked, each SCO in g_objSCOCollection becomes its own
    ''' AU, numbered from A0. Otherwise the whole course is a single AU, A1, launched from
    ''' g_sCourseIndex.
    ''' </summary>
    Public Sub createAICCFiles()

        ' Holds the System_IDs in SCO order, so that after the loop the structure file can list
        ' one Member column and one root entry per AU.
        Dim arrNodes As ArrayList

        '------------------------------------------------------------------------------
        'FUNCTION      : createAICCFiles
        'DESCRIPTION   :
        '1. Name of package object files
        '2. Node path to directory tree (package)
        'RETURN        : None
        '------------------------------------------------------------------------------

        Dim count As Integer = 0

        Dim sMasteryScore As String
        Dim sExpire As String
        Dim sAUCSV As String = ""
        Dim sDEVCSV As String = ""
        Dim sCOUCSV As String = ""
        Dim sCOUAUSTR As String
        Dim sNewGUID As String

        Dim sMaxTime As String

        Dim xAU As Integer


        Dim objCOU As SCO
        Dim objSCOEnumerator As System.Collections.IEnumerator

        'Specify the structure of the AICC files:
        'myCourse.AU
        sAUCSV = g_sQuoteMark & "System_ID" & g_sQuoteMark & "," & g_sQuoteMark & "type" & g_sQuoteMark & "," & g_sQuoteMark & "command_line" & g_sQuoteMark & "," & g_sQuoteMark & "Max_Time_Allowed" & g_sQuoteMark & "," & g_sQuoteMark & "time_limit_action" & g_sQuoteMark & "," & g_sQuoteMark & "Max_Score" & g_sQuoteMark & "," & g_sQuoteMark & "Core_Vendor" & g_sQuoteMark & "," & g_sQuoteMark & "System_Vendor" & g_sQuoteMark & "," & g_sQuoteMark & "File_name" & g_sQuoteMark & "," & g_sQuoteMark & "Mastery_Score" & g_sQuoteMark & "," & g_sQuoteMark & "Web_Launch" & g_sQuoteMark & "," & g_sQuoteMark & "AU_Password" & g_sQuoteMark & vbCrLf
        'myCourse.des
        sDEVCSV = g_sQuoteMark & "System_ID" & g_sQuoteMark & "," & g_sQuoteMark & "Title" & g_sQuoteMark & "," & g_sQuoteMark & "Description" & g_sQuoteMark & "," & g_sQuoteMark & "Developer_ID" & g_sQuoteMark & vbCrLf
        'myCourse.crs
        sCOUCSV = ""
        'myCourse.cst
        sCOUAUSTR = ""

        'Create output string of AU/block
        sCOUAUSTR = g_sQuoteMark & "Block" & g_sQuoteMark & ","
        'Create course structure nodes string
        arrNodes = New ArrayList
        ' These defaults are used unchanged by the single-AU branch. The per-SCO branch sets
        ' sExpire and sMasteryScore again for each SCO.
        sExpire = g_sQuoteMark & "C,N" & g_sQuoteMark
        sMasteryScore = g_sQuoteMark & "" & g_sQuoteMark
        ' Max_Time_Allowed is zero in every AU row, in both branches.
        sMaxTime = g_sQuoteMark & "00:00:00" & g_sQuoteMark

        If (RadioButton2.Checked = True) Then

            'Read objects from collection
            objSCOEnumerator = g_objSCOCollection.GetEnumerator
            ' SCOs are taken in the collection's enumeration order, and that order fixes both
            ' their System_IDs and their order in the structure file.
            Do While objSCOEnumerator.MoveNext
                objCOU = DirectCast(objSCOEnumerator.Current, SCO)

                ' An SCO with a blank TimeLimitAction or PassingScore gets the "C,N" and empty
                ' defaults, not the previous SCO's value.
                If objCOU.TimeLimitAction <> "" Then
                    sExpire = g_sQuoteMark & objCOU.TimeLimitAction & g_sQuoteMark
                Else
                    sExpire = g_sQuoteMark & "C,N" & g_sQuoteMark
                End If

                If objCOU.PassingScore <> "" Then
                    sMasteryScore = g_sQuoteMark & objCOU.PassingScore & g_sQuoteMark
                Else
                    sMasteryScore = g_sQuoteMark & "" & g_sQuoteMark
                End If

                ' The twelve fields follow the header order: ID, empty type, empty command line,
                ' max time, time-limit action, max score 100, two vendor fields, the SCO's Href as
                ' file name, mastery score, web launch value, and an empty password.
                sAUCSV = sAUCSV & g_sQuoteMark & "A" & count & g_sQuoteMark & "," & g_sQuoteMark & g_sQuoteMark & "," & g_sQuoteMark & g_sQuoteMark & "," & sMaxTime & "," & sExpire & "," & g_sQuoteMark & "100" & g_sQuoteMark & "," & g_sQuoteMark & "Vendor" & g_sQuoteMark & "," & g_sQuoteMark & "Vendor" & g_sQuoteMark & "," & g_sQuoteMark & objCOU.Href & g_sQuoteMark & "," & sMasteryScore & "," & g_sQuoteMark & "CMI=HACP" & g_sQuoteMark & "," & g_sQuoteMark & "" & g_sQuoteMark & vbCrLf

                'Description Metadata
                'Create new CATEGORY <Course> entry in myCourse.des
                ' A new GUID is made on every run, so Developer_ID changes each time the files are
                ' regenerated.
                sNewGUID = System.Guid.NewGuid().ToString
                ' The same System_ID as the AU row links the two files. Every SCO gets the
                ' course-wide g_sCourseDescription, and only Title differs per SCO.
                sDEVCSV = sDEVCSV & g_sQuoteMark & "A" & count & g_sQuoteMark & "," & g_sQuoteMark & objCOU.Title & g_sQuoteMark & "," & g_sQuoteMark & g_sCourseDescription & g_sQuoteMark & "," & g_sQuoteMark & "{" & sNewGUID & "}" & g_sQuoteMark & vbCrLf
                arrNodes.Add("A" & count)

                ' count starts at 0, so three SCOs get the IDs A0, A1 and A2.
                count = count + 1


            Loop


            ' Example with three AUs: this loop gives "Block","Member","Member","Member", and the
            ' next loop gives "Root","A0","A1","A2". The two rows then have equal column counts.
            For xAU = 0 To arrNodes.Count - 1
                sCOUAUSTR = sCOUAUSTR & g_sQuoteMark & "Member" & g_sQuoteMark & ","
            Next 'xAU

            'Trim last comma from line
            sCOUAUSTR = sCOUAUSTR.Trim(","c) & vbCrLf
            'Manually create the root as per the AICC spec.
            sCOUAUSTR = sCOUAUSTR & g_sQuoteMark & "Root" & g_sQuoteMark & ","
            'Create output string of nodes
            For xAU = 0 To arrNodes.Count - 1
                ' The Trim after this loop removes the comma left after the last ID. With an empty
                ' collection, the lines reduce to "Block" and "Root".
                sCOUAUSTR = sCOUAUSTR & g_sQuoteMark & arrNodes.Item(xAU).ToString & g_sQuoteMark & ","

            Next 'xAU
            'Trim last comma from line
            sCOUAUSTR = sCOUAUSTR.Trim(","c) & vbCrLf

            'Create the myCourse.crs file
            sCOUCSV = sCOUCSV & "[Course]" & vbCrLf
            ' Course_Creator, Course_Id, Course_System, Level, Total_Blocks and Version are fixed
            ' values; only the title and the AU counts vary.
            sCOUCSV = sCOUCSV & "Course_Creator = AICC" & vbCrLf
            sCOUCSV = sCOUCSV & "Course_Id = " & "200" & vbCrLf
            sCOUCSV = sCOUCSV & "Course_System = HTML" & vbCrLf
            sCOUCSV = sCOUCSV & "Course_Title = " & g_sCourseTitle & vbCrLf
            sCOUCSV = sCOUCSV & "Level = 1" & vbCrLf
            ' The root row lists every AU, so the widest structure line equals the AU count. With
            ' an empty collection both this field and Total_AUs are 0.
            sCOUCSV = sCOUCSV & "Max_Fields_CST = " & arrNodes.Count & vbCrLf 'Maximum elements for CST line. 
            sCOUCSV = sCOUCSV & "Total_AUs = " & arrNodes.Count & vbCrLf 'Total number of elements
            sCOUCSV = sCOUCSV & "Total_Blocks = 1" & vbCrLf
            sCOUCSV = sCOUCSV & "Version = 2.2" & vbCrLf
            sCOUCSV = sCOUCSV & "[Course_Description]" & vbCrLf
            ' The description is written as it is. If it holds line breaks, it runs over several
            ' lines of this section.
            sCOUCSV = sCOUCSV & g_sCourseDescription & vbCrLf

            sCOUCSV = sCOUCSV & "[Course_Behavior]" & vbCrLf
            ' This is the last section. It is shared word for word with the single-AU branch
            ' below.
            sCOUCSV = sCOUCSV & "Max_Normal = 99" & vbCrLf

        Else

            ' Same twelve columns as the per-SCO row, but File_name is g_sCourseIndex and the
            ' time-limit action and mastery score are the defaults set above.
            sAUCSV = sAUCSV & g_sQuoteMark & "A1" & g_sQuoteMark & "," & g_sQuoteMark & g_sQuoteMark & "," & g_sQuoteMark & g_sQuoteMark & "," & sMaxTime & "," & sExpire & "," & g_sQuoteMark & "100" & g_sQuoteMark & "," & g_sQuoteMark & "Vendor" & g_sQuoteMark & "," & g_sQuoteMark & "Vendor" & g_sQuoteMark & "," & g_sQuoteMark & g_sCourseIndex & g_sQuoteMark & "," & sMasteryScore & "," & g_sQuoteMark & "CMI=HACP" & g_sQuoteMark & "," & g_sQuoteMark & "" & g_sQuoteMark & vbCrLf
            'Create new CATEGORY <Course> entry in myCourse.des
            sNewGUID = System.Guid.NewGuid().ToString
            ' The course title stands in for the per-SCO title here. The structure rows that
            ' follow hold exactly one member, A1.
            sDEVCSV = sDEVCSV & g_sQuoteMark & "A1" & g_sQuoteMark & "," & g_sQuoteMark & g_sCourseTitle & g_sQuoteMark & "," & g_sQuoteMark & g_sCourseDescription & g_sQuoteMark & "," & g_sQuoteMark & "{" & sNewGUID & "}" & g_sQuoteMark & vbCrLf

            'Create output string of AU/block
            sCOUAUSTR = g_sQuoteMark & "Block" & g_sQuoteMark & "," & g_sQuoteMark & "Member" & g_sQuoteMark & vbCrLf
            'Create course structure nodes string
            sCOUAUSTR = sCOUAUSTR & g_sQuoteMark & "root" & g_sQuoteMark & "," & g_sQuoteMark & "A1" & g_sQuoteMark & vbCrLf

            'Create the myCourse.crs file
            sCOUCSV = sCOUCSV & "[Course]" & vbCrLf
            sCOUCSV = sCOUCSV & "Course_Creator = AICC" & vbCrLf
            sCOUCSV = sCOUCSV & "Course_Id = " & "200" & vbCrLf
            sCOUCSV = sCOUCSV & "Course_System = HTML" & vbCrLf
            sCOUCSV = sCOUCSV & "Course_Title = " & g_sCourseTitle & vbCrLf
            sCOUCSV = sCOUCSV & "Level = 1" & vbCrLf
            ' A single AU means both counts are fixed at 1.
            sCOUCSV = sCOUCSV & "Max_Fields_CST = 1" & vbCrLf 'Maximum elements for CST line. 
            sCOUCSV = sCOUCSV & "Total_AUs = 1" & vbCrLf 'Total number of elements
            sCOUCSV = sCOUCSV & "Total_Blocks = 1" & vbCrLf
            sCOUCSV = sCOUCSV & "Version = 2.2" & vbCrLf
            sCOUCSV = sCOUCSV & "[Course_Description]" & vbCrLf
            sCOUCSV = sCOUCSV & g_sCourseDescription & vbCrLf

            sCOUCSV = sCOUCSV & "[Course_Behavior]" & vbCrLf
            sCOUCSV = sCOUCSV & "Max_Normal = 99" & vbCrLf


        End If

        ' A failed delete is only logged, and writing goes ahead. Because writeToFile appends, the
        ' new text would then follow the old file's content.
        If File.Exists(g_sCourseLocation & "\myCourse.au") Then

            Try

                File.Delete(g_sCourseLocation & "\myCourse.au")

            Catch ex As Exception

                writeDebugLog("lblLaunchManifest_LinkClicked_1() : Error delieting file. " & g_sCourseLocation & "\myCourse.au")
            End Try

        End If

        ' Each of the four files follows the same delete-then-write pattern. They are written in
        ' the order .au, .des, .cst, .crs, but none reads another.
        writeToFile(g_sCourseLocation & "\myCourse.au", sAUCSV)

        If File.Exists(g_sCourseLocation & "\myCourse.des") Then


            Try

                File.Delete(g_sCourseLocation & "\myCourse.des")

            Catch ex As Exception

                writeDebugLog("lblLaunchManifest_LinkClicked_1() : Error delieting file. " & g_sCourseLocation & "\myCourse.des")
            End Try
        End If

        writeToFile(g_sCourseLocation & "\myCourse.des", sDEVCSV)


        If File.Exists(g_sCourseLocation & "\myCourse.cst") Then

            Try

                File.Delete(g_sCourseLocation & "\myCourse.cst")

            Catch ex As Exception

                writeDebugLog("lblLaunchManifest_LinkClicked_1() : Error delieting file. " & g_sCourseLocation & "\myCourse.cst")
            End Try
        End If

        writeToFile(g_sCourseLocation & "\myCourse.cst", sCOUAUSTR)

        If File.Exists(g_sCourseLocation & "\myCourse.crs") Then


            Try

                File.Delete(g_sCourseLocation & "\myCourse.crs")
            Catch ex As Exception

                writeDebugLog("lblLaunchManifest_LinkClicked_1() : Error delieting file. " & g_sCourseLocation & "\myCourse.crs")
            End Try
        End If

        writeToFile(g_sCourseLocation & "\myCourse.crs", sCOUCSV)

    End Sub



    ''' <summary>
    ''' Writes the package files for the chosen standard into the course folder, after deleting
    ''' those of an earlier package. With blnManifestOnly True only the manifest (for AICC, its four
    ''' files) is written: no metadata, no schema files and no zip.
    ''' </summary>
    Public Sub createPackage(ByVal blnManifestOnly As Boolean)

        ' Edition code passed to both 2004 template functions; it is set only in the 2004 branch.
        Dim strEd As String
        ' An empty value means no schema folder is copied, which is the AICC case.
        Dim strXSDFolder As String = ""

        writeDebugLog("createPackage : " & g_sScormVersion & " in " & g_sCourseLocation)
        lblZipProgress.Text = g_global_clearPreviousCourseData
        ' Each name is taken relative to the course folder, and names with no file behind them are
        ' skipped. An .xsd name switches the progress label to the schema-deletion text.
        For Each strFile As String In g_delete_aryFileToDelete
            If strFile.EndsWith(".xsd") Then lblZipProgress.Text = g_global_del_xsd
            If File.Exists(g_sCourseLocation & "\" & strFile) Then
                File.Delete(g_sCourseLocation & "\" & strFile)
            End If
        Next

        lblZipProgress.Text = g_global_create_scorm_files
        ' The flags are checked in a fixed order: AICC first, then SCORM 1.2, with any other case
        ' treated as SCORM 2004. createAICCFiles runs whatever blnManifestOnly is.
        If g_bIsAicc Then
            createAICCFiles()
        ElseIf g_bIsSCORM12 Then
            ' The metadata is written before the manifest, since fillManifestTemplate may rely on
            ' it, and it is skipped when only the manifest is requested.
            If Not blnManifestOnly Then writeToFile(g_sCourseLocation & "\courseMetadata.xml", fillMetadataTemplate())
            writeToFile(g_sCourseLocation & "\imsmanifest.xml", fillManifestTemplate())
            strXSDFolder = g_strXSD12Folder
        Else
            ' "1" is the 2nd edition, whose manifest names CAM 1.3.
            If g_bIsSCORM2004_4th Then
                strEd = "4"
                ' The 4th edition uses the same schema folder as the 3rd and differs only in the
                ' edition code given to the templates.
                strXSDFolder = g_strXSD2004_3Folder
            ElseIf g_bIsSCORM2004_3rd Then
                strEd = "3"
                strXSDFolder = g_strXSD2004_3Folder
            Else
                strEd = "1"
                strXSDFolder = g_strXSD2004_2Folder
            End If
            If Not blnManifestOnly Then writeToFile(g_sCourseLocation & "\courseMetadata.xml", fillMetadataTemplate2004(strEd))
            writeToFile(g_sCourseLocation & "\imsmanifest.xml", fillManifestTemplate2004(strEd))
        End If

        ' For AICC with blnManifestOnly False, strXSDFolder is still empty, so nothing is copied,
        ' but zipUp still runs.
        If Not blnManifestOnly Then
            If strXSDFolder <> "" Then
                lblZipProgress.Text = If(g_bIsSCORM12, g_global_add_xsd_12, g_global_add_xsd_04)
                ' Directory.GetFiles throws if the folder does not exist, and nothing here catches
                ' it. Copies overwrite files of the same name.
                For Each strXSD As String In Directory.GetFiles(strXSDFolder)
                    File.Copy(strXSD, g_sCourseLocation & "\" & Path.GetFileName(strXSD), True)
                Next
            End If
            ' Zipping comes after the schema copy, so the schemas go into the archive.
            zipUp()
        End If

        lblZipProgress.Text = g_global_package_complete

    End Sub

    ''' <summary>
    ''' Does nothing unless chkSaveAsZip is checked. It hands the course folder and an archive name
    ''' to zipClass.KickoffZipup.
    ''' </summary>
    Public Sub zipUp()

        Dim zipFile As String
        Dim objZip As New zipClass

        lblZipProgress.Text = g_global_creating_zip
        If chkSaveAsZip.CheckState = CheckState.Checked Then

            writeDebugLog("Zipping up file and contents: " & g_sCourseLocation & "\*," & g_sCourseLocation & "\pif.zip")

            ' A blank or all-space name falls back to pif.zip.
            If Trim(txtZipPackageName.Text) = "" Then
                zipFile = "pif.zip"
            Else
                ' A non-blank name is used untrimmed, and no extension is added, so "  course "
                ' keeps its spaces.
                zipFile = txtZipPackageName.Text
            End If


            objZip.KickoffZipup(g_sCourseLocation, zipFile)
        End If

    End Sub

    ''' <summary>
    ''' Appends strText to the file at path, creating the file if needed. Encoding.ASCII writes any
    ''' character outside ASCII as '?'. Always returns "".
    ''' </summary>
    Function appendToFile(ByVal path As String, ByVal strText As String) As String

        Dim objStream As FileStream
        Dim objWriter As StreamWriter

        ' Opening with Append creates a missing file. The stream is closed at once so the
        ' StreamWriter can open the same path.
        objStream = New FileStream(path, FileMode.Append, FileAccess.Write, FileShare.None)
        objStream.Close()

        objWriter = New StreamWriter(path, True, System.Text.Encoding.ASCII)
        objWriter.Write(strText)
        objWriter.Close()
        Return ""

    End Function

    ''' <summary>
    ''' Used for every package file. Existing content is kept, because the writer opens in append
    ''' mode, so callers delete the file first to get a fresh one. Always returns "".
    ''' </summary>
    Function writeToFile(ByVal path As String, ByVal strText As String) As String

        Dim objStream As FileStream
        Dim objWriter As StreamWriter

        ' OpenOrCreate only makes sure the file exists. It is closed before the writer opens, so
        ' FileShare.None lasts only for this brief open.
        objStream = New FileStream(path, FileMode.OpenOrCreate, FileAccess.Write, FileShare.None)
        objStream.Close()

        ' UTF-8 without a byte-order mark, so that a plain-text AICC parser reads the first
        ' header field as it is.
        objWriter = New StreamWriter(path, True, New System.Text.UTF8Encoding(False))
        objWriter.Write(strText)
        objWriter.Close()
        Return ""

    End Function

    ''' <summary>
    ''' Builds the SCORM 1.2 course metadata as one XML string and returns it. Elements are
    ''' separated by g_sWrap. createPackage writes the result to courseMetadata.xml only when a full
    ''' package is built.
    ''' </summary>
    Function fillMetadataTemplate() As String

        Dim I As Integer
        Dim sKeywords As String
        Dim sTokens() As String
        Dim TokenCount As Short
        Dim sTemp As String

        '------------------------------------------------------------------------------
        'FUNCTION      : fillMetadataTemplate
        'DESCRIPTION   : Prepares the XML string for the various metadata elements.
        'RETURN        : The pre-formatted XML string.
        '------------------------------------------------------------------------------
        writeDebugLog("Entering fillMetadataTemplate")
        lblZipProgress.Text = g_global_create_md
        ' Text from the course fields goes through prepareTitlesForXML. Fixed text is inserted as
        ' written.
        sTemp = "<?xml version=" & g_sQuoteMark & "1.0" & g_sQuoteMark & "?>" & g_sWrap
        sTemp = sTemp & "<lom xmlns=" & g_sQuoteMark & "http://www.imsglobal.org/xsd/imsmd_rootv1p2p1" & g_sQuoteMark & g_sWrap
        sTemp = sTemp & "xmlns:xsi =" & g_sQuoteMark & "http://www.w3.org/2001/XMLSchema-instance" & g_sQuoteMark & g_sWrap
        sTemp = sTemp & "xsi:schemaLocation=" & g_sQuoteMark & "http://www.imsglobal.org/xsd/imsmd_rootv1p2p1 imsmd_rootv1p2p1.xsd" & g_sQuoteMark & ">" & g_sWrap
        sTemp = sTemp & "<general>" & g_sWrap
        sTemp = sTemp & "  <title>" & g_sWrap
        ' The title, description and keywords pass through prepareTitlesForXML.
        sTemp = sTemp & "     <langstring xml:lang=" & g_sQuoteMark & "x-none" & g_sQuoteMark & ">" & prepareTitlesForXML(g_sCourseTitle) & "</langstring>" & g_sWrap
        sTemp = sTemp & "  </title>" & g_sWrap
        sTemp = sTemp & "  <catalogentry>" & g_sWrap
        ' The catalog and entry are fixed placeholder values, not course data.
        sTemp = sTemp & "     <catalog>TBD</catalog>" & g_sWrap
        sTemp = sTemp & "     <entry>" & g_sWrap
        sTemp = sTemp & "        <langstring xml:lang=" & g_sQuoteMark & "x-none" & g_sQuoteMark & ">TBD</langstring>" & g_sWrap
        sTemp = sTemp & "     </entry>" & g_sWrap
        sTemp = sTemp & "  </catalogentry>" & g_sWrap
        sTemp = sTemp & "  <description>" & g_sWrap
        sTemp = sTemp & "     <langstring xml:lang=" & g_sQuoteMark & "x-none" & g_sQuoteMark & ">" & prepareTitlesForXML(g_sCourseDescription) & "</langstring>" & g_sWrap
        sTemp = sTemp & "  </description>" & g_sWrap

        'Set the keyword structures...
        sKeywords = g_sCourseKeywords

        ' Example: "math, science" splits into "math" and " science", and Trim below removes the
        ' space. An empty keyword string gives one empty token, so one empty keyword element is
        ' written.
        sTokens = Split(sKeywords, ",")

        ' TokenCount is a Short, so a keyword list with more than 32,768 entries overflows here.
        TokenCount = UBound(sTokens)

        For I = 0 To TokenCount

            ' Runs once per keyword to let the form process pending events during a long list.
            System.Windows.Forms.Application.DoEvents()

            sTemp = sTemp & "            <keyword>" & g_sWrap
            ' No g_sWrap follows this line, so the closing keyword tag lands on the same output
            ' line.
            sTemp = sTemp & "     <langstring xml:lang=" & g_sQuoteMark & "x-none" & g_sQuoteMark & ">" & prepareTitlesForXML(Trim(sTokens(I))) & "</langstring>"
            sTemp = sTemp & "            </keyword>" & g_sWrap
        Next
        sTemp = sTemp & "</general>" & g_sWrap

        'Lifecyle
        sTemp = sTemp & "<lifecycle>" & g_sWrap
        sTemp = sTemp & "  <version>" & g_sWrap
        ' Version, status, metadata scheme, technical formats, rights and classification purpose
        ' below are all fixed text for every course.
        sTemp = sTemp & "     <langstring xml:lang=" & g_sQuoteMark & "x-none" & g_sQuoteMark & ">1.0</langstring>" & g_sWrap
        sTemp = sTemp & "  </version>" & g_sWrap
        sTemp = sTemp & "  <status>" & g_sWrap
        sTemp = sTemp & "        <source>" & g_sWrap
        sTemp = sTemp & "           <langstring xml:lang=" & g_sQuoteMark & "x-none" & g_sQuoteMark & ">LOMv1.0</langstring>" & g_sWrap
        sTemp = sTemp & "        </source>" & g_sWrap
        sTemp = sTemp & "        <value>" & g_sWrap
        sTemp = sTemp & "           <langstring xml:lang=" & g_sQuoteMark & "x-none" & g_sQuoteMark & ">Final</langstring>" & g_sWrap
        sTemp = sTemp & "        </value>" & g_sWrap
        sTemp = sTemp & "  </status>" & g_sWrap
        sTemp = sTemp & "</lifecycle>" & g_sWrap

        'MetaMetaData
        sTemp = sTemp & "<metametadata>" & g_sWrap
        sTemp = sTemp & "  <metadatascheme>LOM-1.0</metadatascheme>" & g_sWrap
        sTemp = sTemp & "</metametadata>" & g_sWrap

        'Technical
        sTemp = sTemp & "<technical>" & g_sWrap
        ' The same three formats and the relative location "./" are written whatever the course
        ' contains.
        sTemp = sTemp & "  <format>graphics/gif</format>" & g_sWrap
        sTemp = sTemp & "  <format>graphics/jpg</format>" & g_sWrap
        sTemp = sTemp & "  <format>text/html</format>" & g_sWrap
        sTemp = sTemp & "  <location>./</location>" & g_sWrap
        sTemp = sTemp & "</technical>" & g_sWrap


        'Rights
        sTemp = sTemp & "<rights>" & g_sWrap
        sTemp = sTemp & " <cost>" & g_sWrap
        sTemp = sTemp & "       <source>" & g_sWrap
        sTemp = sTemp & "          <langstring xml:lang=" & g_sQuoteMark & "x-none" & g_sQuoteMark & ">LOMv1.0</langstring>" & g_sWrap
        sTemp = sTemp & "       </source>" & g_sWrap
        sTemp = sTemp & "       <value>" & g_sWrap
        sTemp = sTemp & "          <langstring xml:lang=" & g_sQuoteMark & "x-none" & g_sQuoteMark & ">no</langstring>" & g_sWrap
        sTemp = sTemp & "       </value>" & g_sWrap
        sTemp = sTemp & " </cost>" & g_sWrap
        sTemp = sTemp & " <copyrightandotherrestrictions>" & g_sWrap
        sTemp = sTemp & "       <source>" & g_sWrap
        sTemp = sTemp & "          <langstring xml:lang=" & g_sQuoteMark & "x-none" & g_sQuoteMark & ">LOMv1.0</langstring>" & g_sWrap
        sTemp = sTemp & "       </source>" & g_sWrap
        sTemp = sTemp & "       <value>" & g_sWrap
        sTemp = sTemp & "          <langstring xml:lang=" & g_sQuoteMark & "x-none" & g_sQuoteMark & ">yes</langstring>" & g_sWrap
        sTemp = sTemp & "       </value>" & g_sWrap
        sTemp = sTemp & " </copyrightandotherrestrictions>" & g_sWrap
        sTemp = sTemp & " <description>" & g_sWrap
        sTemp = sTemp & "    <langstring xml:lang=" & g_sQuoteMark & "x-none" & g_sQuoteMark & ">All rights reserved</langstring>" & g_sWrap
        sTemp = sTemp & " </description>" & g_sWrap
        sTemp = sTemp & "</rights>" & g_sWrap

        'Classification
        sTemp = sTemp & "<classification>" & g_sWrap
        sTemp = sTemp & " <purpose>" & g_sWrap
        sTemp = sTemp & "       <source>" & g_sWrap
        sTemp = sTemp & "          <langstring xml:lang=" & g_sQuoteMark & "x-none" & g_sQuoteMark & ">LOMv1.0</langstring>" & g_sWrap
        sTemp = sTemp & "       </source>" & g_sWrap
        sTemp = sTemp & "       <value>" & g_sWrap
        sTemp = sTemp & "          <langstring xml:lang=" & g_sQuoteMark & "x-none" & g_sQuoteMark & ">Educational Objective</langstring>" & g_sWrap
        sTemp = sTemp & "       </value>" & g_sWrap
        sTemp = sTemp & " </purpose>" & g_sWrap
        sTemp = sTemp & " <description>" & g_sWrap
        sTemp = sTemp & "    <langstring xml:lang=" & g_sQuoteMark & "x-none" & g_sQuoteMark & ">Learning Content</langstring>" & g_sWrap
        sTemp = sTemp & " </description>" & g_sWrap
        sTemp = sTemp & " <keyword>" & g_sWrap
        ' Unlike the general section, the whole keyword list goes into one keyword element here,
        ' commas included.
        sTemp = sTemp & "    <langstring xml:lang=" & g_sQuoteMark & "x-none" & g_sQuoteMark & ">" & prepareTitlesForXML(g_sCourseKeywords) & "</langstring>" & g_sWrap
        sTemp = sTemp & " </keyword>" & g_sWrap
        sTemp = sTemp & "</classification>" & g_sWrap

        sTemp = sTemp & "</lom>" & g_sWrap


        ' The string is returned rather than written here, so the caller chooses the target file.
        Return sTemp

    End Function


End Class
