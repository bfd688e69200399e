' Declares one part of a partial Windows Forms class: a constructor and Dispose override, control
' fields wired with WithEvents, and a large set of form-level fields for project, manifest and
' display-text state. Construction runs the base Form constructor and then InitializeComponent.
' Dispose releases the component container before handing off to the base form. Apart from the SCO
' collection and the debug flag, the fields have no initializers, so they start as Nothing or
' False until other members of the class assign them.
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.IO.Compression
Imports Ionic.Zip

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmWizardInterface
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	Public Sub New()
		' A VB constructor must call the base constructor as its first statement, so the Form
		' itself exists before InitializeComponent adds controls to it.
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Owned components are released only when Disposing is True, meaning an explicit Dispose
		' call; on the finalizer path (False) other managed objects may already be finalized, so
		' they are left alone.
		If Disposing Then
			' components stays Nothing until something assigns it, so this guard avoids a
			' NullReferenceException on a form that never created the container.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base Form is disposed in both the explicit and finalizer cases, and last, after the
		' owned components are gone.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' These two are Public rather than Friend, so code outside the assembly can reach the tooltip
	''' and open-file dialog through the form instance.
	''' </summary>
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public dlgCommonOpen As System.Windows.Forms.OpenFileDialog
	''' <summary>
	''' Because these fields are WithEvents, Handles clauses attach to them, and assigning a new
	''' control to one moves those handlers from the old instance to the new one.
	''' </summary>
	Friend WithEvents Label34 As System.Windows.Forms.Label
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents lblLaunchManifest As System.Windows.Forms.LinkLabel
	Friend WithEvents Label61 As System.Windows.Forms.Label
	Friend WithEvents btnJumpToTabModify As System.Windows.Forms.Button
	Friend WithEvents btnJumpToTabAdd As System.Windows.Forms.Button
	Friend WithEvents lblProjectName As System.Windows.Forms.Label
	Friend WithEvents cboTimeLimitAction As System.Windows.Forms.ComboBox
	Friend WithEvents LinkLabel6 As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkLabel7 As System.Windows.Forms.LinkLabel
	Friend WithEvents lblUpdateLink As System.Windows.Forms.LinkLabel
	Friend WithEvents lstMultiSco_href As System.Windows.Forms.ListBox
	Friend WithEvents lstSCOSettings_href As System.Windows.Forms.ListBox
	Friend WithEvents Label63 As System.Windows.Forms.Label
	Friend WithEvents Timer1 As System.Windows.Forms.Timer
	Friend WithEvents lightbox As SSP.lightbox
	Friend WithEvents Label67 As System.Windows.Forms.Label
	Friend WithEvents LinkLabel8 As System.Windows.Forms.LinkLabel
#End Region

    ' From SSP Interface
    Public g_SSPProjectFilePath As String
    Public g_DeploymentOptions As String

    ' Generate SSP Files
    Private g_objSCOCollection As New SCOObjectCollection()
    ''' <summary>
    ''' Starts False, so the form counts as not finished until some member sets it.
    ''' </summary>
    Private g_bIsFinished As Boolean

    ' Project Properties
    Public g_sProjectName As String
    Private g_sCourseTitle As String
    Private g_sCourseDescription As String
    Private g_sCourseKeywords As String
    Private g_sCourseLocation As String
    Private g_sCourseIndex As String
    Private g_sSaveToDir As String

    ' Manifest Properties
    Private g_bIsSCORM12 As Boolean
    Private g_bIsSCORM2004 As Boolean
    Private g_bIsSCORM2004_3rd As Boolean
    Private g_bIsSCORM2004_4th As Boolean

    Private g_bIsAicc As Boolean
    Private g_sScormVersion As String
    Private g_sScormType As String
    Private g_sPackageType As String
    Private g_sManifestIdent As String

    Private g_strManifestHeader12 As String
    Private g_strManifestHeader2004_2 As String
    Private g_strManifestHeader2004_3 As String

    ''' <summary>
    ''' Besides the SCO collection, this is the only field with an initial value; it starts True, so
    ''' any test of it takes the debug branch unless it is set to False.
    ''' </summary>
    Public g_blnDebugMode As Boolean = True
    Public g_strReleaseVersion As String

    Private g_strXSD12Folder As String
    Private g_strXSD2004_2Folder As String
    Private g_strXSD2004_3Folder As String

    Public g_strLoadingScreen As String

    Private g_bSaveSettings As Boolean

    Private g_sWrap As String
    Private g_sQuoteMark As String

    ''' <summary>
    ''' These String fields start as Nothing, not "". Concatenation treats Nothing as empty, but
    ''' calling a member on one, such as .Length, throws.
    ''' </summary>
    Private g_global_continue_message As String
    Private g_global_complete_message As String

    Private g_button_next As String
    Private g_button_back As String
    Private g_button_cancel As String
    Private g_button_finish As String

    Private g_links_news_updates_link As String
    Private g_links_help_links As String

    Private g_global_required As String
    Private g_global_course_title As String
    Private g_global_course_description As String
    Private g_global_course_keywords As String
    Private g_global_comma_separated As String
    Private g_global_SCORM_version As String
    Private g_global_manifest_identifier As String
    Private g_global_advanced_options As String
    Private g_button_hide_advanced As String
    Private g_button_show_advanced As String
    Private g_global_scorm_type As String
    Private g_global_root As String
    Private g_global_index As String
    Private g_global_save_package As String
    Private g_global_package_name As String
    Private g_global_none As String
    Private g_global_what_is_SCORM_4_ed As String
    Private g_global_what_is_SCORM_3_ed As String
    Private g_global_what_is_SCORM_2_ed As String
    Private g_global_what_is_SCORM_12_ed As String
    Private g_global_what_is_AICC As String
    Private g_global_SCORM_selection As String
    Private g_global_select_folder As String
    Private g_global_invalid_command As String
    Private g_global_browse_for_file As String
    Private g_global_browse_for_folder As String
    ''' <summary>
    ''' These arrays have no bounds and stay Nothing until a ReDim or array assignment, so indexing
    ''' them or reading Length before that throws.
    ''' </summary>
    Private g_aryHeader_top() As String
    Private g_aryHeader_bottom() As String
    Private g_global_your_zip As String
    Private g_global_will_be_saved As String
    Private g_global_error_path_not_in_root As String
    Private g_global_package_complete As String
    Private g_global_create_another_package As String
    Private g_global_thank_you_for_using As String
    Private g_global_analyze_dir As String
    Private g_global_adding_resources As String
    Private g_global_dir_not_in_course As String
    Private g_global_create_scorm_files As String
    Private g_global_del_xsd As String
    Private g_global_add_xsd_04 As String
    Private g_global_add_xsd_12 As String
    Private g_global_create_md As String
    Private g_global_create_mst As String
    Private g_global_package_type As String
    Private g_global_zip_progress As String
    Public g_global_creating_zip As String

    Private g_global_clearPreviousCourseData As String
    ''' <summary>
    ''' Like the header arrays, this is Nothing until it is sized or assigned.
    ''' </summary>
    Private g_delete_aryFileToDelete() As String

    ''' <summary>
    ''' Starts False, so an update check is off unless something turns it on.
    ''' </summary>
    Private g_checkUpdates As Boolean

End Class
