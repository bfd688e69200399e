Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Start, welcome links, update check, debug log, lightbox and error messages.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartShowsTheWizardOnItsFirstTabWithCaptionsAndVersion()
        ' Every web request the program makes goes through a proxy on the loopback port.
        ' StartUpdateServer listens on that same port, so the update check reaches the test's
        ' listener. When no listener is started, the request has nowhere to go.
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & ProxyPort)
        ' Setting a My.Forms default instance to Nothing drops the current wizard, so the next
        ' read builds a new one. The assertions therefore see the wizard that this start created.
        SSP.My.MyProject.Forms.frmWizardInterface = Nothing
        ' Showing the start form runs the start-up, and DoEvents pumps the pending messages so
        ' that its load and show handlers finish before anything is checked.
        SSP.My.MyProject.Forms.frmPurchase.Show()
        Application.DoEvents()

        Dim wizard As SSP.frmWizardInterface = SSP.My.MyProject.Forms.frmWizardInterface
        Assert.True(wizard.Visible)
        Assert.False(SSP.My.MyProject.Forms.frmSplash.Visible)
        Assert.False(SSP.My.MyProject.Forms.frmPurchase.Visible)
        Assert.Equal(0, wizard.tabMainDialog.SelectedIndex)
        ' Each of the four navigation buttons must have a real caption, neither the placeholder
        ' "N/A" nor empty.
        For Each button As Button In {wizard.cmdNext, wizard.cmdBack, wizard.cmdCancel, wizard.cmdFinish}
            Assert.NotEqual("N/A", button.Text)
            Assert.NotEqual("", button.Text)
        Next
        ' The version label must include the full assembly version of the program's own assembly.
        Assert.Contains(GetType(SSP.SCO).Assembly.GetName().Version.ToString(), wizard.lblVersion.Text)

        ' Closing the wizard closes the start form and the splash, which ends the program.
        Dim start As Form = SSP.My.MyProject.Forms.frmPurchase
        Dim splash As Form = SSP.My.MyProject.Forms.frmSplash
        wizard.Close()
        ' Both forms are read before the wizard closes and must both be disposed afterwards. And
        ' evaluates both sides, so each one is checked.
        Assert.True(start.IsDisposed And splash.IsDisposed)
    End Sub

    <Fact>
    Public Sub WelcomeLinksOpenTheirAddresses()
        Dim wizard As SSP.frmWizardInterface = NewWizard()
        ' Four handlers are invoked, and each address they open is collected into targets.
        Dim targets As String() = Opened(4, Sub()
                                             For Each handler As String In {"LinkLabel6_LinkClicked", "LinkLabel7_LinkClicked", "lblUpdateLink_LinkClicked", "PictureBox1_Click"}
                                                 Invoke(wizard, handler)
                                             Next
                                         End Sub)

        Dim addresses As String() = {"http://www.vendor.example", "http://www.vendor.example/ssp_help.php", "http://www.vendor.example/ssp_news.php"}
        ' Targets are sorted before comparing, so handler order does not matter. The bare home
        ' address sorts ahead of the longer addresses it prefixes. It appears twice because two
        ' handlers open it.
        Assert.Equal({addresses(0), addresses(0), addresses(1), addresses(2)}, targets.OrderBy(Function(line) line))
        ' Opening the links must leave the wizard on screen.
        Assert.True(wizard.Visible)
    End Sub

    ''' <summary>
    ''' Each question is answered Yes; only a newer version then opens its download address.
    ''' </summary>
    <Theory>
    <InlineData("9.9.9.9", "New Version Available|There is a new version of the Simple SCORM Packager: Version 9.9.9.9" & vbCr & "Would you like to download this new version?")>
    <InlineData("current", Nothing)>
    <InlineData("Error: unknown product ssp", "|Error: unknown product ssp")>
    <InlineData(Nothing, Nothing)>
    Public Sub UpdateCheckAtStartAsksOnlyForAnotherVersion(ByVal reply As String, ByVal expected As String)
        ' A Nothing reply starts no server, so the check gets no answer at all. The reply
        ' "current" is turned into the running assembly version, so the server reports the same
        ' version the program has.
        Dim listener As TcpListener = Nothing
        If reply IsNot Nothing Then
            listener = StartUpdateServer(If(reply = "current", GetType(SSP.SCO).Assembly.GetName().Version.ToString(), reply))
        End If
        Dim wizard As SSP.frmWizardInterface = Nothing
        Dim newer As Boolean = reply = "9.9.9.9"
        Try
            Dim dialogs As List(Of String) = Nothing
            ' The wizard is built while every dialog is answered Yes, which captures the dialogs
            ' shown during the start-up update check. Each entry has the form caption|message, as
            ' the InlineData shows.
            Dim targets As String() = Opened(If(newer, 1, 0), Sub() dialogs = WithDialogs(Sub() wizard = NewWizard(), Function(dialog) DialogResult.Yes))
            ' A Nothing expectation means no dialog at all. The server error text is shown with an
            ' empty caption.
            Assert.Equal(If(expected Is Nothing, New String() {}, {expected}), dialogs)
            Assert.Equal(If(newer, {"http://updates.example/download.php?prog=ssp-9.9.9.9"}, New String() {}), targets)
        Finally
            ' The listener is stopped in Finally so the port is freed even when an assertion
            ' fails.
            If listener IsNot Nothing Then listener.Stop()
        End Try
        ' Whatever the reply, the wizard must still be showing its first tab.
        Assert.True(wizard.Visible)
        Assert.Equal(0, wizard.tabMainDialog.SelectedIndex)
    End Sub

    <Fact>
    Public Sub DebugLogIsWrittenBesideTheProgram()
        Dim wizard As SSP.frmWizardInterface = NewWizard()
        ' A fresh GUID makes the marker unique, so text left in the log by an earlier run cannot
        ' satisfy the check.
        Dim marker As String = "marker " & Guid.NewGuid().ToString()
        wizard.writeDebugLog(marker)
        Assert.Contains(marker, IO.File.ReadAllText(Path.Combine(ProgramDir, "debug_log.txt")))
    End Sub

    <Fact>
    Public Sub LightboxIsARoundedGradientBox()
        Dim wizard As SSP.frmWizardInterface = NewWizard()
        Dim box As SSP.lightbox = wizard.lightbox
        ' The bitmap matches the control's size, so DrawToBitmap renders the whole lightbox at
        ' pixel scale.
        Dim picture As New Bitmap(box.Width, box.Height)
        box.DrawToBitmap(picture, New Rectangle(0, 0, box.Width, box.Height))

        ' Outside the rounded corner the wizard's white shows; inside, green from LimeGreen at the
        ' top to ForestGreen at the bottom, outlined in black.
        Assert.Equal(Color.White.ToArgb(), picture.GetPixel(1, 1).ToArgb())
        ' Sampling the middle column keeps clear of the rounded corners. Row 3 and the row at
        ' Height-5 sit just inside the outline.
        Dim top As Color = picture.GetPixel(box.Width \ 2, 3)
        Dim bottom As Color = picture.GetPixel(box.Width \ 2, box.Height - 5)
        ' LimeGreen has green 205 and ForestGreen has green 139. The ranges allow for the gradient
        ' having moved a little at the sampled rows.
        Assert.InRange(CInt(top.G), 180, 205)
        Assert.InRange(CInt(bottom.G), 139, 160)
        ' Both ends of the gradient have low red (50 and 34), so anything under 60 rules out the
        ' white background.
        Assert.True(top.R < 60 And bottom.R < 60)
        ' Row 0 in the middle is the black outline, so its green stays low.
        Assert.True(picture.GetPixel(box.Width \ 2, 0).G < 100)
    End Sub

    <Fact>
    Public Sub ErrorMessageNamesTheErrorAndTheCaller()
        ' Declared As Object and passed in, because handleError rewrites this argument, as shown
        ' below where it becomes "in exportSCOList".
        Dim name As Object = "exportSCOList"
        Dim dialogs As List(Of String) = Nothing
        Try
            ' Raising error 53 sets Err.Number. Inside the Catch, Err still holds it for
            ' handleError to read.
            Err.Raise(53)
        Catch
            dialogs = WithDialogs(Sub() SSP.mChkError.handleError(name))
        End Try
        ' The caption joins "Error" and the number, and the message is the error text followed by
        ' the rewritten caller name.
        Assert.Equal({"Error53|File Not found in exportSCOList"}, dialogs)
        Assert.Equal("in exportSCOList", name)

        ' Once Err is cleared, the number is 0 and handleError shows no dialog.
        Err.Clear()
        Assert.Empty(WithDialogs(Sub() SSP.mChkError.handleError(name)))
    End Sub

    ''' <summary>
    ''' Answers one update check on the proxy port with the given text.
    ''' </summary>
    Private Function StartUpdateServer(ByVal reply As String) As TcpListener
        ' Listening on loopback at the proxy port means the proxied update request arrives here.
        Dim listener As New TcpListener(IPAddress.Loopback, ProxyPort)
        listener.Start()
        ' Accepting runs on a background task so the test thread can go on building the wizard.
        ' Only one client is accepted.
        Threading.Tasks.Task.Run(Sub()
                                     Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                                         Dim reader As New StreamReader(stream)
                                         Dim length As Integer = 0
                                         ' The request line is read first, then header lines until
                                         ' the blank line that ends the headers.
                                         Dim line As String = reader.ReadLine()
                                         Do While line <> ""
                                             line = reader.ReadLine()
                                             ' Position 15 is just past "Content-Length:", which
                                             ' is 15 characters long.
                                             If line.StartsWith("Content-Length:") Then length = Integer.Parse(line.Substring(15).Trim())
                                         Loop
                                         ' The request body is read and discarded before
                                         ' answering. With no Content-Length header, length stays
                                         ' 0, New Char(-1) gives an empty array, and nothing is
                                         ' read.
                                         reader.ReadBlock(New Char(length - 1) {}, 0, length)
                                         ' reply.Length equals the byte count because ASCII writes
                                         ' one byte per character. Connection: close ends the
                                         ' exchange after this single answer.
                                         Dim answer As Byte() = Text.Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Content-Length: " & reply.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf & reply)
                                         stream.Write(answer, 0, answer.Length)
                                     End Using
                                 End Sub)
        Return listener
    End Function

End Class
