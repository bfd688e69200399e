<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPublish
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPublish))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkUseCurrentData = New System.Windows.Forms.CheckBox
        Me.chkCreateAnotherPackage = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.lblAddYourOwnLMS = New System.Windows.Forms.LinkLabel
        Me.chkSendToCoggno = New System.Windows.Forms.CheckBox
        Me.OK_Button = New System.Windows.Forms.Button
        Me.btnCloseSSP = New System.Windows.Forms.Button
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkUseCurrentData)
        Me.GroupBox1.Controls.Add(Me.chkCreateAnotherPackage)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 72)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(459, 70)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "New Package Options"
        '
        'chkUseCurrentData
        '
        Me.chkUseCurrentData.AutoSize = True
        Me.chkUseCurrentData.Location = New System.Drawing.Point(36, 42)
        Me.chkUseCurrentData.Name = "chkUseCurrentData"
        Me.chkUseCurrentData.Size = New System.Drawing.Size(272, 17)
        Me.chkUseCurrentData.TabIndex = 4
        Me.chkUseCurrentData.Text = "Use the current data for the new SCORM package?"
        Me.chkUseCurrentData.UseVisualStyleBackColor = True
        '
        'chkCreateAnotherPackage
        '
        Me.chkCreateAnotherPackage.AutoSize = True
        Me.chkCreateAnotherPackage.Location = New System.Drawing.Point(17, 19)
        Me.chkCreateAnotherPackage.Name = "chkCreateAnotherPackage"
        Me.chkCreateAnotherPackage.Size = New System.Drawing.Size(189, 17)
        Me.chkCreateAnotherPackage.TabIndex = 3
        Me.chkCreateAnotherPackage.Text = "Create another SCORM package?"
        Me.chkCreateAnotherPackage.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LinkLabel1)
        Me.GroupBox2.Controls.Add(Me.lblAddYourOwnLMS)
        Me.GroupBox2.Controls.Add(Me.chkSendToCoggno)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 213)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(459, 77)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Deployment Option (Free hosting, testing, publishing, reporting)"
        Me.GroupBox2.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(228, 21)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(124, 13)
        Me.LinkLabel1.TabIndex = 11
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "http://www.coggno.com"
        '
        'lblAddYourOwnLMS
        '
        Me.lblAddYourOwnLMS.AutoSize = True
        Me.lblAddYourOwnLMS.Location = New System.Drawing.Point(18, 48)
        Me.lblAddYourOwnLMS.Name = "lblAddYourOwnLMS"
        Me.lblAddYourOwnLMS.Size = New System.Drawing.Size(199, 13)
        Me.lblAddYourOwnLMS.TabIndex = 10
        Me.lblAddYourOwnLMS.TabStop = True
        Me.lblAddYourOwnLMS.Text = "Add your LMS as a Deployment Option..."
        '
        'chkSendToCoggno
        '
        Me.chkSendToCoggno.AutoSize = True
        Me.chkSendToCoggno.Location = New System.Drawing.Point(21, 19)
        Me.chkSendToCoggno.Name = "chkSendToCoggno"
        Me.chkSendToCoggno.Size = New System.Drawing.Size(205, 17)
        Me.chkSendToCoggno.TabIndex = 7
        Me.chkSendToCoggno.Text = "Publish your package to Coggno LMS"
        Me.chkSendToCoggno.UseVisualStyleBackColor = True
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(393, 157)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 29)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'btnCloseSSP
        '
        Me.btnCloseSSP.Location = New System.Drawing.Point(13, 157)
        Me.btnCloseSSP.Name = "btnCloseSSP"
        Me.btnCloseSSP.Size = New System.Drawing.Size(208, 29)
        Me.btnCloseSSP.TabIndex = 114
        Me.btnCloseSSP.Text = "Just Close Simple SCORM Packager"
        Me.btnCloseSSP.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(26, 24)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(449, 25)
        Me.Label21.TabIndex = 111
        Me.Label21.Text = "Your package was created successfully. What would you like to do now?"
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.White
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label46.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(10, 3)
        Me.Label46.Name = "Label46"
        Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label46.Size = New System.Drawing.Size(401, 17)
        Me.Label46.TabIndex = 110
        Me.Label46.Text = "New Packages and Deployment"
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.White
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label47.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(0, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label47.Size = New System.Drawing.Size(489, 57)
        Me.Label47.TabIndex = 112
        '
        'frmPublish
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(488, 192)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.btnCloseSSP)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPublish"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Finish"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkUseCurrentData As System.Windows.Forms.CheckBox
    Friend WithEvents chkCreateAnotherPackage As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblAddYourOwnLMS As System.Windows.Forms.LinkLabel
    Friend WithEvents chkSendToCoggno As System.Windows.Forms.CheckBox
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label46 As System.Windows.Forms.Label
    Public WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents btnCloseSSP As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents OK_Button As System.Windows.Forms.Button

End Class
