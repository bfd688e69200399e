''' <summary>
''' Dialog for choosing publish options: OK stores the three checkbox states as one comma-joined
''' string in frmWizardInterface.g_DeploymentOptions and closes with an OK result. The "create
''' another package" box controls whether "use current data" can be ticked, both at load and
''' whenever it changes.
''' </summary>
Public Class frmPublish


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The stored options string is made of Boolean text, for example "True,False,True", in the
        ' order create-another, use-current-data, send.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        'Set global variables for SCORM deployment
        frmWizardInterface.g_DeploymentOptions = chkCreateAnotherPackage.Checked & "," & chkUseCurrentData.Checked & "," & chkSendToCoggno.Checked

        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The End statement stops the whole application at once, so no FormClosing handlers run.
    ''' </summary>
    Private Sub btnCloseSSP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseSSP.Click
        End 'close SSP
    End Sub

    Private Sub lblAddYourOwnLMS_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAddYourOwnLMS.LinkClicked
        System.Diagnostics.Process.Start("http://www.belberex.example/ssp_add_lms.php")
    End Sub

    Private Sub frmPublish_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets the dependent checkbox's enabled state from the designer's initial value, because
        ' CheckedChanged does not fire on load.
        If chkCreateAnotherPackage.Checked = True Then
            chkUseCurrentData.Enabled = True
        Else
            chkUseCurrentData.Enabled = False
        End If
    End Sub

    Private Sub chkUseCurrentData_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseCurrentData.CheckedChanged

    End Sub

    Private Sub chkCreateAnotherPackage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCreateAnotherPackage.CheckedChanged
        If chkCreateAnotherPackage.Checked = True Then
            chkUseCurrentData.Enabled = True
        Else
            chkUseCurrentData.Enabled = False
        End If
    End Sub
End Class
