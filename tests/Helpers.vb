Imports System.Net
Imports System.Reflection

''' <summary>
''' The wizard as the program creates it (its default instance), modal dialogs answered by the
''' test itself, and course folders made for a test.
''' </summary>
Friend Module Helpers

    ''' <summary>
    ''' The update check goes to this loopback port, where nothing listens unless a test starts a
    ''' responder of its own.
    ''' </summary>
    Friend Const ProxyPort As Integer = 18765

    Friend ReadOnly ProgramDir As String = Path.GetDirectoryName(GetType(SSP.SCO).Assembly.Location)

    Friend Function NewWizard() As SSP.frmWizardInterface
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & ProxyPort)
        SSP.My.MyProject.Forms.frmWizardInterface = Nothing
        Dim wizard As SSP.frmWizardInterface = SSP.My.MyProject.Forms.frmWizardInterface
        wizard.Show()
        Return wizard
    End Function

    ''' <summary>
    ''' Runs action and closes each modal dialog that it opens with the result that respond gives
    ''' (OK when there is no respond); returns each dialog's caption and text as "caption|text".
    ''' </summary>
    Friend Function WithDialogs(ByVal action As Action, Optional ByVal respond As Func(Of Form, DialogResult) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 20}
        AddHandler timer.Tick, Sub()
                                   For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal And f.Visible And Not answered.Contains(f)).ToList()
                                       answered.Add(dialog)
                                       seen.Add(dialog.Text & "|" & DialogText(dialog))
                                       dialog.DialogResult = If(respond Is Nothing, DialogResult.OK, respond(dialog))
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return seen
    End Function

    ''' <summary>
    ''' A message box's text; for any other dialog, the text of its first text box.
    ''' </summary>
    Friend Function DialogText(ByVal dialog As Form) As String
        Dim field As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If field IsNot Nothing Then Return CStr(field.GetValue(dialog))
        Dim box As TextBox = dialog.Controls.OfType(Of TextBox)().FirstOrDefault()
        Return If(box Is Nothing, "", box.Text)
    End Function

    ''' <summary>
    ''' Answers an input box with the given text, and any other dialog with OK.
    ''' </summary>
    Friend Function Typing(ByVal text As String) As Func(Of Form, DialogResult)
        Return Function(dialog)
                   For Each box As TextBox In dialog.Controls.OfType(Of TextBox)()
                       box.Text = text
                   Next
                   Return DialogResult.OK
               End Function
    End Function

    ''' <summary>
    ''' A new course folder holding the given files (relative paths, "/"-separated).
    ''' </summary>
    Friend Function NewCourse(ParamArray files As String()) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "ssp-course-" & Guid.NewGuid().ToString("N"))
        For Each file As String In files
            Dim target As String = Path.Combine(folder, file)
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            IO.File.WriteAllText(target, "<html><body>" & file & "</body></html>")
        Next
        Return folder
    End Function

    ''' <summary>
    ''' A new project, made on the wizard's second tab with "Create a New SSP Project"; returns
    ''' its name.
    ''' </summary>
    Friend Function NewProject(ByVal wizard As SSP.frmWizardInterface) As String
        Dim name As String = "test-" & Guid.NewGuid().ToString("N")
        If wizard.tabMainDialog.SelectedIndex = 0 Then wizard.cmdNext.PerformClick()
        WithDialogs(Sub() Invoke(wizard, "lnkCreateNewSSPProject_LinkClicked"), Typing(name))
        Return name
    End Function

    ''' <summary>
    ''' Makes a multi-SCO package of the given pages, added as Browse adds them.
    ''' </summary>
    Friend Sub AddPages(ByVal wizard As SSP.frmWizardInterface, ParamArray hrefs As String())
        wizard.RadioButton2.Checked = True
        For Each href As String In hrefs
            wizard.txtCourseIndex.Text = href
            wizard.addCrsToList()
        Next
    End Sub

    ''' <summary>
    ''' Runs action with a recorder named xdg-open first on PATH; returns what it was asked to
    ''' open, once count targets have arrived or five seconds have passed.
    ''' </summary>
    Friend Function Opened(ByVal count As Integer, ByVal action As Action) As String()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "ssp-open-" & Guid.NewGuid().ToString("N"))
        Dim log As String = Path.Combine(folder, "opened.log")
        Directory.CreateDirectory(folder)
        IO.File.WriteAllText(Path.Combine(folder, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$@"" >> " & log & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(folder, "xdg-open")).WaitForExit()
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", folder & ":" & oldPath)
        Try
            action()
        Finally
            Environment.SetEnvironmentVariable("PATH", oldPath)
        End Try
        Dim waited As Stopwatch = Stopwatch.StartNew()
        Do While If(IO.File.Exists(log), IO.File.ReadAllLines(log).Length, 0) < count And waited.ElapsedMilliseconds < 5000
            Threading.Thread.Sleep(50)
        Loop
        Return If(IO.File.Exists(log), IO.File.ReadAllLines(log), New String() {})
    End Function

    Friend Function ProjectDir(ByVal name As String) As String
        Return Path.Combine(ProgramDir, "data", name)
    End Function

    Friend Sub Invoke(ByVal target As Object, ByVal handler As String)
        target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, New Object() {target, Nothing})
    End Sub

End Module
