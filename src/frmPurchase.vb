''' <summary>
''' The program's start form: it shows the splash, then the wizard, and stays out of sight.
''' The wizard closes it when the wizard itself closes, which ends the program.
''' </summary>
Public Class frmPurchase

    Private Sub frmPurchase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmSplash.Show()
        frmSplash.Refresh()

        frmWizardInterface.Show()
        frmSplash.Hide()
    End Sub

    Private Sub frmPurchase_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.Hide()
    End Sub

End Class
