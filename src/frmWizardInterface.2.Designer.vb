Partial Class frmWizardInterface
    Inherits System.Windows.Forms.Form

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
End Class
