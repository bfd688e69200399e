' Builds the text of SCORM package files: IEEE LOM metadata for the 2004 editions, and package
' manifests for SCORM 1.2 and for SCORM 2004. Each fill method starts from a string (a header
' template or an XML declaration) and appends elements by concatenation, using shared globals
' (course title, description, keywords, manifest identifier, SCO collection, quote mark, line
' wrap) and form controls (RadioButton2, cboScoType, txtCourseDir, lblZipProgress). When
' RadioButton2 is checked, the manifest methods walk g_objSCOCollection twice, first for items and
' then for resources. Each item is tied to its resource by "ident_"/"ref_" plus the SCO's
' ActivityId. Otherwise one ident001/ref001 pair points at the course index page. Titles are
' XML-escaped and launch parameters URL-encoded, and helpers for debug logging, opening documents
' and pushing onto a string array sit alongside.
#Region "Imports"

Imports System.IO
Imports Ionic.Zip
Imports System.Security

#End Region

Partial Friend Class frmWizardInterface
    Inherits System.Windows.Forms.Form

    ' Collection of scos
    ' Title of the course
    ' Description of the course
    ' Comma separated list for keywords
    ' Name of the entry page from the course

    ' Format strings for varying criteria defined by module
    ' SCORM_Interface_Specification.

    Public Function fillMetadataTemplate2004(ByRef strEd As String) As String

        Dim intKeyword As Integer

        ' For debug purposes only.
        writeDebugLog("Entering fillMetadataTemplate2004")

        ' The progress label is set before the string is built, so it shows the text in
        ' g_global_create_md while the metadata is assembled.
        lblZipProgress.Text = g_global_create_md

        'replace canned header with course specific info
        Dim aryKeywords() As String
        Dim strKeywords As String
        Dim LastKeyword As Short
        Dim sLanguage As String
        Dim strWork As String

        ' strEd picks the edition: "3" tags every language-bearing string as "en-US", and any
        ' other value, including "4" and "1", uses plain "en".
        If strEd = "3" Then
            sLanguage = "en-US"
        Else
            sLanguage = "en"
        End If

        strWork = "<?xml version=" & g_sQuoteMark & "1.0" & g_sQuoteMark & "?>" & g_sWrap
        ' Only edition "4" declares the xsi namespace and a schemaLocation pointing at lom.xsd;
        ' every other edition gets just the default LOM namespace. Both branches end by closing
        ' the lom start tag with ">".
        If strEd = "4" Then
            strWork = strWork & "<lom xmlns=" & g_sQuoteMark & _
                      "http://ltsc.ieee.org/xsd/LOM" & g_sQuoteMark & g_sWrap
            strWork = strWork & "xmlns:xsi=" & g_sQuoteMark & _
                      "http://www.w3.org/2001/XMLSchema-instance" & g_sQuoteMark & _
                      g_sWrap
            strWork = strWork & "xsi:schemaLocation=" & g_sQuoteMark & _
                      "http://ltsc.ieee.org/xsd/LOM lom.xsd" & g_sQuoteMark & _
                      g_sWrap & ">" & g_sWrap
        Else
            'ED 3
            strWork = strWork & "<lom xmlns=" & g_sQuoteMark & _
                      "http://ltsc.ieee.org/xsd/LOM" & g_sQuoteMark & g_sWrap & ">" & _
                      g_sWrap
        End If

        ' The general and metaMetadata identifiers are written with the fixed catalog and entry
        ' text TBD, not course data.
        strWork = strWork & "<general>" & g_sWrap
        strWork = strWork & "        <identifier>" & g_sWrap
        strWork = strWork & "         <catalog>TBD</catalog>" & g_sWrap
        strWork = strWork & "         <entry>TBD</entry>" & g_sWrap
        strWork = strWork & "     </identifier>" & g_sWrap
        'title strings
        strWork = strWork & "  <title>" & g_sWrap
        ' The course title goes through prepareTitlesForXML, so a title like "Q&A <Intro>" lands
        ' as "Q&amp;A &lt;Intro&gt;" inside the string element.
        strWork = strWork & "     <string language=" & g_sQuoteMark & sLanguage & _
                  g_sQuoteMark & ">" & prepareTitlesForXML(g_sCourseTitle) & _
                  "</string>" & g_sWrap
        strWork = strWork & "  </title>" & g_sWrap
        strWork = strWork & "  <language>en</language>" & g_sWrap
        'descriptions(s)
        strWork = strWork & "  <description>" & g_sWrap
        strWork = strWork & "     <string language=" & g_sQuoteMark & sLanguage & _
                  g_sQuoteMark & ">" & prepareTitlesForXML(g_sCourseDescription) & "</string>" & g_sWrap
        strWork = strWork & "  </description>" & g_sWrap

        ' keywords (coma delimited)
        strKeywords = g_sCourseKeywords
        ' VB's Split keeps empty pieces, so "math, algebra,,x" yields "math", " algebra", "", "x";
        ' the loop trims each and writes an empty keyword for the blank one. An empty keyword list
        ' gives a one-element array and so one empty keyword.
        aryKeywords = Split(strKeywords, ",")

        LastKeyword = CShort(UBound(aryKeywords))
        For intKeyword = 0 To LastKeyword
            ' DoEvents runs once per keyword to let the form process pending window messages while
            ' a long keyword list is concatenated.
            System.Windows.Forms.Application.DoEvents()
            strWork = strWork & "            <keyword>" & g_sWrap
            strWork = strWork & "     <string language=" & g_sQuoteMark & sLanguage & _
                      g_sQuoteMark & ">" & prepareTitlesForXML(Trim(aryKeywords(intKeyword))) & _
                      "</string>"
            strWork = strWork & "            </keyword>" & g_sWrap
        Next intKeyword

        strWork = strWork & "</general>" & g_sWrap

        strWork = strWork & "<lifeCycle>" & g_sWrap
        strWork = strWork & "  <version>" & g_sWrap
        strWork = strWork & "     <string language=" & g_sQuoteMark & sLanguage & _
                  g_sQuoteMark & ">1.0</string>" & g_sWrap
        strWork = strWork & "  </version>" & g_sWrap
        strWork = strWork & "  <status>" & g_sWrap
        strWork = strWork & "        <source>LOMv1.0</source>" & g_sWrap
        strWork = strWork & "        <value>final</value>" & g_sWrap
        strWork = strWork & "  </status>" & g_sWrap
        strWork = strWork & "</lifeCycle>" & g_sWrap
        strWork = strWork & "<metaMetadata>" & g_sWrap
        strWork = strWork & "           <identifier>" & g_sWrap
        strWork = strWork & "            <catalog>TBD</catalog>" & g_sWrap
        strWork = strWork & "            <entry>TBD</entry>" & g_sWrap
        strWork = strWork & "        </identifier>" & g_sWrap
        strWork = strWork & "  <metadataSchema>LOMv1.0</metadataSchema>" & g_sWrap
        ' LOMv1.0 is always listed first; then "3" adds SCORM_CAM_v1.3 and ADLv1.0, "4" adds only
        ' ADLv1.0, and any other edition adds only SCORM_CAM_v1.3.
        If strEd = "3" Then
            strWork = strWork & "  <metadataSchema>SCORM_CAM_v1.3</metadataSchema>" & _
                      g_sWrap
            strWork = strWork & "  <metadataSchema>ADLv1.0</metadataSchema>" & g_sWrap
        ElseIf strEd = "4" Then

            strWork = strWork & "  <metadataSchema>ADLv1.0</metadataSchema>" & g_sWrap

        Else
            strWork = strWork & "  <metadataSchema>SCORM_CAM_v1.3</metadataSchema>" & _
                      g_sWrap
        End If


        strWork = strWork & "  <language>en</language>" & g_sWrap
        strWork = strWork & "</metaMetadata>" & g_sWrap

        ' The technical section is fixed: three formats and a location of "./", whatever files the
        ' course holds.
        strWork = strWork & "<technical>" & g_sWrap
        strWork = strWork & "  <format>graphics/gif</format>" & g_sWrap
        strWork = strWork & "  <format>graphics/jpg</format>" & g_sWrap
        strWork = strWork & "  <format>text/html</format>" & g_sWrap
        strWork = strWork & "  <location>./</location>" & g_sWrap
        strWork = strWork & "</technical>" & g_sWrap

        strWork = strWork & "<rights>" & g_sWrap
        strWork = strWork & " <cost>" & g_sWrap
        strWork = strWork & "       <source>LOMv1.0</source>" & g_sWrap
        strWork = strWork & "       <value>no</value>" & g_sWrap
        strWork = strWork & " </cost>" & g_sWrap
        strWork = strWork & " <copyrightAndOtherRestrictions>" & g_sWrap
        strWork = strWork & "       <source>LOMv1.0</source>" & g_sWrap
        strWork = strWork & "       <value>yes</value>" & g_sWrap
        strWork = strWork & " </copyrightAndOtherRestrictions>" & g_sWrap
        strWork = strWork & " <description>" & g_sWrap
        strWork = strWork & "    <string language=" & g_sQuoteMark & sLanguage & _
                  g_sQuoteMark & ">All rights reserved</string>" & g_sWrap
        strWork = strWork & " </description>" & g_sWrap
        strWork = strWork & "</rights>" & g_sWrap

        strWork = strWork & "<classification>" & g_sWrap
        strWork = strWork & " <purpose>" & g_sWrap
        strWork = strWork & "       <source>LOMv1.0</source>" & g_sWrap
        strWork = strWork & "       <value>educational objective</value>" & g_sWrap
        strWork = strWork & " </purpose>" & g_sWrap
        strWork = strWork & " <description>" & g_sWrap
        strWork = strWork & "    <string language=" & g_sQuoteMark & sLanguage & _
                  g_sQuoteMark & ">Learning Content</string>" & g_sWrap
        strWork = strWork & " </description>" & g_sWrap
        strWork = strWork & " <keyword>" & g_sWrap
        ' Here the whole comma list goes out as one escaped string, unlike the general section,
        ' which splits it into one keyword element per entry.
        strWork = strWork & "    <string language=" & g_sQuoteMark & sLanguage & _
                  g_sQuoteMark & ">" & prepareTitlesForXML(g_sCourseKeywords) & "</string>" & g_sWrap
        strWork = strWork & " </keyword>" & g_sWrap
        strWork = strWork & "</classification>" & g_sWrap

        strWork = strWork & "</lom>" & g_sWrap

        fillMetadataTemplate2004 = strWork

    End Function

    ''' <summary>
    ''' Returns g_strManifestHeader12 with every "courseManifest" replaced by g_sManifestIdent. When
    ''' the identifier is empty it returns an empty string rather than the unchanged template, so
    ''' the manifest then starts directly at its metadata element.
    ''' </summary>
    Public Function getHeader() As String

        Dim strTempHdr12 As String
        strTempHdr12 = ""
        ' For debug purposes only.
        writeDebugLog("Entering getHeader")

        If g_sManifestIdent <> "" Then
            strTempHdr12 = Replace(g_strManifestHeader12, "courseManifest", _
                                   g_sManifestIdent)
        End If
        getHeader = strTempHdr12

    End Function
    ''' <summary>
    ''' Same substitution as getHeader, applied to the 2004 header template
    ''' g_strManifestHeader2004_2; an empty identifier again gives an empty header.
    ''' </summary>
    Public Function getHeader2004() As String

        Dim strTempHdr20042 As String
        strTempHdr20042 = ""
        ' For debug purposes only.
        writeDebugLog("Entering getHeader2004")

        If g_sManifestIdent <> "" Then
            strTempHdr20042 = Replace(g_strManifestHeader2004_2, "courseManifest", _
                                        g_sManifestIdent)
        End If
        getHeader2004 = strTempHdr20042

    End Function

    ''' <summary>
    ''' Assembles a SCORM 1.2 manifest: the header from getHeader, a metadata block pointing at
    ''' courseMetadata.xml, the organizations, and the resources, ending with the manifest close
    ''' tag.
    ''' </summary>
    Public Function fillManifestTemplate() As String

        ' Purpose   : Fills manifest template with active variables
        Dim strParameters As String
        Dim strScormType As String
        Dim strWork As String
        Dim strTitle As String
        Dim objSCOEnumerator As System.Collections.IEnumerator
        Dim objSCO As SCO

        ' For debug purposes only.
        writeDebugLog("Entering fillManifestTemplate")

        strParameters = ""
        strTitle = ""

        lblZipProgress.Text = g_global_create_mst

        ' replace canned header with course specific info
        strWork = getHeader()
        strWork = strWork & "  <metadata>" & g_sWrap
        strWork = strWork & "      <schema>ADL SCORM</schema>" & g_sWrap
        strWork = strWork & "      <schemaversion>1.2</schemaversion>" & g_sWrap
        strWork = strWork & "      <adlcp:location>courseMetadata.xml</adlcp:location>" & g_sWrap
        strWork = strWork & "   </metadata>" & g_sWrap

        ' A resource package gets a self-closing organizations element and no items, but its
        ' resources section is still written below.
        If g_sPackageType = "Resource Package" Then
            strWork = strWork & "   <organizations/>"
        Else
            'create TOC and navigation
            strWork = strWork & "   <organizations default = " & g_sQuoteMark & _
                      "LINEAR" & g_sQuoteMark & ">" & g_sWrap
            strWork = strWork & "      <organization identifier = " & g_sQuoteMark & _
                  "LINEAR" & g_sQuoteMark & ">" & g_sWrap
            strWork = strWork & "         <title>" & prepareTitlesForXML(g_sCourseTitle) & _
                      "</title>" & g_sWrap

            ' With RadioButton2 checked, each SCO in the collection becomes its own item, in
            ' enumeration order; otherwise the single-item branch below is used.
            If (RadioButton2.Checked = True) Then

                'enumerate the different sco's from collection
                objSCOEnumerator = g_objSCOCollection.GetEnumerator()
                Do While objSCOEnumerator.MoveNext()
                    objSCO = objSCOEnumerator.Current
                    ' Parameters already holding "?" are URL-encoded whole, e.g. "script1.php?p=v"
                    ' becomes "script1.php%3fp%3dv". Otherwise a literal "?" is put before the
                    ' encoded text, e.g. "a=1&b=2" becomes "?a%3d1%26b%3d2". SCOs with no
                    ' parameters get no attribute.
                    If objSCO.Parameters <> "" Then

                        'Modified to fix PTR #2076

                        'In case parameters are passed as script1.php?parameter1=parameter1Value
                        If objSCO.Parameters.IndexOf("?") <> -1 Then
                            strParameters = "parameters=" & g_sQuoteMark & prepareParametersForXML(objSCO.Parameters) & g_sQuoteMark
                        Else
                            strParameters = "parameters=" & g_sQuoteMark & "?" & prepareParametersForXML(objSCO.Parameters) & g_sQuoteMark
                        End If

                    Else
                        strParameters = ""
                    End If

                    ' The identifierref "ref_" plus ActivityId must match the identifier written
                    ' in the resource loop below, so a change to either prefix has to be made in
                    ' both places. Two SCOs with the same ActivityId produce duplicate
                    ' identifiers.
                    strWork = strWork & "         <item identifier =" & g_sQuoteMark & _
                              "ident_" & objSCO.ActivityId & g_sQuoteMark & _
                              " identifierref =" & g_sQuoteMark & "ref_" & _
                              objSCO.ActivityId & g_sQuoteMark & " isvisible = " & _
                              g_sQuoteMark & "true" & g_sQuoteMark & " " & _
                              strParameters & ">" & g_sWrap

                    ' A SCO with an empty title gets the placeholder "TITLE MISSING", so every
                    ' item has a non-empty title element.
                    If objSCO.Title = "" Then
                        strTitle = "TITLE MISSING"
                    Else
                        strTitle = objSCO.Title
                    End If
                    strWork = strWork & "              <title>" & _
                              prepareTitlesForXML(strTitle) & "</title>" & g_sWrap
                    ' These three optional values are written unescaped and only when non-empty,
                    ' using the lowercase SCORM 1.2 element names datafromlms, masteryscore and
                    ' timelimitaction.
                    If objSCO.DataFromLMS <> "" Then
                        strWork = strWork & "              <adlcp:datafromlms>" & objSCO.DataFromLMS & _
                                  "</adlcp:datafromlms>" & g_sWrap
                    End If
                    If objSCO.PassingScore <> "" Then
                        strWork = strWork & "              <adlcp:masteryscore>" & objSCO.PassingScore & _
                                  "</adlcp:masteryscore>" & g_sWrap
                    End If
                    If objSCO.TimeLimitAction <> "" Then
                        strWork = strWork & "              <adlcp:timelimitaction>" & objSCO.TimeLimitAction & _
                                  "</adlcp:timelimitaction>" & g_sWrap
                    End If

                    strWork = strWork & "         </item>" & g_sWrap
                Loop
            Else
                ' The single item takes the course title and the fixed pair ident001/ref001, which
                ' the single resource below also uses.
                strWork = strWork & "         <item identifier =" & g_sQuoteMark & _
                          "ident001" & g_sQuoteMark & " identifierref =" & _
                          g_sQuoteMark & "ref001" & g_sQuoteMark & " isvisible = " & _
                          g_sQuoteMark & "true" & g_sQuoteMark & ">" & g_sWrap
                strWork = strWork & "              <title>" & prepareTitlesForXML(g_sCourseTitle) & _
                          "</title>" & g_sWrap
                strWork = strWork & "         </item>" & g_sWrap
            End If

            strWork = strWork & "      </organization>" & g_sWrap
            strWork = strWork & "   </organizations>" & g_sWrap

        End If

        strWork = strWork & "   <resources>" & g_sWrap

        ' An empty SCO type combo falls back to "sco"; whichever value results is applied to every
        ' resource written.
        If (cboScoType.Text = "") Then
            strScormType = "sco"
        Else
            strScormType = cboScoType.Text
        End If

        System.Windows.Forms.Application.DoEvents()
        If (RadioButton2.Checked = True) Then
            ' The collection is enumerated afresh, in the same order as the items. Each resource
            ' gets one file element, and both its href and the file href pass through URLEncode.
            objSCOEnumerator = g_objSCOCollection.GetEnumerator()
            Do While objSCOEnumerator.MoveNext()

                objSCO = objSCOEnumerator.Current
                strWork = strWork & "      <resource identifier =" & g_sQuoteMark & _
                          "ref_" & objSCO.ActivityId & g_sQuoteMark & " type = " & _
                          g_sQuoteMark & "webcontent" & g_sQuoteMark & _
                          " adlcp:scormtype =" & g_sQuoteMark & strScormType & _
                          g_sQuoteMark & " href=" & g_sQuoteMark & _
                          URLEncode(objSCO.Href) & g_sQuoteMark & ">" & g_sWrap

                strWork = strWork & "         <file href = " & g_sQuoteMark & _
                          URLEncode(objSCO.Href) & g_sQuoteMark & "/>" & g_sWrap

                strWork = strWork & "      </resource>" & g_sWrap
            Loop
        Else
            ' The single resource points at the course index page. The text returned by
            ' addMultipleResources for the course directory is inserted before the resource is
            ' closed, so it becomes that resource's content.
            strWork = strWork & "      <resource identifier =" & g_sQuoteMark & _
                      "ref001" & g_sQuoteMark & " type = " & g_sQuoteMark & _
                      "webcontent" & g_sQuoteMark & " adlcp:scormtype =" & _
                      g_sQuoteMark & strScormType & g_sQuoteMark & " href=" & _
                      g_sQuoteMark & URLEncode(g_sCourseIndex) & g_sQuoteMark & ">" & _
                      g_sWrap

            strWork = strWork & addMultipleResources(Me.txtCourseDir.Text)

            strWork = strWork & "      </resource>" & g_sWrap
        End If

        strWork = strWork & "   </resources>" & g_sWrap
        strWork = strWork & "</manifest>" & g_sWrap
        fillManifestTemplate = strWork
    End Function

    ''' <summary>
    ''' SecurityElement.Escape replaces &amp;, &lt;, &gt;, " and ' with entities, so "Q&amp;A"
    ''' is written as "Q&amp;amp;A" inside title, description and keyword elements.
    ''' </summary>
    Public Function prepareTitlesForXML(ByVal str As String) As String

        'escape special characters
        str = SecurityElement.Escape(str)

        prepareTitlesForXML = str

    End Function

    ''' <summary>
    ''' HttpUtility.UrlEncode turns spaces into "+" and reserved characters into lowercase %xx
    ''' codes, such as '"' to %22 and '&amp;' to %26. The result can therefore sit in a quoted
    ''' attribute without further escaping.
    ''' </summary>
    Public Function prepareParametersForXML(ByVal str As String) As String

        'Encode the parameters - to fix PTR #2076
        str = System.Web.HttpUtility.UrlEncode(str)
        prepareParametersForXML = str

    End Function

    ''' <summary>
    ''' Assembles a SCORM 2004 manifest. It has the same overall shape as fillManifestTemplate, but
    ''' uses the 2004 header, an edition-specific schemaversion, a hierarchical TOC1 organization
    ''' and camel-case adlcp names.
    ''' </summary>
    Public Function fillManifestTemplate2004(ByRef strEd As String) As String

        ' Purpose   : Fills manifest template with active variables
        Dim intSCOIndex As Integer
        Dim strParameters As String
        Dim strScormType As String
        Dim strWork As String
        Dim strTitle As String
        Dim objSCOEnumerator As System.Collections.IEnumerator
        Dim objSCO As SCO

        ' For debug purposes only.
        writeDebugLog("Entering fillManifestTemplate2004")
        intSCOIndex = 0
        strParameters = ""
        strTitle = ""

        lblZipProgress.Text = g_global_create_mst

        ' replace canned header with course specific info
        strWork = getHeader2004()
        strWork = strWork & "  <metadata>" & g_sWrap
        strWork = strWork & "      <schema>ADL SCORM</schema>" & g_sWrap

        ' "4", "3" and "1" each map to their schemaversion text; any other strEd writes no
        ' schemaversion element at all.
        Select Case strEd
            Case "4"
                strWork = strWork & "      <schemaversion>2004 4th Edition</schemaversion>" & g_sWrap
            Case "3"
                strWork = strWork & "      <schemaversion>2004 3rd Edition</schemaversion>" & g_sWrap
            Case "1"
                strWork = strWork & "      <schemaversion>CAM 1.3</schemaversion>" & g_sWrap
        End Select

        strWork = strWork & "      <adlcp:location>courseMetadata.xml</adlcp:location>" & g_sWrap
        strWork = strWork & "   </metadata>" & g_sWrap

        ' Unlike the 1.2 builder there is no resource-package branch here, so the organizations
        ' element and at least one item are always written.
        strWork = strWork & "   <organizations default = " & g_sQuoteMark & _
                  "TOC1" & g_sQuoteMark & ">" & g_sWrap
        strWork = strWork & "      <organization identifier = " & g_sQuoteMark & _
              "TOC1" & g_sQuoteMark & " structure=" & g_sQuoteMark & "hierarchical" & _
              g_sQuoteMark & " adlseq:objectivesGlobalToSystem=" & g_sQuoteMark & _
              "false" & g_sQuoteMark & ">" & g_sWrap
        strWork = strWork & "         <title>" & prepareTitlesForXML(g_sCourseTitle) & _
                  "</title>" & g_sWrap

        If (RadioButton2.Checked = True) Then

            'enumerate the different sco's from collection
            objSCOEnumerator = g_objSCOCollection.GetEnumerator()
            Do While objSCOEnumerator.MoveNext()

                objSCO = objSCOEnumerator.Current
                ' Parameter handling matches the 1.2 builder: text containing "?" is encoded
                ' whole, and other text gets a literal "?" in front of its encoded form.
                If objSCO.Parameters <> "" Then

                    'In case parameters are passed as script1.php?parameter1=parameter1Value
                    If objSCO.Parameters.IndexOf("?") <> -1 Then
                        strParameters = "parameters=" & g_sQuoteMark & prepareParametersForXML(objSCO.Parameters) & g_sQuoteMark
                    Else
                        strParameters = "parameters=" & g_sQuoteMark & "?" & prepareParametersForXML(objSCO.Parameters) & g_sQuoteMark
                    End If

                Else
                    strParameters = ""
                End If
                strWork = strWork & "         <item identifier =" & g_sQuoteMark & _
                          "ident_" & objSCO.ActivityId & g_sQuoteMark & _
                          " identifierref =" & g_sQuoteMark & "ref_" & _
                          objSCO.ActivityId & g_sQuoteMark & " isvisible = " & g_sQuoteMark & _
                          "true" & g_sQuoteMark & " " & strParameters & ">" & g_sWrap

                If objSCO.Title = "" Then
                    strTitle = "TITLE MISSING"
                Else
                    strTitle = objSCO.Title
                End If
                strWork = strWork & "              <title>" & prepareTitlesForXML(strTitle) & _
                          "</title>" & g_sWrap
                ' The 2004 builder uses the camel-case names dataFromLMS and timeLimitAction. It
                ' expresses a passing score as a sequencing block instead of masteryscore.
                If objSCO.DataFromLMS <> "" Then
                    strWork = strWork & "              <adlcp:dataFromLMS>" & objSCO.DataFromLMS & _
                    "</adlcp:dataFromLMS>" & g_sWrap
                End If
                If objSCO.TimeLimitAction <> "" Then
                    strWork = strWork & "              <adlcp:timeLimitAction>" & objSCO.TimeLimitAction & _
                              "</adlcp:timeLimitAction>" & g_sWrap
                End If
                ' The score is divided as a whole-number percentage, so "80" becomes 0.8 as the
                ' minimum normalized measure. A non-integer score such as "75.5" makes
                ' Convert.ToInt32 throw a FormatException, which ends the build.
                If objSCO.PassingScore <> "" Then
                    strWork = strWork & "              <imsss:sequencing>" & g_sWrap
                    strWork = strWork & "                 <imsss:objectives>" & g_sWrap
                    ' The objective ID uses intSCOIndex, which counts every SCO and not just those
                    ' with a score. With scores only on the first and third SCOs, the IDs are
                    ' SCO_0 and SCO_2.
                    strWork = strWork & "                     " & "<imsss:primaryObjective objectiveID=" & _
                              g_sQuoteMark & "SCO_" & intSCOIndex & g_sQuoteMark & _
                              " satisfiedByMeasure=" & g_sQuoteMark & "true" & _
                              g_sQuoteMark & ">" & g_sWrap
                    strWork = strWork & "                         " & "<imsss:minNormalizedMeasure>" & (Convert.ToInt32(objSCO.PassingScore) / 100) & _
                              "</imsss:minNormalizedMeasure>" & g_sWrap
                    strWork = strWork & "                     </imsss:primaryObjective>" & g_sWrap
                    strWork = strWork & "                 </imsss:objectives>" & g_sWrap
                    strWork = strWork & "              </imsss:sequencing>" & g_sWrap
                End If
                strWork = strWork & "         </item>" & g_sWrap

                intSCOIndex = intSCOIndex + 1
            Loop
        Else

            ' The single item here carries no isvisible attribute, unlike the single item of the
            ' 1.2 builder.
            strWork = strWork & "         <item identifier =" & g_sQuoteMark & "ident001" & _
            g_sQuoteMark & " identifierref =" & g_sQuoteMark & "ref001" & g_sQuoteMark & ">" & g_sWrap
            strWork = strWork & "              <title>" & prepareTitlesForXML(g_sCourseTitle) & _
                      "</title>" & g_sWrap
            strWork = strWork & "         </item>" & g_sWrap
        End If

        strWork = strWork & "      </organization>" & g_sWrap
        strWork = strWork & "   </organizations>" & g_sWrap

        strWork = strWork & "   <resources>" & g_sWrap

        If (cboScoType.Text = "") Then
            strScormType = "sco"
        Else
            strScormType = cboScoType.Text
        End If

        System.Windows.Forms.Application.DoEvents()

        If (RadioButton2.Checked = True) Then
            objSCOEnumerator = g_objSCOCollection.GetEnumerator()
            Do While objSCOEnumerator.MoveNext()

                objSCO = objSCOEnumerator.Current
                ' The same "ref_" plus ActivityId identifiers as the item loop link each item to
                ' its resource; the attribute name is the camel-case adlcp:scormType used for
                ' 2004.
                strWork = strWork & "      <resource identifier =" & g_sQuoteMark & _
                          "ref_" & objSCO.ActivityId & g_sQuoteMark & " type = " & _
                          g_sQuoteMark & "webcontent" & g_sQuoteMark & _
                          " adlcp:scormType =" & g_sQuoteMark & strScormType & _
                          g_sQuoteMark & " href=" & g_sQuoteMark & _
                          URLEncode(objSCO.Href) & g_sQuoteMark & ">" & g_sWrap

                strWork = strWork & "         <file href = " & g_sQuoteMark & _
                          URLEncode(objSCO.Href) & g_sQuoteMark & "/>" & g_sWrap

                strWork = strWork & "      </resource>" & g_sWrap
            Loop

        Else

            ' The single resource points at the course index. The text returned by
            ' addMultipleResources for the course directory fills it before the close tag.
            strWork = strWork & "      <resource identifier =" & g_sQuoteMark & _
                      "ref001" & g_sQuoteMark & " adlcp:scormType=" & g_sQuoteMark & _
                      strScormType & g_sQuoteMark & " type = " & g_sQuoteMark & _
                      "webcontent" & g_sQuoteMark & " href=" & g_sQuoteMark & _
                      URLEncode(g_sCourseIndex) & g_sQuoteMark & ">" & g_sWrap

            strWork = strWork & addMultipleResources(Me.txtCourseDir.Text)

            strWork = strWork & "      </resource>" & g_sWrap
        End If

        strWork = strWork & "   </resources>" & g_sWrap
        strWork = strWork & "</manifest>" & g_sWrap

        fillManifestTemplate2004 = strWork

    End Function

    '***************************************************************
    '
    ' Purpose: This procedure creates a log file for debugging purposes
    ' Required parameter is the text that is to be output to the log.
    '***************************************************************
    Public Sub writeDebugLog(ByRef txt As String)

        ' Any runtime error inside the logger, including one from appendToFile, jumps to the label
        ' at the end and is swallowed, so logging never raises to the caller.
        On Error GoTo writeDebugLog_error
        If g_blnDebugMode Then
            ' In debug mode txt is rewritten with a time-of-day prefix and two line breaks.
            ' Because it is ByRef, a caller's variable is changed too, and the console then gets
            ' the decorated text. Outside debug mode the raw text is written to the console with
            ' no newline.
            txt = TimeOfDay & ":" & txt & vbCrLf & vbCrLf
            Call appendToFile(My.Application.Info.DirectoryPath & "\debug_log.txt", txt)
        End If
        Console.Write(txt)

writeDebugLog_error:
    End Sub

    ''' <summary>
    ''' Opens an address or a document with the program the system has for it. On Unix that is
    ''' xdg-open, which Mono's shell-execute does not reach by itself.
    ''' </summary>
    Private Sub openDocument(ByVal strTarget As String)
        ' On Unix the target is handed to xdg-open as one double-quoted argument, so paths with
        ' spaces stay whole. Other platforms pass the target straight to Process.Start.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start("xdg-open", """" & strTarget & """")
        Else
            Process.Start(strTarget)
        End If
    End Sub

    '* Title: Stack routines                                         *
    Public Sub spush(ByRef ArrayName() As String, ByRef Element As String)

        'Purpose: Push an element onto the stack.
        '         If the array doesn't exist yet, then DIM it.

        Dim nlen As Integer

        'If the array exists then increment its length by one
        If IsArray(ArrayName) Then
            'get upper bound of array and add one to it
            nlen = UBound(ArrayName) + 1
            ReDim Preserve ArrayName(nlen)
            'else initialize the array to start with nlen=0
        Else
            nlen = 0
            ReDim ArrayName(nlen)
        End If

        'Add the element at the end of the array
        ArrayName(nlen) = Element
    End Sub

End Class
