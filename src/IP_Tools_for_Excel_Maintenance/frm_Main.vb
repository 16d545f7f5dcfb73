Namespace IP_Tools_for_Excel_Maintenance
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class frm_Main
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These controls are created by InitializeComponent. Each is declared WithEvents, so any
    ''' Handles clause that names one must be renamed with it or the project stops compiling.
    ''' </summary>
    Friend WithEvents lbl_install_state As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_install_Directory As DevComponents.DotNetBar.LabelX
    Friend WithEvents btn_ExcelStartEnable As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lbl_ExcelStartEnable As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ll_whatDoesItDo As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ll_wwwMIDERIA As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lv_listOfOffers As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents lv_listOfOffers_ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txt_offerMsg As System.Windows.Forms.RichTextBox
    Friend WithEvents btn_CheckForOffers As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lbl_Status_licence As DevComponents.DotNetBar.LabelX
    Friend WithEvents RibbonControl1 As DevComponents.DotNetBar.RibbonControl
    Friend WithEvents RibbonPanel_Tab_Status As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonPanel_Tab_License As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents rb_Tab_Status As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents rb_Tab_License As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents Office2007StartButton1 As DevComponents.DotNetBar.Office2007StartButton
    Friend WithEvents RibbonPanel_Tab_About As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonPanel_Tab_Discount As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents rb_Tab_Discounts As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents rb_Tab_About As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents pnl_CTNWad As System.Windows.Forms.Panel
    Friend WithEvents expanel_AvailabilityToExcel As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents btn_DiscountOfferAvailable As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BubbleButton2 As DevComponents.DotNetBar.BubbleButton
    Friend WithEvents btn_GoToBuyNow As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents lbl_ipte_InstalledVersion_text As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_ipte_Maintenance_InstalledVersion_text As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' RunWorkerAsync throws InvalidOperationException while IsBusy is True, so a second check must
    ''' wait for the first to finish. DoWork runs off the UI thread, so controls may only be touched
    ''' from ProgressChanged or RunWorkerCompleted.
    ''' </summary>
    Friend WithEvents bkw_CheckServer_4_mideria_control_file As System.ComponentModel.BackgroundWorker
    Friend WithEvents ll_wwwSupportAndhelpLink As System.Windows.Forms.LinkLabel
    Friend WithEvents pnl_txt_offerMsg As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pnl_txt_offerMsgHeader As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txt_offerMsgHeader As System.Windows.Forms.RichTextBox
    Friend WithEvents chk_NeverAccessWWW As System.Windows.Forms.CheckBox
    Friend WithEvents btn_OfferDoIt As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnl_about_text As DevComponents.DotNetBar.PanelEx
    Friend WithEvents rtb_about_text As System.Windows.Forms.RichTextBox
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btn_GoToBuyNow_onLicenseTab As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnl_license_text As DevComponents.DotNetBar.PanelEx
    Friend WithEvents rtb_license_text As System.Windows.Forms.RichTextBox
    Friend WithEvents RibbonPanel_Tab_LicenseActivation As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents Wizard_Activation As DevComponents.DotNetBar.Wizard
    Friend WithEvents Wizard_Activation_GetLicenseInfo As DevComponents.DotNetBar.WizardPage
    Friend WithEvents rb_Tab_LicenseActivation As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents Wizard_Activation_WelcomePage As DevComponents.DotNetBar.WizardPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_wiz_ActivationCode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lbl_wiz_PurchaseCode As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_wiz_Company As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_wiz_LastName As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_wiz_FirstName As DevComponents.DotNetBar.LabelX
    Friend WithEvents txt_wiz_Company As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_wiz_LastName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_wiz_FirstName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Wizard_Activation_CollectedLicenseInfo As DevComponents.DotNetBar.WizardPage
    Friend WithEvents txt_wiz_orderID As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_wiz_EmailAddress As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lbl_wiz_EmailAddress As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_wid_OrderID As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_wiz_ComputerName As DevComponents.DotNetBar.LabelX
    Friend WithEvents txt_wix_OS_id As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_wiz_Domain As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_wiz_HardwareCode As DevComponents.DotNetBar.LabelX
    Friend WithEvents txt_wiz_HardwareCode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_wiz_ComputerName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_wiz_OS_id As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_wiz_DomainName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Wizard_Activation_InternetReady As DevComponents.DotNetBar.WizardPage
    Friend WithEvents Wizard_Activation_InternetNOTReady As DevComponents.DotNetBar.WizardPage
    Friend WithEvents ProgressBar_InternetActivation As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents lbl_wiz_BeginIntenetActivation As DevComponents.DotNetBar.LabelX
    Friend WithEvents grp_wiz_verification_failed As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_wiz_InternetActivation_verification_error_returned As System.Windows.Forms.RichTextBox
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents grp_wiz_emailActivation As System.Windows.Forms.GroupBox
    Friend WithEvents rtb_wiz_EmailActivationInstruction As System.Windows.Forms.RichTextBox
    Friend WithEvents lbl_EvalNote3 As System.Windows.Forms.Label
    Friend WithEvents pnl_copyright_notice As DevComponents.DotNetBar.PanelEx
    Friend WithEvents rtb_copyright_notice As System.Windows.Forms.RichTextBox
    Friend WithEvents btn_MailToSupport As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SuperValidator1 As DevComponents.DotNetBar.Validator.SuperValidator
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Highlighter1 As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents RequiredFieldValidator1 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents RequiredFieldValidator3 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents RegularExpressionValidator1 As DevComponents.DotNetBar.Validator.RegularExpressionValidator
    Friend WithEvents RequiredFieldValidator2 As DevComponents.DotNetBar.Validator.RequiredFieldValidator
    Friend WithEvents RegularExpressionValidator2 As DevComponents.DotNetBar.Validator.RegularExpressionValidator
    Friend WithEvents RegularExpressionValidator3 As DevComponents.DotNetBar.Validator.RegularExpressionValidator
    Friend WithEvents RibbonPanel_Tab_Utility As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents rb_Tab_Utilities As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents btn_ResetToolBars As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents rtb_UtilitiesTab As System.Windows.Forms.RichTextBox
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager

    ''' <summary>
    ''' String fields here start as Nothing, not an empty string. VB's = "" comparison treats
    ''' Nothing as empty, but calling .Length, .Trim or other members on an unassigned one throws
    ''' NullReferenceException.
    ''' </summary>
    Private _statusMessage As String
    Private _installDirectoryPath As String
    Private _licenseCode As String
    Private _computerNameValue As String
    Private _domainValue As String
    Private _osIdValue As String
    Private _hardwareCodeValue As String
    Private _purchaseCodeValue As String
    Private _emailValue As String
    ''' <summary>
    ''' This path starts with a backslash, so Path.Combine treats it as rooted and returns it
    ''' unchanged, dropping the base folder. Join it by concatenation instead, with a base that has
    ''' no trailing separator.
    ''' </summary>
    Private Const _settingsFilePath As String = "\Fabrikam Software\IP Tools for Excel\ipte_settings.xml"
    Private _settingsTable As Object(,)
    Private Const _expectedSettingsLength As Integer = 203
    Private _webSiteUri As Uri
    Private _activationStatus As String
    Private _serverResponse As String
    Private _offerTitle As String
    Private _offerBody As String
    Private _offerUrl As String
    Private _offerCode As String
    Private _installedVersion As String
    Private _latestVersion As String
    Private _maintenanceVersion As String
    Private _downloadUrl As String
    Private _installPath As String
    Private _excelAddinPath As String
    Private _registryValue As String
    Private _licenseExpiry As String
    Private _trialStatus As String
    Private _lastCheckDate As String
    Private _userNote As String
    ''' <summary>
    ''' Shared, so one array is used by every instance of this form. Assigning it from one instance
    ''' changes it for all of them, and it stays Nothing until something assigns it.
    ''' </summary>
    Private Shared _encryptionKeyBytes As Byte()
    Private _offers As List(Of Offer)
    Private _selectedOfferName As String
    Private _isOfferAvailable As Boolean
    Private _isLicenseValid As Boolean
    Private _pendingMessage As String
    Private _isUpdatePending As Boolean
    Private _activationState As ActivationState
    Private Const _licenseResourceName As String = "mideria.IP Tools for Excel.license"
    ''' <summary>
    ''' This is the lower half of a length pair with _licenseCodeMaxLength (9). Keep this value at
    ''' or below that one when changing either.
    ''' </summary>
    Private Const _licenseCodeMinLength As Integer = 7
    Private Const _licenseCodeMaxLength As Integer = 9
    ''' <summary>
    ''' Both constants use bare line feeds, not CR+LF. A RichTextBox breaks lines on them, but a
    ''' plain multiline TextBox or Label-sized text may not.
    ''' </summary>
    Private Const _doubleNewline As String = vbLf & vbLf
    Private Const _newline As String = vbLf
    Private _messageBox As frmMSGbox
    ''' <summary>
    ''' Because this is declared WithEvents, assigning a new Activator unhooks the Handles-clause
    ''' handlers from the old instance and hooks them to the new one. Setting it to Nothing detaches
    ''' them.
    ''' </summary>
    Friend WithEvents ActivatorWebSite As Activator_reference_local_host.Activator
    ''' <summary>
    ''' Integer fields start at 0, so this counter needs resetting by hand before each new attempt
    ''' sequence if earlier attempts are not meant to count.
    ''' </summary>
    Private _retryCount As Integer
    ''' <summary>
    ''' The byte-array fields are Nothing until assigned. Reading .Length before then throws.
    ''' </summary>
    Private _responseBytes As Byte()
    Private _progressValue As Integer
    Private _activationEmail As String
    Private _activationFlag As Boolean
    Private _isEmailActivation As Boolean
    Private _isLicenseActivated As Boolean
    Private _hardwareCode As String
    Private _machineDomain As String
    Private _isFormLoaded As Boolean
    Private _isWizardCompleted As Boolean
    Private _wizardStep As Integer
    Private _isCheckingOffers As Boolean
    Private _isNeverAccessWww As Boolean
    Private _signatureBytes As Byte()
    Private _hashBytes As Byte()
    Private Const _fixedKeyText As String = "CHANGEME"

    ''' <summary>
    ''' lParam is passed ByRef, so the call receives the address of a 32-bit Integer. Only messages
    ''' whose lParam points to an Int32 fit this signature; a message expecting a handle or a string
    ''' in lParam needs a different declaration. Ansi only affects string marshalling, and this
    ''' signature has no string parameters.
    ''' </summary>
    Private Declare Ansi Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByRef lParam As Integer) As Integer

End Class
End Namespace
