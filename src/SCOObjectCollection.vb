Imports System.IO

''' <summary>
''' The pages (SCOs) of a multi-SCO package. Each page is saved as its own XML file, named after
''' its activity id, under data\&lt;project&gt;\sco beside the program. Enumeration follows
''' CurrentIndex, so the manifest lists the pages in the order of the wizard's list.
''' </summary>
Public Class SCOObjectCollection
    Implements IEnumerable(Of SCO)

    ''' <summary>
    ''' Pages stay in the order they were added; ordering by CurrentIndex happens only in
    ''' GetEnumerator, so index values need not be contiguous.
    ''' </summary>
    Private mSCOs As New List(Of SCO)

    ''' <summary>
    ''' Fill only adds to memory and writes no file. It does not check for an existing ActivityId,
    ''' so adding an id twice keeps both entries, and findSCO then returns the first.
    ''' </summary>
    Public Sub Fill(ByVal activityId As String, ByVal title As String, ByVal href As String, ByVal dataFromLMS As String, ByVal parameters As String, ByVal passingScore As String, ByVal timeLimitAction As String, ByVal index As Integer)
        Dim objSCO As New SCO
        objSCO.ActivityId = activityId
        objSCO.Title = title
        objSCO.Href = href
        objSCO.DataFromLMS = dataFromLMS
        objSCO.Parameters = parameters
        objSCO.PassingScore = passingScore
        objSCO.TimeLimitAction = timeLimitAction
        objSCO.CurrentIndex = index
        mSCOs.Add(objSCO)
    End Sub

    ''' <summary>
    ''' With an empty href only the index changes (the reorder calls); otherwise every value is
    ''' replaced. Either way the page is saved to the project.
    ''' </summary>
    Public Sub Update(ByVal activityId As String, ByVal href As String, ByVal projectName As String, ByVal dataFromLMS As String, ByVal title As String, ByVal parameters As String, ByVal passingScore As String, ByVal timeLimitAction As String, ByVal index As Integer)
        Dim objSCO As SCO = findSCO(activityId)
        If objSCO Is Nothing Then Exit Sub

        If href <> "" Then
            objSCO.Href = href
            objSCO.Title = title
            objSCO.DataFromLMS = dataFromLMS
            objSCO.Parameters = parameters
            objSCO.PassingScore = passingScore
            objSCO.TimeLimitAction = timeLimitAction
        End If
        objSCO.CurrentIndex = index
        ' saveSCO returns at once for an empty project name, so the change then stays in memory
        ' only.
        saveSCO(objSCO, projectName)
    End Sub

    Public Sub Remove(ByVal activityId As String, ByVal projectName As String)
        Dim objSCO As SCO = findSCO(activityId)
        If objSCO Is Nothing Then Exit Sub

        ' The page leaves the list before any file check, so an empty project name still removes
        ' it from memory.
        mSCOs.Remove(objSCO)
        If projectName <> "" And File.Exists(scoFilePath(projectName, activityId)) Then
            File.Delete(scoFilePath(projectName, activityId))
        End If
    End Sub

    ''' <summary>
    ''' Returns "" for an unknown id or field name.
    ''' </summary>
    Public Function LookUpByActivityId(ByVal activityId As String, ByVal field As String) As String
        Dim objSCO As SCO = findSCO(activityId)
        If objSCO Is Nothing Then Return ""

        ' ToLower makes the field name match regardless of case, so "PassingScore" and
        ' "passingscore" both return PassingScore.
        Select Case field.ToLower()
            Case "href"
                Return objSCO.Href
            Case "title"
                Return objSCO.Title
            Case "datafromlms"
                Return objSCO.DataFromLMS
            Case "parameters"
                Return objSCO.Parameters
            Case "passingscore"
                Return objSCO.PassingScore
            Case "timelimitaction"
                Return objSCO.TimeLimitAction
        End Select
        Return ""
    End Function

    Public Sub Clear()
        mSCOs.Clear()
    End Sub

    Public Function GetEnumerator() As IEnumerator(Of SCO) Implements IEnumerable(Of SCO).GetEnumerator
        ' OrderBy is a stable sort: pages added with indexes 2, 0, 1 come out as 0, 1, 2, and
        ' pages sharing an index keep their insertion order.
        Return mSCOs.OrderBy(Function(objSCO) objSCO.CurrentIndex).GetEnumerator()
    End Function

    Private Function GetObjectEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        ' Both interfaces give the same CurrentIndex order.
        Return GetEnumerator()
    End Function

    ''' <summary>
    ''' Writes every page to the project; without a project name nothing is written.
    ''' </summary>
    Public Sub exportSCOData(ByVal projectName As String)
        If projectName = "" Then Exit Sub

        ' Files are written in list order, which does not matter because each page goes to its own
        ' file.
        For Each objSCO As SCO In mSCOs
            saveSCO(objSCO, projectName)
        Next
    End Sub

    ''' <summary>
    ''' Reads the project's saved pages into the collection, or returns "not_found" when the
    ''' project has none.
    ''' </summary>
    Public Function importSCOData(ByVal projectName As String) As String
        Dim strSCODir As String = scoDirPath(projectName)
        If projectName = "" OrElse Not Directory.Exists(strSCODir) OrElse Directory.GetFiles(strSCODir, "*.xml").Length = 0 Then
            Return "not_found"
        End If

        ' Pages are appended to what is already in the list, so importing without Clear first adds
        ' loaded pages a second time.
        For Each strFile As String In Directory.GetFiles(strSCODir, "*.xml")
            Dim xmlDoc As New Xml.XmlDocument
            ' With no resolver, Load does not fetch external DTDs or entities named in the file.
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(strFile)
            Dim xRoot As Xml.XmlElement = xmlDoc.DocumentElement
            ' Item returns Nothing for a missing element, so its InnerText throws. Integer.Parse
            ' throws on a non-integer currentindex. Either failure stops the import, and files
            ' read earlier stay in the list.
            Fill(xRoot.Item("activityid").InnerText, xRoot.Item("title").InnerText, xRoot.Item("href").InnerText, _
                 xRoot.Item("datafromlms").InnerText, xRoot.Item("parameters").InnerText, xRoot.Item("passingscore").InnerText, _
                 xRoot.Item("timelimitaction").InnerText, Integer.Parse(xRoot.Item("currentindex").InnerText))
        Next
        ' An empty string means the pages were read.
        Return ""
    End Function

    Private Function findSCO(ByVal activityId As String) As SCO
        ' Find returns the first page with that id, or Nothing, which each caller treats as
        ' nothing to do.
        Return mSCOs.Find(Function(objSCO) objSCO.ActivityId = activityId)
    End Function

    Private Function scoDirPath(ByVal projectName As String) As String
        Return My.Application.Info.DirectoryPath & "\data\" & projectName & "\sco"
    End Function

    Private Function scoFilePath(ByVal projectName As String, ByVal activityId As String) As String
        ' The activity id is the file name, so it must be usable as one.
        Return scoDirPath(projectName) & "\" & activityId & ".xml"
    End Function

    Private Sub saveSCO(ByVal objSCO As SCO, ByVal projectName As String)
        If projectName = "" Then Exit Sub

        ' CreateDirectory creates any missing parent folders and does nothing when the folder
        ' exists.
        Directory.CreateDirectory(scoDirPath(projectName))
        Dim settings As New Xml.XmlWriterSettings
        settings.Indent = True
        ' XmlWriter.Create replaces any earlier file for this id, and Using closes the file. Each
        ' element name here must match a name importSCOData reads back.
        Using writer As Xml.XmlWriter = Xml.XmlWriter.Create(scoFilePath(projectName, objSCO.ActivityId), settings)
            writer.WriteStartElement("sco")
            writer.WriteElementString("activityid", objSCO.ActivityId)
            writer.WriteElementString("href", objSCO.Href)
            writer.WriteElementString("title", objSCO.Title)
            writer.WriteElementString("datafromlms", objSCO.DataFromLMS)
            writer.WriteElementString("parameters", objSCO.Parameters)
            writer.WriteElementString("passingscore", objSCO.PassingScore)
            writer.WriteElementString("timelimitaction", objSCO.TimeLimitAction)
            ' Integer.ToString gives digits that Integer.Parse reads back on import.
            writer.WriteElementString("currentindex", objSCO.CurrentIndex.ToString())
            writer.WriteEndElement()
        End Using
    End Sub

End Class
