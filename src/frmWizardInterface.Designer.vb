Partial Class frmWizardInterface
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWizardInterface))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.picUp = New System.Windows.Forms.PictureBox()
        Me.picDown = New System.Windows.Forms.PictureBox()
        Me.picDelete = New System.Windows.Forms.PictureBox()
        Me.dlgCommonOpen = New System.Windows.Forms.OpenFileDialog()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.cmdFinish = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdBack = New System.Windows.Forms.Button()
        Me.tabMainDialog = New System.Windows.Forms.TabControl()
        Me._tabMainDialog_TabPage0 = New System.Windows.Forms.TabPage()
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel()
        Me.lblUpdateLink = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.welcomeImage = New System.Windows.Forms.PictureBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.lblProjectName = New System.Windows.Forms.Label()
        Me.picCheckMark = New System.Windows.Forms.PictureBox()
        Me.grp002 = New System.Windows.Forms.GroupBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.lnkImportManifest = New System.Windows.Forms.LinkLabel()
        Me.grp003 = New System.Windows.Forms.GroupBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.lnkImportSSPProject = New System.Windows.Forms.LinkLabel()
        Me.grp004 = New System.Windows.Forms.GroupBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.lnkImportAICC = New System.Windows.Forms.LinkLabel()
        Me.grp001 = New System.Windows.Forms.GroupBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.lnkCreateNewSSPProject = New System.Windows.Forms.LinkLabel()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me._tabMainDialog_TabPage1 = New System.Windows.Forms.TabPage()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.optScorm2004_4th = New System.Windows.Forms.RadioButton()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblHeaderBackgroundTab2 = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.lblDirectionTextTab1 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.optScorm2004 = New System.Windows.Forms.RadioButton()
        Me.optScorm12 = New System.Windows.Forms.RadioButton()
        Me.optScorm2004_3rd = New System.Windows.Forms.RadioButton()
        Me._tabMainDialog_TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.frmAdvOpt = New System.Windows.Forms.GroupBox()
        Me.cboPackageType = New System.Windows.Forms.ComboBox()
        Me.cboScoType = New System.Windows.Forms.ComboBox()
        Me.txtManifestIdent = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Line2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblDirectionTextTab2 = New System.Windows.Forms.Label()
        Me.Line3 = New System.Windows.Forms.Label()
        Me.lblCourseTitle = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblKeywords = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me._Label21_0 = New System.Windows.Forms.Label()
        Me._Label21_1 = New System.Windows.Forms.Label()
        Me._Label21_2 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtCourseTitle = New System.Windows.Forms.TextBox()
        Me.txtCourseDescription = New System.Windows.Forms.TextBox()
        Me.txtCourseKeywords = New System.Windows.Forms.TextBox()
        Me.cmdAdvancedOptions = New System.Windows.Forms.Button()
        Me._tabMainDialog_TabPage3 = New System.Windows.Forms.TabPage()
        Me.cmdBrowseIndex = New System.Windows.Forms.Button()
        Me.grpMultiScoFiles = New System.Windows.Forms.GroupBox()
        Me.lstMultiSco_href = New System.Windows.Forms.ListBox()
        Me.lstMultiSco = New System.Windows.Forms.ListBox()
        Me.txtCourseIndex = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.txtCourseDir = New System.Windows.Forms.TextBox()
        Me.cmdBrowseRoot = New System.Windows.Forms.Button()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.lblDirectionTextTab3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Line4 = New System.Windows.Forms.Label()
        Me.lblHeaderBackgroundTab3 = New System.Windows.Forms.Label()
        Me._tabMainDialog_TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.lstSCOSettings_href = New System.Windows.Forms.ListBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.lstSCOSettings = New System.Windows.Forms.ListBox()
        Me.lblSCOHref = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.btnAdvancedSCOOptions = New System.Windows.Forms.Button()
        Me.advSCOOpt = New System.Windows.Forms.GroupBox()
        Me.cboTimeLimitAction = New System.Windows.Forms.ComboBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txtPassingScore = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtDataFromLMS = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtParameters = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me._tabMainDialog_TabPage7 = New System.Windows.Forms.TabPage()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnJumpToTabModify = New System.Windows.Forms.Button()
        Me.btnJumpToTabAdd = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblLaunchManifest = New System.Windows.Forms.LinkLabel()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me._tabMainDialog_TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.cbDisplayPackagedContents = New System.Windows.Forms.CheckBox()
        Me.Check2 = New System.Windows.Forms.CheckBox()
        Me.chkSaveAsZip = New System.Windows.Forms.CheckBox()
        Me.txtZipPackageName = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Line5 = New System.Windows.Forms.Label()
        Me._tabMainDialog_TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.progBar = New System.Windows.Forms.ProgressBar()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.lblScormVersion = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.lblScormType = New System.Windows.Forms.Label()
        Me.lblManifestIdent = New System.Windows.Forms.Label()
        Me.Line6 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblFinishInstructions = New System.Windows.Forms.Label()
        Me.lblZipProgress = New System.Windows.Forms.Label()
        Me.lblZipPackageSaveLocation = New System.Windows.Forms.Label()
        Me.lblPackageType = New System.Windows.Forms.Label()
        Me.lblCTitle = New System.Windows.Forms.Label()
        Me.lblCDes = New System.Windows.Forms.Label()
        Me.lblKey = New System.Windows.Forms.Label()
        Me.lblCIndex = New System.Windows.Forms.Label()
        Me.lblCRoot = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lightbox = New SSP.lightbox()
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel()
        Me.optAICC = New System.Windows.Forms.RadioButton()
        Me.Label67 = New System.Windows.Forms.Label()
        CType(Me.picUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMainDialog.SuspendLayout()
        Me._tabMainDialog_TabPage0.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.welcomeImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.picCheckMark, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp002.SuspendLayout()
        Me.grp003.SuspendLayout()
        Me.grp004.SuspendLayout()
        Me.grp001.SuspendLayout()
        Me._tabMainDialog_TabPage1.SuspendLayout()
        Me._tabMainDialog_TabPage2.SuspendLayout()
        Me.frmAdvOpt.SuspendLayout()
        Me._tabMainDialog_TabPage3.SuspendLayout()
        Me.grpMultiScoFiles.SuspendLayout()
        Me._tabMainDialog_TabPage6.SuspendLayout()
        Me.advSCOOpt.SuspendLayout()
        Me._tabMainDialog_TabPage7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me._tabMainDialog_TabPage4.SuspendLayout()
        Me._tabMainDialog_TabPage5.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picUp
        '
        Me.picUp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picUp.Image = CType(resources.GetObject("picUp.Image"), System.Drawing.Image)
        Me.picUp.InitialImage = CType(resources.GetObject("picUp.InitialImage"), System.Drawing.Image)
        Me.picUp.Location = New System.Drawing.Point(364, 21)
        Me.picUp.Margin = New System.Windows.Forms.Padding(0)
        Me.picUp.Name = "picUp"
        Me.picUp.Size = New System.Drawing.Size(23, 21)
        Me.picUp.TabIndex = 93
        Me.picUp.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picUp, "Move SCO Up")

        '
        'picDown
        '
        Me.picDown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picDown.Image = CType(resources.GetObject("picDown.Image"), System.Drawing.Image)
        Me.picDown.InitialImage = CType(resources.GetObject("picDown.InitialImage"), System.Drawing.Image)
        Me.picDown.Location = New System.Drawing.Point(364, 131)
        Me.picDown.Margin = New System.Windows.Forms.Padding(0)
        Me.picDown.Name = "picDown"
        Me.picDown.Size = New System.Drawing.Size(23, 20)
        Me.picDown.TabIndex = 92
        Me.picDown.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picDown, "Move SCO Down")

        '
        'picDelete
        '
        Me.picDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picDelete.Image = CType(resources.GetObject("picDelete.Image"), System.Drawing.Image)
        Me.picDelete.InitialImage = CType(resources.GetObject("picDelete.InitialImage"), System.Drawing.Image)
        Me.picDelete.Location = New System.Drawing.Point(364, 78)
        Me.picDelete.Name = "picDelete"
        Me.picDelete.Size = New System.Drawing.Size(20, 19)
        Me.picDelete.TabIndex = 95
        Me.picDelete.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picDelete, "Delete SCO from list")
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Window
        Me.Frame1.Controls.Add(Me.lblVersion)
        Me.Frame1.Controls.Add(Me.Image1)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Frame1.Location = New System.Drawing.Point(1, -7)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(109, 360)
        Me.Frame1.TabIndex = 4
        Me.Frame1.TabStop = False
        '
        'lblVersion
        '
        Me.lblVersion.BackColor = System.Drawing.SystemColors.Window
        Me.lblVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVersion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVersion.Location = New System.Drawing.Point(15, 332)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVersion.Size = New System.Drawing.Size(89, 17)
        Me.lblVersion.TabIndex = 82
        Me.lblVersion.Text = "Missing Version"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(25, 58)
        Me.Image1.Margin = New System.Windows.Forms.Padding(0)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(73, 247)
        Me.Image1.TabIndex = 83
        Me.Image1.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 357)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(105, 37)
        Me.PictureBox1.TabIndex = 84
        Me.PictureBox1.TabStop = False
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.cmdNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNext.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNext.Location = New System.Drawing.Point(400, 366)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNext.Size = New System.Drawing.Size(73, 25)
        Me.cmdNext.TabIndex = 3
        Me.cmdNext.Text = "N/A"
        Me.cmdNext.UseVisualStyleBackColor = False
        '
        'cmdFinish
        '
        Me.cmdFinish.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.cmdFinish.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFinish.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFinish.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFinish.Location = New System.Drawing.Point(480, 366)
        Me.cmdFinish.Name = "cmdFinish"
        Me.cmdFinish.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFinish.Size = New System.Drawing.Size(73, 25)
        Me.cmdFinish.TabIndex = 2
        Me.cmdFinish.Text = "N/A"
        Me.cmdFinish.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(248, 366)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(73, 25)
        Me.cmdCancel.TabIndex = 1
        Me.cmdCancel.Text = "N/A"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdBack
        '
        Me.cmdBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.cmdBack.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBack.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBack.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBack.Location = New System.Drawing.Point(328, 366)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBack.Size = New System.Drawing.Size(73, 25)
        Me.cmdBack.TabIndex = 0
        Me.cmdBack.Text = "N/A"
        Me.cmdBack.UseVisualStyleBackColor = False
        '
        'tabMainDialog
        '
        Me.tabMainDialog.Controls.Add(Me._tabMainDialog_TabPage0)
        Me.tabMainDialog.Controls.Add(Me.TabPage1)
        Me.tabMainDialog.Controls.Add(Me._tabMainDialog_TabPage1)
        Me.tabMainDialog.Controls.Add(Me._tabMainDialog_TabPage2)
        Me.tabMainDialog.Controls.Add(Me._tabMainDialog_TabPage3)
        Me.tabMainDialog.Controls.Add(Me._tabMainDialog_TabPage6)
        Me.tabMainDialog.Controls.Add(Me._tabMainDialog_TabPage7)
        Me.tabMainDialog.Controls.Add(Me._tabMainDialog_TabPage4)
        Me.tabMainDialog.Controls.Add(Me._tabMainDialog_TabPage5)
        Me.tabMainDialog.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabMainDialog.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabMainDialog.Location = New System.Drawing.Point(102, -22)
        Me.tabMainDialog.Name = "tabMainDialog"
        Me.tabMainDialog.SelectedIndex = 2
        Me.tabMainDialog.Size = New System.Drawing.Size(502, 375)
        Me.tabMainDialog.TabIndex = 5
        Me.tabMainDialog.TabStop = False
        '
        '_tabMainDialog_TabPage0
        '
        Me._tabMainDialog_TabPage0.BackColor = System.Drawing.Color.White
        Me._tabMainDialog_TabPage0.Controls.Add(Me.LinkLabel7)
        Me._tabMainDialog_TabPage0.Controls.Add(Me.lblUpdateLink)
        Me._tabMainDialog_TabPage0.Controls.Add(Me.LinkLabel6)
        Me._tabMainDialog_TabPage0.Controls.Add(Me.Panel1)
        Me._tabMainDialog_TabPage0.Controls.Add(Me.welcomeImage)
        Me._tabMainDialog_TabPage0.Location = New System.Drawing.Point(4, 22)
        Me._tabMainDialog_TabPage0.Name = "_tabMainDialog_TabPage0"
        Me._tabMainDialog_TabPage0.Size = New System.Drawing.Size(494, 349)
        Me._tabMainDialog_TabPage0.TabIndex = 0
        Me._tabMainDialog_TabPage0.Text = "0"
        Me._tabMainDialog_TabPage0.UseVisualStyleBackColor = True
        '
        'LinkLabel7
        '
        Me.LinkLabel7.AutoSize = True
        Me.LinkLabel7.BackColor = System.Drawing.Color.Linen
        Me.LinkLabel7.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.LinkLabel7.Location = New System.Drawing.Point(269, 294)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(151, 16)
        Me.LinkLabel7.TabIndex = 87
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "Help and Getting Started"
        '
        'lblUpdateLink
        '
        Me.lblUpdateLink.AutoSize = True
        Me.lblUpdateLink.BackColor = System.Drawing.Color.Linen
        Me.lblUpdateLink.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdateLink.Location = New System.Drawing.Point(63, 292)
        Me.lblUpdateLink.Name = "lblUpdateLink"
        Me.lblUpdateLink.Size = New System.Drawing.Size(117, 16)
        Me.lblUpdateLink.TabIndex = 86
        Me.lblUpdateLink.TabStop = True
        Me.lblUpdateLink.Text = "News and Updates"
        '
        'LinkLabel6
        '
        Me.LinkLabel6.AutoSize = True
        Me.LinkLabel6.BackColor = System.Drawing.Color.Linen
        Me.LinkLabel6.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel6.ForeColor = System.Drawing.Color.Transparent
        Me.LinkLabel6.Location = New System.Drawing.Point(107, 231)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(267, 24)
        Me.LinkLabel6.TabIndex = 43
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "http://www.vendor.example"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.Panel1.Location = New System.Drawing.Point(488, 329)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(476, 18)
        Me.Panel1.TabIndex = 42
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Label8.Location = New System.Drawing.Point(3, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(477, 1)
        Me.Label8.TabIndex = 86
        '
        'welcomeImage
        '
        Me.welcomeImage.BackColor = System.Drawing.Color.Transparent
        Me.welcomeImage.Cursor = System.Windows.Forms.Cursors.Default
        Me.welcomeImage.Image = CType(resources.GetObject("welcomeImage.Image"), System.Drawing.Image)
        Me.welcomeImage.Location = New System.Drawing.Point(16, 8)
        Me.welcomeImage.Name = "welcomeImage"
        Me.welcomeImage.Size = New System.Drawing.Size(466, 347)
        Me.welcomeImage.TabIndex = 8
        Me.welcomeImage.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage1.Controls.Add(Me.Label66)
        Me.TabPage1.Controls.Add(Me.lblProjectName)
        Me.TabPage1.Controls.Add(Me.picCheckMark)
        Me.TabPage1.Controls.Add(Me.grp002)
        Me.TabPage1.Controls.Add(Me.grp003)
        Me.TabPage1.Controls.Add(Me.grp004)
        Me.TabPage1.Controls.Add(Me.grp001)
        Me.TabPage1.Controls.Add(Me.Label53)
        Me.TabPage1.Controls.Add(Me.Label54)
        Me.TabPage1.Controls.Add(Me.Label55)
        Me.TabPage1.Controls.Add(Me.Label56)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(494, 349)
        Me.TabPage1.TabIndex = 8
        Me.TabPage1.Text = "00"
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(0, 56)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(478, 2)
        Me.Label66.TabIndex = 88
        '
        'lblProjectName
        '
        Me.lblProjectName.AutoSize = True
        Me.lblProjectName.BackColor = System.Drawing.Color.Transparent
        Me.lblProjectName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjectName.ForeColor = System.Drawing.Color.Black
        Me.lblProjectName.Location = New System.Drawing.Point(406, 103)
        Me.lblProjectName.Name = "lblProjectName"
        Me.lblProjectName.Size = New System.Drawing.Size(107, 18)
        Me.lblProjectName.TabIndex = 31
        Me.lblProjectName.Text = "Project Name:"
        Me.lblProjectName.Visible = False
        '
        'picCheckMark
        '
        Me.picCheckMark.ErrorImage = CType(resources.GetObject("picCheckMark.ErrorImage"), System.Drawing.Image)
        Me.picCheckMark.Image = CType(resources.GetObject("picCheckMark.Image"), System.Drawing.Image)
        Me.picCheckMark.InitialImage = CType(resources.GetObject("picCheckMark.InitialImage"), System.Drawing.Image)
        Me.picCheckMark.Location = New System.Drawing.Point(439, 67)
        Me.picCheckMark.Name = "picCheckMark"
        Me.picCheckMark.Size = New System.Drawing.Size(22, 23)
        Me.picCheckMark.TabIndex = 30
        Me.picCheckMark.TabStop = False
        Me.picCheckMark.Visible = False
        '
        'grp002
        '
        Me.grp002.BackColor = System.Drawing.Color.Transparent
        Me.grp002.Controls.Add(Me.Label59)
        Me.grp002.Controls.Add(Me.lnkImportManifest)
        Me.grp002.Location = New System.Drawing.Point(242, 58)
        Me.grp002.Name = "grp002"
        Me.grp002.Size = New System.Drawing.Size(168, 133)
        Me.grp002.TabIndex = 27
        Me.grp002.TabStop = False
        Me.grp002.Visible = False
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(13, 44)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(143, 70)
        Me.Label59.TabIndex = 24
        Me.Label59.Text = "Click the link above if" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "you would like to u" & _
    "se" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Simple SCORM Packager" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to creat" & _
    "e a SCORM Package" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from scratch."
        '
        'lnkImportManifest
        '
        Me.lnkImportManifest.AutoSize = True
        Me.lnkImportManifest.Location = New System.Drawing.Point(13, 19)
        Me.lnkImportManifest.Name = "lnkImportManifest"
        Me.lnkImportManifest.Size = New System.Drawing.Size(146, 14)
        Me.lnkImportManifest.TabIndex = 23
        Me.lnkImportManifest.TabStop = True
        Me.lnkImportManifest.Text = "Import a SCORM Manifest file"
        '
        'grp003
        '
        Me.grp003.BackColor = System.Drawing.Color.Transparent
        Me.grp003.Controls.Add(Me.Label60)
        Me.grp003.Controls.Add(Me.lnkImportSSPProject)
        Me.grp003.Location = New System.Drawing.Point(42, 201)
        Me.grp003.Name = "grp003"
        Me.grp003.Size = New System.Drawing.Size(168, 133)
        Me.grp003.TabIndex = 27
        Me.grp003.TabStop = False
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(13, 44)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(145, 70)
        Me.Label60.TabIndex = 24
        Me.Label60.Text = "Click the link above if you " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "would like to import or " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "delete a pro" & _
    "ject previously " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "created with Simple SCORM " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Packager." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lnkImportSSPProject
        '
        Me.lnkImportSSPProject.AutoSize = True
        Me.lnkImportSSPProject.Location = New System.Drawing.Point(13, 19)
        Me.lnkImportSSPProject.Name = "lnkImportSSPProject"
        Me.lnkImportSSPProject.Size = New System.Drawing.Size(110, 14)
        Me.lnkImportSSPProject.TabIndex = 23
        Me.lnkImportSSPProject.TabStop = True
        Me.lnkImportSSPProject.Text = "Manage SSP Projects"
        '
        'grp004
        '
        Me.grp004.BackColor = System.Drawing.Color.Transparent
        Me.grp004.Controls.Add(Me.Label58)
        Me.grp004.Controls.Add(Me.lnkImportAICC)
        Me.grp004.Location = New System.Drawing.Point(242, 201)
        Me.grp004.Name = "grp004"
        Me.grp004.Size = New System.Drawing.Size(168, 133)
        Me.grp004.TabIndex = 27
        Me.grp004.TabStop = False
        Me.grp004.Visible = False
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(13, 44)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(143, 70)
        Me.Label58.TabIndex = 24
        Me.Label58.Text = "Click the link above if" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "you would like to u" & _
    "se" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Simple SCORM Packager" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to creat" & _
    "e a SCORM Package" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from scratch."
        '
        'lnkImportAICC
        '
        Me.lnkImportAICC.AutoSize = True
        Me.lnkImportAICC.Location = New System.Drawing.Point(13, 19)
        Me.lnkImportAICC.Name = "lnkImportAICC"
        Me.lnkImportAICC.Size = New System.Drawing.Size(117, 14)
        Me.lnkImportAICC.TabIndex = 23
        Me.lnkImportAICC.TabStop = True
        Me.lnkImportAICC.Text = "Import an AICC DES file"
        '
        'grp001
        '
        Me.grp001.BackColor = System.Drawing.Color.Transparent
        Me.grp001.Controls.Add(Me.Label57)
        Me.grp001.Controls.Add(Me.lnkCreateNewSSPProject)
        Me.grp001.Location = New System.Drawing.Point(42, 59)
        Me.grp001.Name = "grp001"
        Me.grp001.Size = New System.Drawing.Size(168, 133)
        Me.grp001.TabIndex = 26
        Me.grp001.TabStop = False
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(13, 44)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(143, 70)
        Me.Label57.TabIndex = 24
        Me.Label57.Text = "Click the link above if" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "you would like to u" & _
    "se" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Simple SCORM Packager" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to creat" & _
    "e a SCORM Package" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from scratch."
        '
        'lnkCreateNewSSPProject
        '
        Me.lnkCreateNewSSPProject.AutoSize = True
        Me.lnkCreateNewSSPProject.Location = New System.Drawing.Point(13, 19)
        Me.lnkCreateNewSSPProject.Name = "lnkCreateNewSSPProject"
        Me.lnkCreateNewSSPProject.Size = New System.Drawing.Size(133, 14)
        Me.lnkCreateNewSSPProject.TabIndex = 23
        Me.lnkCreateNewSSPProject.TabStop = True
        Me.lnkCreateNewSSPProject.Text = "Create a New SSP Project"
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.White
        Me.Label53.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label53.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(30, 24)
        Me.Label53.Name = "Label53"
        Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label53.Size = New System.Drawing.Size(449, 25)
        Me.Label53.TabIndex = 15
        Me.Label53.Text = "Import files from an existing project or create a new project."
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.White
        Me.Label54.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label54.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(14, 3)
        Me.Label54.Name = "Label54"
        Me.Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label54.Size = New System.Drawing.Size(417, 17)
        Me.Label54.TabIndex = 14
        Me.Label54.Text = "Set Up Your Project"
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.White
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label55.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(3, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label55.Size = New System.Drawing.Size(489, 57)
        Me.Label55.TabIndex = 17
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.SystemColors.Control
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label56.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(6, 355)
        Me.Label56.Name = "Label56"
        Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label56.Size = New System.Drawing.Size(449, 25)
        Me.Label56.TabIndex = 16
        Me.Label56.Text = "Select an option above then click Next. "
        '
        '_tabMainDialog_TabPage1
        '
        Me._tabMainDialog_TabPage1.BackColor = System.Drawing.Color.Gainsboro
        Me._tabMainDialog_TabPage1.Controls.Add(Me.Label67)
        Me._tabMainDialog_TabPage1.Controls.Add(Me.LinkLabel8)
        Me._tabMainDialog_TabPage1.Controls.Add(Me.optAICC)
        Me._tabMainDialog_TabPage1.Controls.Add(Me.LinkLabel4)
        Me._tabMainDialog_TabPage1.Controls.Add(Me.optScorm2004_4th)
        Me._tabMainDialog_TabPage1.Controls.Add(Me.LinkLabel3)
        Me._tabMainDialog_TabPage1.Controls.Add(Me.LinkLabel2)
        Me._tabMainDialog_TabPage1.Controls.Add(Me.LinkLabel1)
        Me._tabMainDialog_TabPage1.Controls.Add(Me.Label5)
        Me._tabMainDialog_TabPage1.Controls.Add(Me.Label4)
        Me._tabMainDialog_TabPage1.Controls.Add(Me.lblHeaderBackgroundTab2)
        Me._tabMainDialog_TabPage1.Controls.Add(Me.Line1)
        Me._tabMainDialog_TabPage1.Controls.Add(Me.lblDirectionTextTab1)
        Me._tabMainDialog_TabPage1.Controls.Add(Me.Label28)
        Me._tabMainDialog_TabPage1.Controls.Add(Me.optScorm2004)
        Me._tabMainDialog_TabPage1.Controls.Add(Me.optScorm12)
        Me._tabMainDialog_TabPage1.Controls.Add(Me.optScorm2004_3rd)
        Me._tabMainDialog_TabPage1.Location = New System.Drawing.Point(4, 22)
        Me._tabMainDialog_TabPage1.Name = "_tabMainDialog_TabPage1"
        Me._tabMainDialog_TabPage1.Size = New System.Drawing.Size(494, 349)
        Me._tabMainDialog_TabPage1.TabIndex = 1
        Me._tabMainDialog_TabPage1.Text = "1"
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel4.Location = New System.Drawing.Point(254, 187)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(85, 16)
        Me.LinkLabel4.TabIndex = 97
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "What is this?"
        '
        'optScorm2004_4th
        '
        Me.optScorm2004_4th.BackColor = System.Drawing.Color.Transparent
        Me.optScorm2004_4th.Cursor = System.Windows.Forms.Cursors.Default
        Me.optScorm2004_4th.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optScorm2004_4th.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optScorm2004_4th.Location = New System.Drawing.Point(100, 178)
        Me.optScorm2004_4th.Name = "optScorm2004_4th"
        Me.optScorm2004_4th.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optScorm2004_4th.Size = New System.Drawing.Size(145, 33)
        Me.optScorm2004_4th.TabIndex = 96
        Me.optScorm2004_4th.Text = "SCORM 2004 4th Edition"
        Me.optScorm2004_4th.UseVisualStyleBackColor = False
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel3.Location = New System.Drawing.Point(254, 163)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(85, 16)
        Me.LinkLabel3.TabIndex = 86
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "What is this?"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(254, 136)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(85, 16)
        Me.LinkLabel2.TabIndex = 85
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "What is this?"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(254, 108)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(85, 16)
        Me.LinkLabel1.TabIndex = 84
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "What is this?"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(30, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(449, 25)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Please select the version of SCORM you would like to output."
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(14, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(417, 17)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Select SCORM Version"
        '
        'lblHeaderBackgroundTab2
        '
        Me.lblHeaderBackgroundTab2.BackColor = System.Drawing.Color.White
        Me.lblHeaderBackgroundTab2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHeaderBackgroundTab2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderBackgroundTab2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblHeaderBackgroundTab2.Location = New System.Drawing.Point(3, -1)
        Me.lblHeaderBackgroundTab2.Name = "lblHeaderBackgroundTab2"
        Me.lblHeaderBackgroundTab2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHeaderBackgroundTab2.Size = New System.Drawing.Size(489, 57)
        Me.lblHeaderBackgroundTab2.TabIndex = 13
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Black
        Me.Line1.ForeColor = System.Drawing.Color.White
        Me.Line1.Location = New System.Drawing.Point(0, 56)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(478, 2)
        Me.Line1.TabIndex = 100
        '
        'lblDirectionTextTab1
        '
        Me.lblDirectionTextTab1.BackColor = System.Drawing.Color.Transparent
        Me.lblDirectionTextTab1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDirectionTextTab1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDirectionTextTab1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDirectionTextTab1.Location = New System.Drawing.Point(40, 336)
        Me.lblDirectionTextTab1.Name = "lblDirectionTextTab1"
        Me.lblDirectionTextTab1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDirectionTextTab1.Size = New System.Drawing.Size(449, 25)
        Me.lblDirectionTextTab1.TabIndex = 12
        Me.lblDirectionTextTab1.Text = "To continue click Next."
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(24, 360)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(25, 17)
        Me.Label28.TabIndex = 83
        '
        'optScorm2004
        '
        Me.optScorm2004.BackColor = System.Drawing.Color.Transparent
        Me.optScorm2004.Checked = True
        Me.optScorm2004.Cursor = System.Windows.Forms.Cursors.Default
        Me.optScorm2004.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optScorm2004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optScorm2004.Location = New System.Drawing.Point(100, 136)
        Me.optScorm2004.Name = "optScorm2004"
        Me.optScorm2004.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optScorm2004.Size = New System.Drawing.Size(153, 17)
        Me.optScorm2004.TabIndex = 8
        Me.optScorm2004.TabStop = True
        Me.optScorm2004.Text = "SCORM 2004 2nd Edition"
        Me.optScorm2004.UseVisualStyleBackColor = False
        '
        'optScorm12
        '
        Me.optScorm12.BackColor = System.Drawing.Color.Transparent
        Me.optScorm12.Cursor = System.Windows.Forms.Cursors.Default
        Me.optScorm12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optScorm12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optScorm12.Location = New System.Drawing.Point(100, 112)
        Me.optScorm12.Name = "optScorm12"
        Me.optScorm12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optScorm12.Size = New System.Drawing.Size(81, 17)
        Me.optScorm12.TabIndex = 9
        Me.optScorm12.Text = "SCORM 1.2 "
        Me.optScorm12.UseVisualStyleBackColor = False
        '
        'optScorm2004_3rd
        '
        Me.optScorm2004_3rd.BackColor = System.Drawing.Color.Transparent
        Me.optScorm2004_3rd.Cursor = System.Windows.Forms.Cursors.Default
        Me.optScorm2004_3rd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optScorm2004_3rd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optScorm2004_3rd.Location = New System.Drawing.Point(100, 154)
        Me.optScorm2004_3rd.Name = "optScorm2004_3rd"
        Me.optScorm2004_3rd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optScorm2004_3rd.Size = New System.Drawing.Size(145, 33)
        Me.optScorm2004_3rd.TabIndex = 72
        Me.optScorm2004_3rd.Text = "SCORM 2004 3rd Edition"
        Me.optScorm2004_3rd.UseVisualStyleBackColor = False
        '
        '_tabMainDialog_TabPage2
        '
        Me._tabMainDialog_TabPage2.BackColor = System.Drawing.Color.Gainsboro
        Me._tabMainDialog_TabPage2.Controls.Add(Me.Label7)
        Me._tabMainDialog_TabPage2.Controls.Add(Me.Label6)
        Me._tabMainDialog_TabPage2.Controls.Add(Me.frmAdvOpt)
        Me._tabMainDialog_TabPage2.Controls.Add(Me.Line2)
        Me._tabMainDialog_TabPage2.Controls.Add(Me.Label3)
        Me._tabMainDialog_TabPage2.Controls.Add(Me.lblDirectionTextTab2)
        Me._tabMainDialog_TabPage2.Controls.Add(Me.Line3)
        Me._tabMainDialog_TabPage2.Controls.Add(Me.lblCourseTitle)
        Me._tabMainDialog_TabPage2.Controls.Add(Me.Label11)
        Me._tabMainDialog_TabPage2.Controls.Add(Me.lblKeywords)
        Me._tabMainDialog_TabPage2.Controls.Add(Me.Label16)
        Me._tabMainDialog_TabPage2.Controls.Add(Me.Label20)
        Me._tabMainDialog_TabPage2.Controls.Add(Me._Label21_0)
        Me._tabMainDialog_TabPage2.Controls.Add(Me._Label21_1)
        Me._tabMainDialog_TabPage2.Controls.Add(Me._Label21_2)
        Me._tabMainDialog_TabPage2.Controls.Add(Me.Label35)
        Me._tabMainDialog_TabPage2.Controls.Add(Me.txtCourseTitle)
        Me._tabMainDialog_TabPage2.Controls.Add(Me.txtCourseDescription)
        Me._tabMainDialog_TabPage2.Controls.Add(Me.txtCourseKeywords)
        Me._tabMainDialog_TabPage2.Controls.Add(Me.cmdAdvancedOptions)
        Me._tabMainDialog_TabPage2.Location = New System.Drawing.Point(4, 22)
        Me._tabMainDialog_TabPage2.Name = "_tabMainDialog_TabPage2"
        Me._tabMainDialog_TabPage2.Size = New System.Drawing.Size(494, 349)
        Me._tabMainDialog_TabPage2.TabIndex = 2
        Me._tabMainDialog_TabPage2.Text = "2"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(29, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(449, 25)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Please provide information about your course."
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(13, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(425, 17)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "General Course Information"
        '
        'frmAdvOpt
        '
        Me.frmAdvOpt.BackColor = System.Drawing.Color.Transparent
        Me.frmAdvOpt.Controls.Add(Me.cboPackageType)
        Me.frmAdvOpt.Controls.Add(Me.cboScoType)
        Me.frmAdvOpt.Controls.Add(Me.txtManifestIdent)
        Me.frmAdvOpt.Controls.Add(Me.Label43)
        Me.frmAdvOpt.Controls.Add(Me.Label27)
        Me.frmAdvOpt.Controls.Add(Me.Label19)
        Me.frmAdvOpt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmAdvOpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmAdvOpt.Location = New System.Drawing.Point(32, 101)
        Me.frmAdvOpt.Name = "frmAdvOpt"
        Me.frmAdvOpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmAdvOpt.Size = New System.Drawing.Size(410, 179)
        Me.frmAdvOpt.TabIndex = 41
        Me.frmAdvOpt.TabStop = False
        Me.frmAdvOpt.Text = "Advanced Options"
        Me.frmAdvOpt.Visible = False
        '
        'cboPackageType
        '
        Me.cboPackageType.BackColor = System.Drawing.SystemColors.Window
        Me.cboPackageType.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboPackageType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPackageType.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPackageType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboPackageType.Items.AddRange(New Object() {"Content Aggregation Package", "Resource Package"})
        Me.cboPackageType.Location = New System.Drawing.Point(168, 88)
        Me.cboPackageType.Name = "cboPackageType"
        Me.cboPackageType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboPackageType.Size = New System.Drawing.Size(223, 22)
        Me.cboPackageType.TabIndex = 88
        '
        'cboScoType
        '
        Me.cboScoType.BackColor = System.Drawing.SystemColors.Window
        Me.cboScoType.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboScoType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboScoType.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboScoType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboScoType.Items.AddRange(New Object() {"sco", "asset"})
        Me.cboScoType.Location = New System.Drawing.Point(168, 57)
        Me.cboScoType.Name = "cboScoType"
        Me.cboScoType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboScoType.Size = New System.Drawing.Size(79, 22)
        Me.cboScoType.TabIndex = 45
        '
        'txtManifestIdent
        '
        Me.txtManifestIdent.AcceptsReturn = True
        Me.txtManifestIdent.BackColor = System.Drawing.SystemColors.Window
        Me.txtManifestIdent.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtManifestIdent.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtManifestIdent.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtManifestIdent.Location = New System.Drawing.Point(168, 27)
        Me.txtManifestIdent.MaxLength = 0
        Me.txtManifestIdent.Name = "txtManifestIdent"
        Me.txtManifestIdent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtManifestIdent.Size = New System.Drawing.Size(216, 20)
        Me.txtManifestIdent.TabIndex = 42
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label43.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(12, 91)
        Me.Label43.Name = "Label43"
        Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label43.Size = New System.Drawing.Size(124, 17)
        Me.Label43.TabIndex = 89
        Me.Label43.Text = "Package Type"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(12, 60)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(124, 17)
        Me.Label27.TabIndex = 44
        Me.Label27.Text = "SCORM Type"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(12, 27)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(130, 17)
        Me.Label19.TabIndex = 43
        Me.Label19.Text = "Manifest Identifier"
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Location = New System.Drawing.Point(3, 57)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(478, 2)
        Me.Line2.TabIndex = 36
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label3.Location = New System.Drawing.Point(3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(489, 57)
        Me.Label3.TabIndex = 23
        '
        'lblDirectionTextTab2
        '
        Me.lblDirectionTextTab2.BackColor = System.Drawing.Color.Transparent
        Me.lblDirectionTextTab2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDirectionTextTab2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDirectionTextTab2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDirectionTextTab2.Location = New System.Drawing.Point(40, 336)
        Me.lblDirectionTextTab2.Name = "lblDirectionTextTab2"
        Me.lblDirectionTextTab2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDirectionTextTab2.Size = New System.Drawing.Size(449, 25)
        Me.lblDirectionTextTab2.TabIndex = 19
        Me.lblDirectionTextTab2.Text = "To continue click Next."
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line3.Location = New System.Drawing.Point(0, 56)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(484, 2)
        Me.Line3.TabIndex = 24
        '
        'lblCourseTitle
        '
        Me.lblCourseTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblCourseTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCourseTitle.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCourseTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCourseTitle.Location = New System.Drawing.Point(48, 105)
        Me.lblCourseTitle.Name = "lblCourseTitle"
        Me.lblCourseTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCourseTitle.Size = New System.Drawing.Size(113, 17)
        Me.lblCourseTitle.TabIndex = 20
        Me.lblCourseTitle.Text = "Course Title"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(48, 151)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(113, 65)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Course Description"
        '
        'lblKeywords
        '
        Me.lblKeywords.BackColor = System.Drawing.Color.Transparent
        Me.lblKeywords.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKeywords.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKeywords.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKeywords.Location = New System.Drawing.Point(48, 237)
        Me.lblKeywords.Name = "lblKeywords"
        Me.lblKeywords.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblKeywords.Size = New System.Drawing.Size(113, 33)
        Me.lblKeywords.TabIndex = 22
        Me.lblKeywords.Text = "Course Keywords"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(169, 263)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(296, 17)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "Comma Seperated (Ex. word1, word2, word3)"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(260, 63)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(213, 20)
        Me.Label20.TabIndex = 36
        Me.Label20.Text = "N/A"
        '
        '_Label21_0
        '
        Me._Label21_0.BackColor = System.Drawing.Color.Transparent
        Me._Label21_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label21_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label21_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label21_0.Location = New System.Drawing.Point(379, 105)
        Me._Label21_0.Name = "_Label21_0"
        Me._Label21_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label21_0.Size = New System.Drawing.Size(20, 16)
        Me._Label21_0.TabIndex = 37
        Me._Label21_0.Text = "*"
        '
        '_Label21_1
        '
        Me._Label21_1.BackColor = System.Drawing.Color.Transparent
        Me._Label21_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label21_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label21_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label21_1.Location = New System.Drawing.Point(379, 151)
        Me._Label21_1.Name = "_Label21_1"
        Me._Label21_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label21_1.Size = New System.Drawing.Size(20, 16)
        Me._Label21_1.TabIndex = 38
        Me._Label21_1.Text = "*"
        '
        '_Label21_2
        '
        Me._Label21_2.BackColor = System.Drawing.Color.Transparent
        Me._Label21_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label21_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label21_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label21_2.Location = New System.Drawing.Point(379, 237)
        Me._Label21_2.Name = "_Label21_2"
        Me._Label21_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label21_2.Size = New System.Drawing.Size(20, 16)
        Me._Label21_2.TabIndex = 39
        Me._Label21_2.Text = "*"
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.SystemColors.Control
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(24, 352)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label35.Size = New System.Drawing.Size(17, 17)
        Me.Label35.TabIndex = 84
        '
        'txtCourseTitle
        '
        Me.txtCourseTitle.AcceptsReturn = True
        Me.txtCourseTitle.BackColor = System.Drawing.SystemColors.Window
        Me.txtCourseTitle.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCourseTitle.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourseTitle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCourseTitle.Location = New System.Drawing.Point(169, 105)
        Me.txtCourseTitle.MaxLength = 0
        Me.txtCourseTitle.Name = "txtCourseTitle"
        Me.txtCourseTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCourseTitle.Size = New System.Drawing.Size(201, 20)
        Me.txtCourseTitle.TabIndex = 14
        '
        'txtCourseDescription
        '
        Me.txtCourseDescription.AcceptsReturn = True
        Me.txtCourseDescription.BackColor = System.Drawing.SystemColors.Window
        Me.txtCourseDescription.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCourseDescription.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourseDescription.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCourseDescription.Location = New System.Drawing.Point(169, 151)
        Me.txtCourseDescription.MaxLength = 0
        Me.txtCourseDescription.Multiline = True
        Me.txtCourseDescription.Name = "txtCourseDescription"
        Me.txtCourseDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCourseDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCourseDescription.Size = New System.Drawing.Size(201, 68)
        Me.txtCourseDescription.TabIndex = 15
        '
        'txtCourseKeywords
        '
        Me.txtCourseKeywords.AcceptsReturn = True
        Me.txtCourseKeywords.BackColor = System.Drawing.SystemColors.Window
        Me.txtCourseKeywords.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCourseKeywords.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourseKeywords.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCourseKeywords.Location = New System.Drawing.Point(169, 237)
        Me.txtCourseKeywords.MaxLength = 0
        Me.txtCourseKeywords.Name = "txtCourseKeywords"
        Me.txtCourseKeywords.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCourseKeywords.Size = New System.Drawing.Size(201, 20)
        Me.txtCourseKeywords.TabIndex = 16
        '
        'cmdAdvancedOptions
        '
        Me.cmdAdvancedOptions.BackColor = System.Drawing.Color.Transparent
        Me.cmdAdvancedOptions.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAdvancedOptions.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdvancedOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAdvancedOptions.Location = New System.Drawing.Point(170, 296)
        Me.cmdAdvancedOptions.Name = "cmdAdvancedOptions"
        Me.cmdAdvancedOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAdvancedOptions.Size = New System.Drawing.Size(162, 26)
        Me.cmdAdvancedOptions.TabIndex = 40
        Me.cmdAdvancedOptions.Text = "Show Advanced Options"
        Me.cmdAdvancedOptions.UseVisualStyleBackColor = False
        '
        '_tabMainDialog_TabPage3
        '
        Me._tabMainDialog_TabPage3.BackColor = System.Drawing.Color.Gainsboro
        Me._tabMainDialog_TabPage3.Controls.Add(Me.cmdBrowseIndex)
        Me._tabMainDialog_TabPage3.Controls.Add(Me.grpMultiScoFiles)
        Me._tabMainDialog_TabPage3.Controls.Add(Me.txtCourseIndex)
        Me._tabMainDialog_TabPage3.Controls.Add(Me.Label18)
        Me._tabMainDialog_TabPage3.Controls.Add(Me.RadioButton2)
        Me._tabMainDialog_TabPage3.Controls.Add(Me.RadioButton1)
        Me._tabMainDialog_TabPage3.Controls.Add(Me.txtCourseDir)
        Me._tabMainDialog_TabPage3.Controls.Add(Me.cmdBrowseRoot)
        Me._tabMainDialog_TabPage3.Controls.Add(Me.Label40)
        Me._tabMainDialog_TabPage3.Controls.Add(Me.lblDirectionTextTab3)
        Me._tabMainDialog_TabPage3.Controls.Add(Me.Label9)
        Me._tabMainDialog_TabPage3.Controls.Add(Me.Label15)
        Me._tabMainDialog_TabPage3.Controls.Add(Me.Label1)
        Me._tabMainDialog_TabPage3.Controls.Add(Me.Line4)
        Me._tabMainDialog_TabPage3.Controls.Add(Me.lblHeaderBackgroundTab3)
        Me._tabMainDialog_TabPage3.Location = New System.Drawing.Point(4, 22)
        Me._tabMainDialog_TabPage3.Name = "_tabMainDialog_TabPage3"
        Me._tabMainDialog_TabPage3.Size = New System.Drawing.Size(494, 349)
        Me._tabMainDialog_TabPage3.TabIndex = 3
        Me._tabMainDialog_TabPage3.Text = "3"
        '
        'cmdBrowseIndex
        '
        Me.cmdBrowseIndex.ForeColor = System.Drawing.Color.Black
        Me.cmdBrowseIndex.Location = New System.Drawing.Point(352, 140)
        Me.cmdBrowseIndex.Name = "cmdBrowseIndex"
        Me.cmdBrowseIndex.Size = New System.Drawing.Size(65, 25)
        Me.cmdBrowseIndex.TabIndex = 97
        Me.cmdBrowseIndex.Text = "Browse"
        Me.cmdBrowseIndex.UseVisualStyleBackColor = True
        '
        'grpMultiScoFiles
        '
        Me.grpMultiScoFiles.BackColor = System.Drawing.Color.Transparent
        Me.grpMultiScoFiles.Controls.Add(Me.lstMultiSco_href)
        Me.grpMultiScoFiles.Controls.Add(Me.picDelete)
        Me.grpMultiScoFiles.Controls.Add(Me.picUp)
        Me.grpMultiScoFiles.Controls.Add(Me.picDown)
        Me.grpMultiScoFiles.Controls.Add(Me.lstMultiSco)
        Me.grpMultiScoFiles.ForeColor = System.Drawing.Color.Black
        Me.grpMultiScoFiles.Location = New System.Drawing.Point(40, 173)
        Me.grpMultiScoFiles.Name = "grpMultiScoFiles"
        Me.grpMultiScoFiles.Size = New System.Drawing.Size(404, 162)
        Me.grpMultiScoFiles.TabIndex = 92
        Me.grpMultiScoFiles.TabStop = False
        Me.grpMultiScoFiles.Text = "Multi-SCO Package Files"
        '
        'lstMultiSco_href
        '
        Me.lstMultiSco_href.FormattingEnabled = True
        Me.lstMultiSco_href.ItemHeight = 14
        Me.lstMultiSco_href.Location = New System.Drawing.Point(11, 19)
        Me.lstMultiSco_href.Name = "lstMultiSco_href"
        Me.lstMultiSco_href.Size = New System.Drawing.Size(343, 130)
        Me.lstMultiSco_href.TabIndex = 96
        '
        'lstMultiSco
        '
        Me.lstMultiSco.FormattingEnabled = True
        Me.lstMultiSco.ItemHeight = 14
        Me.lstMultiSco.Location = New System.Drawing.Point(300, 35)
        Me.lstMultiSco.Name = "lstMultiSco"
        Me.lstMultiSco.Size = New System.Drawing.Size(42, 102)
        Me.lstMultiSco.TabIndex = 0
        '
        'txtCourseIndex
        '
        Me.txtCourseIndex.AcceptsReturn = True
        Me.txtCourseIndex.BackColor = System.Drawing.SystemColors.Window
        Me.txtCourseIndex.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCourseIndex.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourseIndex.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCourseIndex.Location = New System.Drawing.Point(160, 142)
        Me.txtCourseIndex.MaxLength = 0
        Me.txtCourseIndex.Name = "txtCourseIndex"
        Me.txtCourseIndex.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCourseIndex.Size = New System.Drawing.Size(177, 20)
        Me.txtCourseIndex.TabIndex = 89
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(48, 147)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(106, 20)
        Me.Label18.TabIndex = 91
        Me.Label18.Text = "SCO Index Page"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton2.ForeColor = System.Drawing.Color.Black
        Me.RadioButton2.Location = New System.Drawing.Point(219, 113)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(116, 18)
        Me.RadioButton2.TabIndex = 88
        Me.RadioButton2.Text = "Multi-SCO Package"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton1.Checked = True
        Me.RadioButton1.ForeColor = System.Drawing.Color.Black
        Me.RadioButton1.Location = New System.Drawing.Point(51, 113)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(123, 18)
        Me.RadioButton1.TabIndex = 87
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Single SCO Package"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'txtCourseDir
        '
        Me.txtCourseDir.AcceptsReturn = True
        Me.txtCourseDir.BackColor = System.Drawing.SystemColors.Window
        Me.txtCourseDir.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCourseDir.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourseDir.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCourseDir.Location = New System.Drawing.Point(160, 70)
        Me.txtCourseDir.MaxLength = 0
        Me.txtCourseDir.Name = "txtCourseDir"
        Me.txtCourseDir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCourseDir.Size = New System.Drawing.Size(177, 20)
        Me.txtCourseDir.TabIndex = 25
        '
        'cmdBrowseRoot
        '
        Me.cmdBrowseRoot.BackColor = System.Drawing.Color.Transparent
        Me.cmdBrowseRoot.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBrowseRoot.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowseRoot.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBrowseRoot.Location = New System.Drawing.Point(352, 70)
        Me.cmdBrowseRoot.Name = "cmdBrowseRoot"
        Me.cmdBrowseRoot.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBrowseRoot.Size = New System.Drawing.Size(65, 25)
        Me.cmdBrowseRoot.TabIndex = 24
        Me.cmdBrowseRoot.Text = "Browse"
        Me.cmdBrowseRoot.UseVisualStyleBackColor = False
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.SystemColors.Control
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(24, 352)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(17, 17)
        Me.Label40.TabIndex = 85
        '
        'lblDirectionTextTab3
        '
        Me.lblDirectionTextTab3.BackColor = System.Drawing.Color.Transparent
        Me.lblDirectionTextTab3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDirectionTextTab3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDirectionTextTab3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDirectionTextTab3.Location = New System.Drawing.Point(40, 336)
        Me.lblDirectionTextTab3.Name = "lblDirectionTextTab3"
        Me.lblDirectionTextTab3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDirectionTextTab3.Size = New System.Drawing.Size(449, 25)
        Me.lblDirectionTextTab3.TabIndex = 32
        Me.lblDirectionTextTab3.Text = "To continue click Next."
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(30, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(449, 32)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "Please provide the course root directory and select Single SCO Package or Multi S" & _
    "CO Package. Then add at least one SCO index page to the package."
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(14, 3)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(409, 17)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "Define Your Course Package"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(48, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(113, 33)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Course Root Directory"
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.Color.Black
        Me.Line4.Location = New System.Drawing.Point(0, 56)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(478, 2)
        Me.Line4.TabIndex = 86
        '
        'lblHeaderBackgroundTab3
        '
        Me.lblHeaderBackgroundTab3.BackColor = System.Drawing.Color.White
        Me.lblHeaderBackgroundTab3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHeaderBackgroundTab3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeaderBackgroundTab3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblHeaderBackgroundTab3.Location = New System.Drawing.Point(3, 0)
        Me.lblHeaderBackgroundTab3.Name = "lblHeaderBackgroundTab3"
        Me.lblHeaderBackgroundTab3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHeaderBackgroundTab3.Size = New System.Drawing.Size(489, 56)
        Me.lblHeaderBackgroundTab3.TabIndex = 33
        '
        '_tabMainDialog_TabPage6
        '
        Me._tabMainDialog_TabPage6.BackColor = System.Drawing.Color.Gainsboro
        Me._tabMainDialog_TabPage6.Controls.Add(Me.Label64)
        Me._tabMainDialog_TabPage6.Controls.Add(Me.lstSCOSettings_href)
        Me._tabMainDialog_TabPage6.Controls.Add(Me.Label51)
        Me._tabMainDialog_TabPage6.Controls.Add(Me.lstSCOSettings)
        Me._tabMainDialog_TabPage6.Controls.Add(Me.lblSCOHref)
        Me._tabMainDialog_TabPage6.Controls.Add(Me.Label52)
        Me._tabMainDialog_TabPage6.Controls.Add(Me.btnAdvancedSCOOptions)
        Me._tabMainDialog_TabPage6.Controls.Add(Me.advSCOOpt)
        Me._tabMainDialog_TabPage6.Controls.Add(Me.btnUpdate)
        Me._tabMainDialog_TabPage6.Controls.Add(Me.Label21)
        Me._tabMainDialog_TabPage6.Controls.Add(Me.Label46)
        Me._tabMainDialog_TabPage6.Controls.Add(Me.Label47)
        Me._tabMainDialog_TabPage6.Controls.Add(Me.txtTitle)
        Me._tabMainDialog_TabPage6.Controls.Add(Me.Label33)
        Me._tabMainDialog_TabPage6.Location = New System.Drawing.Point(4, 22)
        Me._tabMainDialog_TabPage6.Name = "_tabMainDialog_TabPage6"
        Me._tabMainDialog_TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me._tabMainDialog_TabPage6.Size = New System.Drawing.Size(494, 349)
        Me._tabMainDialog_TabPage6.TabIndex = 6
        Me._tabMainDialog_TabPage6.Text = "6"
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(0, 56)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(478, 2)
        Me.Label64.TabIndex = 118
        '
        'lstSCOSettings_href
        '
        Me.lstSCOSettings_href.FormattingEnabled = True
        Me.lstSCOSettings_href.ItemHeight = 14
        Me.lstSCOSettings_href.Location = New System.Drawing.Point(10, 73)
        Me.lstSCOSettings_href.Name = "lstSCOSettings_href"
        Me.lstSCOSettings_href.Size = New System.Drawing.Size(221, 256)
        Me.lstSCOSettings_href.TabIndex = 117
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label51.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Location = New System.Drawing.Point(40, 336)
        Me.Label51.Name = "Label51"
        Me.Label51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label51.Size = New System.Drawing.Size(449, 25)
        Me.Label51.TabIndex = 116
        Me.Label51.Text = "To continue click Next."
        '
        'lstSCOSettings
        '
        Me.lstSCOSettings.FormattingEnabled = True
        Me.lstSCOSettings.ItemHeight = 14
        Me.lstSCOSettings.Location = New System.Drawing.Point(142, 73)
        Me.lstSCOSettings.Name = "lstSCOSettings"
        Me.lstSCOSettings.Size = New System.Drawing.Size(89, 256)
        Me.lstSCOSettings.TabIndex = 115
        '
        'lblSCOHref
        '
        Me.lblSCOHref.BackColor = System.Drawing.Color.Transparent
        Me.lblSCOHref.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSCOHref.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblSCOHref.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSCOHref.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSCOHref.Location = New System.Drawing.Point(304, 71)
        Me.lblSCOHref.Name = "lblSCOHref"
        Me.lblSCOHref.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSCOHref.Size = New System.Drawing.Size(159, 20)
        Me.lblSCOHref.TabIndex = 114
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label52.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(240, 71)
        Me.Label52.Name = "Label52"
        Me.Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label52.Size = New System.Drawing.Size(58, 20)
        Me.Label52.TabIndex = 113
        Me.Label52.Text = "SCO Href"
        '
        'btnAdvancedSCOOptions
        '
        Me.btnAdvancedSCOOptions.BackColor = System.Drawing.Color.Transparent
        Me.btnAdvancedSCOOptions.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnAdvancedSCOOptions.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdvancedSCOOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnAdvancedSCOOptions.Location = New System.Drawing.Point(237, 303)
        Me.btnAdvancedSCOOptions.Name = "btnAdvancedSCOOptions"
        Me.btnAdvancedSCOOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnAdvancedSCOOptions.Size = New System.Drawing.Size(162, 26)
        Me.btnAdvancedSCOOptions.TabIndex = 111
        Me.btnAdvancedSCOOptions.Text = "Show Advanced Options"
        Me.btnAdvancedSCOOptions.UseVisualStyleBackColor = False
        '
        'advSCOOpt
        '
        Me.advSCOOpt.BackColor = System.Drawing.Color.Transparent
        Me.advSCOOpt.Controls.Add(Me.cboTimeLimitAction)
        Me.advSCOOpt.Controls.Add(Me.Label62)
        Me.advSCOOpt.Controls.Add(Me.txtPassingScore)
        Me.advSCOOpt.Controls.Add(Me.Label44)
        Me.advSCOOpt.Controls.Add(Me.txtDataFromLMS)
        Me.advSCOOpt.Controls.Add(Me.Label38)
        Me.advSCOOpt.Controls.Add(Me.txtParameters)
        Me.advSCOOpt.Controls.Add(Me.Label37)
        Me.advSCOOpt.ForeColor = System.Drawing.Color.Black
        Me.advSCOOpt.Location = New System.Drawing.Point(240, 120)
        Me.advSCOOpt.Name = "advSCOOpt"
        Me.advSCOOpt.Size = New System.Drawing.Size(229, 155)
        Me.advSCOOpt.TabIndex = 110
        Me.advSCOOpt.TabStop = False
        Me.advSCOOpt.Text = "Advanced Options"
        Me.advSCOOpt.Visible = False
        '
        'cboTimeLimitAction
        '
        Me.cboTimeLimitAction.FormattingEnabled = True
        Me.cboTimeLimitAction.Location = New System.Drawing.Point(100, 81)
        Me.cboTimeLimitAction.Name = "cboTimeLimitAction"
        Me.cboTimeLimitAction.Size = New System.Drawing.Size(122, 22)
        Me.cboTimeLimitAction.TabIndex = 117
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label62.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Location = New System.Drawing.Point(3, 84)
        Me.Label62.Name = "Label62"
        Me.Label62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label62.Size = New System.Drawing.Size(98, 26)
        Me.Label62.TabIndex = 116
        Me.Label62.Text = "Time Limit Action"
        '
        'txtPassingScore
        '
        Me.txtPassingScore.AcceptsReturn = True
        Me.txtPassingScore.BackColor = System.Drawing.SystemColors.Window
        Me.txtPassingScore.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPassingScore.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassingScore.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPassingScore.Location = New System.Drawing.Point(84, 113)
        Me.txtPassingScore.MaxLength = 3
        Me.txtPassingScore.Name = "txtPassingScore"
        Me.txtPassingScore.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPassingScore.Size = New System.Drawing.Size(29, 20)
        Me.txtPassingScore.TabIndex = 114
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label44.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(3, 117)
        Me.Label44.Name = "Label44"
        Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label44.Size = New System.Drawing.Size(86, 34)
        Me.Label44.TabIndex = 113
        Me.Label44.Text = "Passing Score (0 - 100)"
        '
        'txtDataFromLMS
        '
        Me.txtDataFromLMS.AcceptsReturn = True
        Me.txtDataFromLMS.BackColor = System.Drawing.SystemColors.Window
        Me.txtDataFromLMS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDataFromLMS.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataFromLMS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDataFromLMS.Location = New System.Drawing.Point(84, 53)
        Me.txtDataFromLMS.MaxLength = 0
        Me.txtDataFromLMS.Name = "txtDataFromLMS"
        Me.txtDataFromLMS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDataFromLMS.Size = New System.Drawing.Size(142, 20)
        Me.txtDataFromLMS.TabIndex = 111
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label38.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(3, 53)
        Me.Label38.Name = "Label38"
        Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label38.Size = New System.Drawing.Size(86, 20)
        Me.Label38.TabIndex = 112
        Me.Label38.Text = "Data From LMS"
        '
        'txtParameters
        '
        Me.txtParameters.AcceptsReturn = True
        Me.txtParameters.BackColor = System.Drawing.SystemColors.Window
        Me.txtParameters.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtParameters.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParameters.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtParameters.Location = New System.Drawing.Point(67, 21)
        Me.txtParameters.MaxLength = 0
        Me.txtParameters.Name = "txtParameters"
        Me.txtParameters.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtParameters.Size = New System.Drawing.Size(159, 20)
        Me.txtParameters.TabIndex = 109
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(3, 21)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label37.Size = New System.Drawing.Size(70, 20)
        Me.Label37.TabIndex = 110
        Me.Label37.Text = "Parameters"
        '
        'btnUpdate
        '
        Me.btnUpdate.ForeColor = System.Drawing.Color.Black
        Me.btnUpdate.Location = New System.Drawing.Point(415, 120)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(50, 24)
        Me.btnUpdate.TabIndex = 106
        Me.btnUpdate.Text = "Save"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(30, 24)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(449, 25)
        Me.Label21.TabIndex = 104
        Me.Label21.Text = "Select a SCO from the list on the left and use the form on the right to enter dat" & _
    "a."
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.White
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label46.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(14, 3)
        Me.Label46.Name = "Label46"
        Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label46.Size = New System.Drawing.Size(401, 17)
        Me.Label46.TabIndex = 103
        Me.Label46.Text = "Add SCO Attributes"
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.White
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label47.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label47.Location = New System.Drawing.Point(3, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label47.Size = New System.Drawing.Size(489, 57)
        Me.Label47.TabIndex = 105
        '
        'txtTitle
        '
        Me.txtTitle.AcceptsReturn = True
        Me.txtTitle.BackColor = System.Drawing.SystemColors.Window
        Me.txtTitle.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTitle.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTitle.Location = New System.Drawing.Point(304, 94)
        Me.txtTitle.MaxLength = 0
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTitle.Size = New System.Drawing.Size(159, 20)
        Me.txtTitle.TabIndex = 94
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(240, 94)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(52, 20)
        Me.Label33.TabIndex = 95
        Me.Label33.Text = "Title"
        '
        '_tabMainDialog_TabPage7
        '
        Me._tabMainDialog_TabPage7.BackColor = System.Drawing.Color.Gainsboro
        Me._tabMainDialog_TabPage7.Controls.Add(Me.Label65)
        Me._tabMainDialog_TabPage7.Controls.Add(Me.GroupBox1)
        Me._tabMainDialog_TabPage7.Controls.Add(Me.GroupBox2)
        Me._tabMainDialog_TabPage7.Controls.Add(Me.Label48)
        Me._tabMainDialog_TabPage7.Controls.Add(Me.Label49)
        Me._tabMainDialog_TabPage7.Controls.Add(Me.Label50)
        Me._tabMainDialog_TabPage7.Location = New System.Drawing.Point(4, 22)
        Me._tabMainDialog_TabPage7.Name = "_tabMainDialog_TabPage7"
        Me._tabMainDialog_TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me._tabMainDialog_TabPage7.Size = New System.Drawing.Size(494, 349)
        Me._tabMainDialog_TabPage7.TabIndex = 7
        Me._tabMainDialog_TabPage7.Text = "7"
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(0, 56)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(478, 2)
        Me.Label65.TabIndex = 115
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.btnJumpToTabModify)
        Me.GroupBox1.Controls.Add(Me.btnJumpToTabAdd)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(42, 203)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(185, 133)
        Me.GroupBox1.TabIndex = 114
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Jump To"
        '
        'btnJumpToTabModify
        '
        Me.btnJumpToTabModify.ForeColor = System.Drawing.Color.Black
        Me.btnJumpToTabModify.Location = New System.Drawing.Point(9, 47)
        Me.btnJumpToTabModify.Name = "btnJumpToTabModify"
        Me.btnJumpToTabModify.Size = New System.Drawing.Size(169, 22)
        Me.btnJumpToTabModify.TabIndex = 114
        Me.btnJumpToTabModify.Text = "Modify SCO Attributes"
        Me.btnJumpToTabModify.UseVisualStyleBackColor = True
        '
        'btnJumpToTabAdd
        '
        Me.btnJumpToTabAdd.ForeColor = System.Drawing.Color.Black
        Me.btnJumpToTabAdd.Location = New System.Drawing.Point(9, 19)
        Me.btnJumpToTabAdd.Name = "btnJumpToTabAdd"
        Me.btnJumpToTabAdd.Size = New System.Drawing.Size(169, 22)
        Me.btnJumpToTabAdd.TabIndex = 113
        Me.btnJumpToTabAdd.Text = "Reorder, Add or Delete SCOs"
        Me.btnJumpToTabAdd.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(13, 81)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(166, 28)
        Me.Label34.TabIndex = 24
        Me.Label34.Text = "Use the buttons above to modify " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "your manifest." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.lblLaunchManifest)
        Me.GroupBox2.Controls.Add(Me.Label61)
        Me.GroupBox2.Location = New System.Drawing.Point(42, 59)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(185, 133)
        Me.GroupBox2.TabIndex = 113
        Me.GroupBox2.TabStop = False
        '
        'lblLaunchManifest
        '
        Me.lblLaunchManifest.AutoSize = True
        Me.lblLaunchManifest.Location = New System.Drawing.Point(6, 16)
        Me.lblLaunchManifest.Name = "lblLaunchManifest"
        Me.lblLaunchManifest.Size = New System.Drawing.Size(172, 14)
        Me.lblLaunchManifest.TabIndex = 110
        Me.lblLaunchManifest.TabStop = True
        Me.lblLaunchManifest.Text = "Launch Your SCORM Manifest File"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(13, 44)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(166, 70)
        Me.Label61.TabIndex = 24
        Me.Label61.Text = "Click the link above if you " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "would like to view you" & _
    "r " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "manifest file as it will appea" & _
    "r " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "within the Learning Management " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "System."
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.White
        Me.Label48.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label48.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(30, 24)
        Me.Label48.Name = "Label48"
        Me.Label48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label48.Size = New System.Drawing.Size(449, 33)
        Me.Label48.TabIndex = 107
        Me.Label48.Text = "Select the link below to launch your manifest. Use the Jump To buttons to make mo" & _
    "difications to your manifest."
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.White
        Me.Label49.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label49.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(14, 3)
        Me.Label49.Name = "Label49"
        Me.Label49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label49.Size = New System.Drawing.Size(401, 17)
        Me.Label49.TabIndex = 106
        Me.Label49.Text = "Verify and Modify the Manifest"
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.White
        Me.Label50.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label50.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label50.Location = New System.Drawing.Point(3, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label50.Size = New System.Drawing.Size(489, 57)
        Me.Label50.TabIndex = 108
        '
        '_tabMainDialog_TabPage4
        '
        Me._tabMainDialog_TabPage4.BackColor = System.Drawing.Color.Gainsboro
        Me._tabMainDialog_TabPage4.Controls.Add(Me.Label30)
        Me._tabMainDialog_TabPage4.Controls.Add(Me.LinkLabel5)
        Me._tabMainDialog_TabPage4.Controls.Add(Me.cbDisplayPackagedContents)
        Me._tabMainDialog_TabPage4.Controls.Add(Me.Check2)
        Me._tabMainDialog_TabPage4.Controls.Add(Me.chkSaveAsZip)
        Me._tabMainDialog_TabPage4.Controls.Add(Me.txtZipPackageName)
        Me._tabMainDialog_TabPage4.Controls.Add(Me.Label41)
        Me._tabMainDialog_TabPage4.Controls.Add(Me.Label2)
        Me._tabMainDialog_TabPage4.Controls.Add(Me.Label32)
        Me._tabMainDialog_TabPage4.Controls.Add(Me.Label29)
        Me._tabMainDialog_TabPage4.Controls.Add(Me.Label31)
        Me._tabMainDialog_TabPage4.Controls.Add(Me.Line5)
        Me._tabMainDialog_TabPage4.Location = New System.Drawing.Point(4, 22)
        Me._tabMainDialog_TabPage4.Name = "_tabMainDialog_TabPage4"
        Me._tabMainDialog_TabPage4.Size = New System.Drawing.Size(494, 349)
        Me._tabMainDialog_TabPage4.TabIndex = 4
        Me._tabMainDialog_TabPage4.Text = "4"
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.White
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(30, 24)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(449, 25)
        Me.Label30.TabIndex = 66
        Me.Label30.Text = "Please indicate packaging preferences below."
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel5.Location = New System.Drawing.Point(263, 208)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(85, 16)
        Me.LinkLabel5.TabIndex = 97
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "What is this?"
        Me.LinkLabel5.Visible = False
        '
        'cbDisplayPackagedContents
        '
        Me.cbDisplayPackagedContents.AutoSize = True
        Me.cbDisplayPackagedContents.BackColor = System.Drawing.Color.Transparent
        Me.cbDisplayPackagedContents.ForeColor = System.Drawing.Color.Black
        Me.cbDisplayPackagedContents.Location = New System.Drawing.Point(48, 172)
        Me.cbDisplayPackagedContents.Name = "cbDisplayPackagedContents"
        Me.cbDisplayPackagedContents.Size = New System.Drawing.Size(233, 18)
        Me.cbDisplayPackagedContents.TabIndex = 88
        Me.cbDisplayPackagedContents.Text = "Display packaged contents when complete"
        Me.cbDisplayPackagedContents.UseVisualStyleBackColor = False
        Me.cbDisplayPackagedContents.Visible = False
        '
        'Check2
        '
        Me.Check2.BackColor = System.Drawing.Color.Transparent
        Me.Check2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check2.Location = New System.Drawing.Point(48, 210)
        Me.Check2.Name = "Check2"
        Me.Check2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check2.Size = New System.Drawing.Size(217, 17)
        Me.Check2.TabIndex = 71
        Me.Check2.Text = "Include SCORM ADL Run-Time Wrapper"
        Me.Check2.UseVisualStyleBackColor = False
        Me.Check2.Visible = False
        '
        'chkSaveAsZip
        '
        Me.chkSaveAsZip.BackColor = System.Drawing.Color.Transparent
        Me.chkSaveAsZip.Checked = True
        Me.chkSaveAsZip.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSaveAsZip.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSaveAsZip.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSaveAsZip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSaveAsZip.Location = New System.Drawing.Point(48, 112)
        Me.chkSaveAsZip.Name = "chkSaveAsZip"
        Me.chkSaveAsZip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSaveAsZip.Size = New System.Drawing.Size(409, 17)
        Me.chkSaveAsZip.TabIndex = 70
        Me.chkSaveAsZip.Text = "Save package as zip file"
        Me.chkSaveAsZip.UseVisualStyleBackColor = False
        '
        'txtZipPackageName
        '
        Me.txtZipPackageName.AcceptsReturn = True
        Me.txtZipPackageName.BackColor = System.Drawing.SystemColors.Window
        Me.txtZipPackageName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtZipPackageName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZipPackageName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtZipPackageName.Location = New System.Drawing.Point(152, 136)
        Me.txtZipPackageName.MaxLength = 0
        Me.txtZipPackageName.Name = "txtZipPackageName"
        Me.txtZipPackageName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtZipPackageName.Size = New System.Drawing.Size(97, 20)
        Me.txtZipPackageName.TabIndex = 69
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.SystemColors.Control
        Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label41.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(24, 357)
        Me.Label41.Name = "Label41"
        Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label41.Size = New System.Drawing.Size(17, 25)
        Me.Label41.TabIndex = 86
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(40, 336)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(457, 25)
        Me.Label2.TabIndex = 77
        Me.Label2.Text = "To continue click Next."
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(66, 137)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(81, 32)
        Me.Label32.TabIndex = 68
        Me.Label32.Text = "Package name"
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.White
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(14, 3)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(417, 17)
        Me.Label29.TabIndex = 65
        Me.Label29.Text = "Packaging Options"
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.White
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(5, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(473, 56)
        Me.Label31.TabIndex = 67
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.Color.Black
        Me.Line5.Location = New System.Drawing.Point(0, 56)
        Me.Line5.Name = "Line5"
        Me.Line5.Size = New System.Drawing.Size(478, 2)
        Me.Line5.TabIndex = 87
        '
        '_tabMainDialog_TabPage5
        '
        Me._tabMainDialog_TabPage5.BackColor = System.Drawing.Color.Gainsboro
        Me._tabMainDialog_TabPage5.Controls.Add(Me.Label63)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.ProgressBar1)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.progBar)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.Label45)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.lblScormVersion)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.Label42)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.Label39)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.Label36)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.lblScormType)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.lblManifestIdent)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.Line6)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.Label12)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.Label13)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.Label14)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.lblFinishInstructions)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.lblZipProgress)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.lblZipPackageSaveLocation)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.lblPackageType)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.lblCTitle)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.lblCDes)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.lblKey)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.lblCIndex)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.lblCRoot)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.Label17)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.Label22)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.Label23)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.Label24)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.Label25)
        Me._tabMainDialog_TabPage5.Controls.Add(Me.Label26)
        Me._tabMainDialog_TabPage5.Location = New System.Drawing.Point(4, 22)
        Me._tabMainDialog_TabPage5.Name = "_tabMainDialog_TabPage5"
        Me._tabMainDialog_TabPage5.Size = New System.Drawing.Size(494, 349)
        Me._tabMainDialog_TabPage5.TabIndex = 5
        Me._tabMainDialog_TabPage5.Text = "5"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(305, 177)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(99, 14)
        Me.Label63.TabIndex = 94
        Me.Label63.Text = "Beta- progress bar"
        Me.Label63.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(308, 204)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(157, 21)
        Me.ProgressBar1.TabIndex = 93
        Me.ProgressBar1.Visible = False
        '
        'progBar
        '
        Me.progBar.Location = New System.Drawing.Point(32, 316)
        Me.progBar.Name = "progBar"
        Me.progBar.Size = New System.Drawing.Size(433, 17)
        Me.progBar.TabIndex = 46
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label45.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(40, 64)
        Me.Label45.Name = "Label45"
        Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label45.Size = New System.Drawing.Size(145, 17)
        Me.Label45.TabIndex = 91
        Me.Label45.Text = "Package Type"
        '
        'lblScormVersion
        '
        Me.lblScormVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblScormVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScormVersion.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScormVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblScormVersion.Location = New System.Drawing.Point(200, 88)
        Me.lblScormVersion.Name = "lblScormVersion"
        Me.lblScormVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScormVersion.Size = New System.Drawing.Size(265, 17)
        Me.lblScormVersion.TabIndex = 90
        Me.lblScormVersion.Text = "None"
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.SystemColors.Control
        Me.Label42.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label42.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(24, 360)
        Me.Label42.Name = "Label42"
        Me.Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label42.Size = New System.Drawing.Size(25, 17)
        Me.Label42.TabIndex = 87
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(40, 184)
        Me.Label39.Name = "Label39"
        Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label39.Size = New System.Drawing.Size(153, 17)
        Me.Label39.TabIndex = 81
        Me.Label39.Text = "Manifest Identifier"
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(40, 232)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(153, 17)
        Me.Label36.TabIndex = 80
        Me.Label36.Text = "Course Root Directory"
        '
        'lblScormType
        '
        Me.lblScormType.BackColor = System.Drawing.Color.Transparent
        Me.lblScormType.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScormType.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScormType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblScormType.Location = New System.Drawing.Point(200, 208)
        Me.lblScormType.Name = "lblScormType"
        Me.lblScormType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScormType.Size = New System.Drawing.Size(265, 17)
        Me.lblScormType.TabIndex = 79
        Me.lblScormType.Text = "None"
        '
        'lblManifestIdent
        '
        Me.lblManifestIdent.BackColor = System.Drawing.Color.Transparent
        Me.lblManifestIdent.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblManifestIdent.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblManifestIdent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblManifestIdent.Location = New System.Drawing.Point(200, 184)
        Me.lblManifestIdent.Name = "lblManifestIdent"
        Me.lblManifestIdent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblManifestIdent.Size = New System.Drawing.Size(265, 17)
        Me.lblManifestIdent.TabIndex = 78
        Me.lblManifestIdent.Text = "None"
        '
        'Line6
        '
        Me.Line6.BackColor = System.Drawing.Color.Black
        Me.Line6.Location = New System.Drawing.Point(0, 56)
        Me.Line6.Name = "Line6"
        Me.Line6.Size = New System.Drawing.Size(478, 2)
        Me.Line6.TabIndex = 92
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(30, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(449, 25)
        Me.Label12.TabIndex = 63
        Me.Label12.Text = "Please review the following information before packaging your course."
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(13, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(401, 17)
        Me.Label13.TabIndex = 62
        Me.Label13.Text = "Confirmation and Packaging"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label14.Location = New System.Drawing.Point(3, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(489, 57)
        Me.Label14.TabIndex = 64
        '
        'lblFinishInstructions
        '
        Me.lblFinishInstructions.BackColor = System.Drawing.Color.Transparent
        Me.lblFinishInstructions.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFinishInstructions.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFinishInstructions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFinishInstructions.Location = New System.Drawing.Point(40, 336)
        Me.lblFinishInstructions.Name = "lblFinishInstructions"
        Me.lblFinishInstructions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFinishInstructions.Size = New System.Drawing.Size(457, 25)
        Me.lblFinishInstructions.TabIndex = 61
        Me.lblFinishInstructions.Text = "To complete the process click Finish."
        '
        'lblZipProgress
        '
        Me.lblZipProgress.BackColor = System.Drawing.Color.Transparent
        Me.lblZipProgress.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblZipProgress.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZipProgress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblZipProgress.Location = New System.Drawing.Point(32, 296)
        Me.lblZipProgress.Name = "lblZipProgress"
        Me.lblZipProgress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblZipProgress.Size = New System.Drawing.Size(417, 17)
        Me.lblZipProgress.TabIndex = 60
        Me.lblZipProgress.Text = "zip progress"
        '
        'lblZipPackageSaveLocation
        '
        Me.lblZipPackageSaveLocation.BackColor = System.Drawing.Color.Transparent
        Me.lblZipPackageSaveLocation.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblZipPackageSaveLocation.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZipPackageSaveLocation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblZipPackageSaveLocation.Location = New System.Drawing.Point(80, 280)
        Me.lblZipPackageSaveLocation.Name = "lblZipPackageSaveLocation"
        Me.lblZipPackageSaveLocation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblZipPackageSaveLocation.Size = New System.Drawing.Size(385, 17)
        Me.lblZipPackageSaveLocation.TabIndex = 59
        Me.lblZipPackageSaveLocation.Text = "Your zip package (pif.zip) will be saved in your Course Root Directory."
        '
        'lblPackageType
        '
        Me.lblPackageType.BackColor = System.Drawing.Color.Transparent
        Me.lblPackageType.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPackageType.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPackageType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPackageType.Location = New System.Drawing.Point(200, 64)
        Me.lblPackageType.Name = "lblPackageType"
        Me.lblPackageType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPackageType.Size = New System.Drawing.Size(265, 17)
        Me.lblPackageType.TabIndex = 58
        Me.lblPackageType.Text = "None"
        '
        'lblCTitle
        '
        Me.lblCTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblCTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCTitle.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCTitle.Location = New System.Drawing.Point(200, 112)
        Me.lblCTitle.Name = "lblCTitle"
        Me.lblCTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCTitle.Size = New System.Drawing.Size(265, 17)
        Me.lblCTitle.TabIndex = 57
        Me.lblCTitle.Text = "None"
        '
        'lblCDes
        '
        Me.lblCDes.BackColor = System.Drawing.Color.Transparent
        Me.lblCDes.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCDes.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCDes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCDes.Location = New System.Drawing.Point(200, 136)
        Me.lblCDes.Name = "lblCDes"
        Me.lblCDes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCDes.Size = New System.Drawing.Size(265, 17)
        Me.lblCDes.TabIndex = 56
        Me.lblCDes.Text = "None"
        '
        'lblKey
        '
        Me.lblKey.BackColor = System.Drawing.Color.Transparent
        Me.lblKey.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKey.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKey.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKey.Location = New System.Drawing.Point(200, 160)
        Me.lblKey.Name = "lblKey"
        Me.lblKey.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblKey.Size = New System.Drawing.Size(265, 17)
        Me.lblKey.TabIndex = 55
        Me.lblKey.Text = "None"
        '
        'lblCIndex
        '
        Me.lblCIndex.BackColor = System.Drawing.Color.Transparent
        Me.lblCIndex.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCIndex.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCIndex.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCIndex.Location = New System.Drawing.Point(200, 256)
        Me.lblCIndex.Name = "lblCIndex"
        Me.lblCIndex.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCIndex.Size = New System.Drawing.Size(265, 17)
        Me.lblCIndex.TabIndex = 54
        Me.lblCIndex.Text = "None"
        '
        'lblCRoot
        '
        Me.lblCRoot.BackColor = System.Drawing.Color.Transparent
        Me.lblCRoot.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCRoot.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCRoot.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCRoot.Location = New System.Drawing.Point(200, 232)
        Me.lblCRoot.Name = "lblCRoot"
        Me.lblCRoot.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCRoot.Size = New System.Drawing.Size(265, 17)
        Me.lblCRoot.TabIndex = 53
        Me.lblCRoot.Text = "None"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(40, 88)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(145, 17)
        Me.Label17.TabIndex = 52
        Me.Label17.Text = "SCORM Version"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(40, 256)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(153, 17)
        Me.Label22.TabIndex = 51
        Me.Label22.Text = "SCO Index Page(s)"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(40, 208)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(153, 17)
        Me.Label23.TabIndex = 50
        Me.Label23.Text = "SCORM Type"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Gainsboro
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(40, 160)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(153, 17)
        Me.Label24.TabIndex = 49
        Me.Label24.Text = "Course Keywords"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(40, 136)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(153, 17)
        Me.Label25.TabIndex = 48
        Me.Label25.Text = "Course Description"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(40, 112)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(153, 17)
        Me.Label26.TabIndex = 47
        Me.Label26.Text = "Course Title"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(113, 413)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(409, 14)
        Me.Label10.TabIndex = 86
        Me.Label10.Text = "To continue click Next."
        '
        'lightbox
        '
        Me.lightbox.BackColor = System.Drawing.Color.LimeGreen
        Me.lightbox.BackColor2 = System.Drawing.Color.ForestGreen
        Me.lightbox.BorderColor = System.Drawing.Color.Black
        Me.lightbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lightbox.Curvature = 10
        Me.lightbox.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lightbox.Location = New System.Drawing.Point(251, 179)
        Me.lightbox.Name = "lightbox"
        Me.lightbox.Size = New System.Drawing.Size(83, 40)
        Me.lightbox.TabIndex = 88
        '
        'LinkLabel8
        '
        Me.LinkLabel8.AutoSize = True
        Me.LinkLabel8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel8.Location = New System.Drawing.Point(254, 240)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Size = New System.Drawing.Size(85, 16)
        Me.LinkLabel8.TabIndex = 102
        Me.LinkLabel8.TabStop = True
        Me.LinkLabel8.Text = "What is this?"
        '
        'optAICC
        '
        Me.optAICC.BackColor = System.Drawing.Color.Transparent
        Me.optAICC.Cursor = System.Windows.Forms.Cursors.Default
        Me.optAICC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAICC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optAICC.Location = New System.Drawing.Point(100, 244)
        Me.optAICC.Name = "optAICC"
        Me.optAICC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optAICC.Size = New System.Drawing.Size(81, 24)
        Me.optAICC.TabIndex = 101
        Me.optAICC.Text = "AICC HACP"
        Me.optAICC.UseVisualStyleBackColor = False
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(97, 222)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(148, 14)
        Me.Label67.TabIndex = 103
        Me.Label67.Text = "Other non-SCORM standards"
        '
        'frmWizardInterface
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(584, 399)
        Me.Controls.Add(Me.lightbox)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.cmdFinish)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdBack)
        Me.Controls.Add(Me.tabMainDialog)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(192, 401)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWizardInterface"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Simple SCORM Packager (SSP)"
        CType(Me.picUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDelete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMainDialog.ResumeLayout(False)
        Me._tabMainDialog_TabPage0.ResumeLayout(False)
        Me._tabMainDialog_TabPage0.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.welcomeImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.picCheckMark, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp002.ResumeLayout(False)
        Me.grp002.PerformLayout()
        Me.grp003.ResumeLayout(False)
        Me.grp003.PerformLayout()
        Me.grp004.ResumeLayout(False)
        Me.grp004.PerformLayout()
        Me.grp001.ResumeLayout(False)
        Me.grp001.PerformLayout()
        Me._tabMainDialog_TabPage1.ResumeLayout(False)
        Me._tabMainDialog_TabPage1.PerformLayout()
        Me._tabMainDialog_TabPage2.ResumeLayout(False)
        Me._tabMainDialog_TabPage2.PerformLayout()
        Me.frmAdvOpt.ResumeLayout(False)
        Me.frmAdvOpt.PerformLayout()
        Me._tabMainDialog_TabPage3.ResumeLayout(False)
        Me._tabMainDialog_TabPage3.PerformLayout()
        Me.grpMultiScoFiles.ResumeLayout(False)
        Me._tabMainDialog_TabPage6.ResumeLayout(False)
        Me._tabMainDialog_TabPage6.PerformLayout()
        Me.advSCOOpt.ResumeLayout(False)
        Me.advSCOOpt.PerformLayout()
        Me._tabMainDialog_TabPage7.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me._tabMainDialog_TabPage4.ResumeLayout(False)
        Me._tabMainDialog_TabPage4.PerformLayout()
        Me._tabMainDialog_TabPage5.ResumeLayout(False)
        Me._tabMainDialog_TabPage5.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 

    Public WithEvents lblVersion As System.Windows.Forms.Label
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents cmdNext As System.Windows.Forms.Button
    Public WithEvents cmdFinish As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdBack As System.Windows.Forms.Button
    Public WithEvents welcomeImage As System.Windows.Forms.PictureBox
    Public WithEvents _tabMainDialog_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents lblHeaderBackgroundTab2 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents lblDirectionTextTab1 As System.Windows.Forms.Label
    Public WithEvents Label28 As System.Windows.Forms.Label
    Public WithEvents optScorm2004 As System.Windows.Forms.RadioButton
    Public WithEvents optScorm12 As System.Windows.Forms.RadioButton
    Public WithEvents optScorm2004_3rd As System.Windows.Forms.RadioButton
    Public WithEvents _tabMainDialog_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents lblDirectionTextTab2 As System.Windows.Forms.Label
    Public WithEvents Line3 As System.Windows.Forms.Label
    Public WithEvents lblCourseTitle As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents lblKeywords As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents _Label21_0 As System.Windows.Forms.Label
    Public WithEvents _Label21_1 As System.Windows.Forms.Label
    Public WithEvents _Label21_2 As System.Windows.Forms.Label
    Public WithEvents Label35 As System.Windows.Forms.Label
    Public WithEvents txtCourseTitle As System.Windows.Forms.TextBox
    Public WithEvents txtCourseDescription As System.Windows.Forms.TextBox
    Public WithEvents txtCourseKeywords As System.Windows.Forms.TextBox
    Public WithEvents cmdAdvancedOptions As System.Windows.Forms.Button
    Public WithEvents cboPackageType As System.Windows.Forms.ComboBox
    Public WithEvents cboScoType As System.Windows.Forms.ComboBox
    Public WithEvents txtManifestIdent As System.Windows.Forms.TextBox
    Public WithEvents Label43 As System.Windows.Forms.Label
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents frmAdvOpt As System.Windows.Forms.GroupBox
    Public WithEvents _tabMainDialog_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents txtCourseDir As System.Windows.Forms.TextBox
    Public WithEvents cmdBrowseRoot As System.Windows.Forms.Button
    Public WithEvents Label40 As System.Windows.Forms.Label
    Public WithEvents lblDirectionTextTab3 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Line4 As System.Windows.Forms.Label
    Public WithEvents lblHeaderBackgroundTab3 As System.Windows.Forms.Label
    Public WithEvents _tabMainDialog_TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents Check2 As System.Windows.Forms.CheckBox
    Public WithEvents chkSaveAsZip As System.Windows.Forms.CheckBox
    Public WithEvents txtZipPackageName As System.Windows.Forms.TextBox
    Public WithEvents Label41 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label32 As System.Windows.Forms.Label
    Public WithEvents Label30 As System.Windows.Forms.Label
    Public WithEvents Label29 As System.Windows.Forms.Label
    Public WithEvents Label31 As System.Windows.Forms.Label
    Public WithEvents Line5 As System.Windows.Forms.Label
    Public WithEvents _tabMainDialog_TabPage4 As System.Windows.Forms.TabPage
    Public WithEvents progBar As System.Windows.Forms.ProgressBar
    Public WithEvents Label45 As System.Windows.Forms.Label
    Public WithEvents lblScormVersion As System.Windows.Forms.Label
    Public WithEvents Label42 As System.Windows.Forms.Label
    Public WithEvents Label39 As System.Windows.Forms.Label
    Public WithEvents Label36 As System.Windows.Forms.Label
    Public WithEvents lblScormType As System.Windows.Forms.Label
    Public WithEvents lblManifestIdent As System.Windows.Forms.Label
    Public WithEvents Line6 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents lblFinishInstructions As System.Windows.Forms.Label
    Public WithEvents lblZipProgress As System.Windows.Forms.Label
    Public WithEvents lblZipPackageSaveLocation As System.Windows.Forms.Label
    Public WithEvents lblPackageType As System.Windows.Forms.Label
    Public WithEvents lblCTitle As System.Windows.Forms.Label
    Public WithEvents lblCDes As System.Windows.Forms.Label
    Public WithEvents lblKey As System.Windows.Forms.Label
    Public WithEvents lblCIndex As System.Windows.Forms.Label
    Public WithEvents lblCRoot As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents _tabMainDialog_TabPage5 As System.Windows.Forms.TabPage
    Public WithEvents tabMainDialog As System.Windows.Forms.TabControl
    Public WithEvents Line2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbDisplayPackagedContents As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents grpMultiScoFiles As System.Windows.Forms.GroupBox
    Friend WithEvents lstMultiSco As System.Windows.Forms.ListBox
    Public WithEvents txtCourseIndex As System.Windows.Forms.TextBox
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents picDown As System.Windows.Forms.PictureBox
    Public WithEvents picUp As System.Windows.Forms.PictureBox
    Friend WithEvents picDelete As System.Windows.Forms.PictureBox
    Friend WithEvents _tabMainDialog_TabPage6 As System.Windows.Forms.TabPage
    Public WithEvents txtTitle As System.Windows.Forms.TextBox
    Public WithEvents Label33 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label46 As System.Windows.Forms.Label
    Public WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents _tabMainDialog_TabPage7 As System.Windows.Forms.TabPage
    Public WithEvents Label48 As System.Windows.Forms.Label
    Public WithEvents Label49 As System.Windows.Forms.Label
    Public WithEvents Label50 As System.Windows.Forms.Label
    Public WithEvents btnAdvancedSCOOptions As System.Windows.Forms.Button
    Friend WithEvents advSCOOpt As System.Windows.Forms.GroupBox
    Public WithEvents txtPassingScore As System.Windows.Forms.TextBox
    Public WithEvents Label44 As System.Windows.Forms.Label
    Public WithEvents txtDataFromLMS As System.Windows.Forms.TextBox
    Public WithEvents Label38 As System.Windows.Forms.Label
    Public WithEvents txtParameters As System.Windows.Forms.TextBox
    Public WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Public WithEvents optScorm2004_4th As System.Windows.Forms.RadioButton
    Friend WithEvents cmdBrowseIndex As System.Windows.Forms.Button
    Public WithEvents lblSCOHref As System.Windows.Forms.Label
    Public WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents Label53 As System.Windows.Forms.Label
    Public WithEvents Label54 As System.Windows.Forms.Label
    Public WithEvents Label55 As System.Windows.Forms.Label
    Public WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents grp002 As System.Windows.Forms.GroupBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents lnkImportManifest As System.Windows.Forms.LinkLabel
    Friend WithEvents grp003 As System.Windows.Forms.GroupBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents lnkImportSSPProject As System.Windows.Forms.LinkLabel
    Friend WithEvents grp004 As System.Windows.Forms.GroupBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents lnkImportAICC As System.Windows.Forms.LinkLabel
    Friend WithEvents grp001 As System.Windows.Forms.GroupBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents lnkCreateNewSSPProject As System.Windows.Forms.LinkLabel
    Friend WithEvents picCheckMark As System.Windows.Forms.PictureBox
    Friend WithEvents lstSCOSettings As System.Windows.Forms.ListBox
    Public WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents Label51 As System.Windows.Forms.Label
    Public WithEvents Label62 As System.Windows.Forms.Label
    Public WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Public WithEvents Label64 As System.Windows.Forms.Label
    Public WithEvents Label65 As System.Windows.Forms.Label
    Public WithEvents Label66 As System.Windows.Forms.Label
    Public WithEvents optAICC As System.Windows.Forms.RadioButton
End Class
