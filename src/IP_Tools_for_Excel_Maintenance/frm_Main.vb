Namespace IP_Tools_for_Excel_Maintenance
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class frm_Main
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso _components IsNot Nothing Then
            ' Runs only when disposing is True, meaning Dispose was called from code rather than
            ' from a finalizer. _components is the container passed to ContextMenuStrip1 and
            ' ErrorProvider1, so disposing it disposes both of them. The Nothing check covers a
            ' form disposed before InitializeComponent has assigned the container.
            _components.Dispose()
        End If
        ' The base call must run whether or not the container existed, because it releases the
        ' window handle and every control in Controls, including RibbonControl1 and everything
        ' nested inside it.
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.RibbonControl1 = New DevComponents.DotNetBar.RibbonControl()
        Me.RibbonPanel_Tab_Status = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonPanel_Tab_License = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonPanel_Tab_LicenseActivation = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonPanel_Tab_Discount = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonPanel_Tab_Utility = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonPanel_Tab_About = New DevComponents.DotNetBar.RibbonPanel()
        Me.rb_Tab_Status = New DevComponents.DotNetBar.RibbonTabItem()
        Me.rb_Tab_License = New DevComponents.DotNetBar.RibbonTabItem()
        Me.rb_Tab_LicenseActivation = New DevComponents.DotNetBar.RibbonTabItem()
        Me.rb_Tab_Discounts = New DevComponents.DotNetBar.RibbonTabItem()
        Me.rb_Tab_Utilities = New DevComponents.DotNetBar.RibbonTabItem()
        Me.rb_Tab_About = New DevComponents.DotNetBar.RibbonTabItem()
        Me.lbl_install_state = New DevComponents.DotNetBar.LabelX()
        Me.lbl_install_Directory = New DevComponents.DotNetBar.LabelX()
        Me.lbl_ipte_InstalledVersion_text = New DevComponents.DotNetBar.LabelX()
        Me.lbl_ipte_Maintenance_InstalledVersion_text = New DevComponents.DotNetBar.LabelX()
        Me.expanel_AvailabilityToExcel = New DevComponents.DotNetBar.ExpandablePanel()
        Me.pnl_CTNWad = New System.Windows.Forms.Panel()
        Me.lbl_ExcelStartEnable = New DevComponents.DotNetBar.LabelX()
        Me.btn_ExcelStartEnable = New DevComponents.DotNetBar.ButtonX()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ll_whatDoesItDo = New System.Windows.Forms.LinkLabel()
        Me.chk_NeverAccessWWW = New System.Windows.Forms.CheckBox()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.lbl_Status_licence = New DevComponents.DotNetBar.LabelX()
        Me.pnl_license_text = New DevComponents.DotNetBar.PanelEx()
        Me.rtb_license_text = New System.Windows.Forms.RichTextBox()
        Me.lbl_EvalNote3 = New System.Windows.Forms.Label()
        Me.btn_GoToBuyNow_onLicenseTab = New DevComponents.DotNetBar.ButtonX()
        Me.Wizard_Activation = New DevComponents.DotNetBar.Wizard()
        Me.Wizard_Activation_WelcomePage = New DevComponents.DotNetBar.WizardPage()
        Me.Wizard_Activation_GetLicenseInfo = New DevComponents.DotNetBar.WizardPage()
        Me.Wizard_Activation_CollectedLicenseInfo = New DevComponents.DotNetBar.WizardPage()
        Me.Wizard_Activation_InternetReady = New DevComponents.DotNetBar.WizardPage()
        Me.Wizard_Activation_InternetNOTReady = New DevComponents.DotNetBar.WizardPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lbl_wiz_FirstName = New DevComponents.DotNetBar.LabelX()
        Me.txt_wiz_FirstName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lbl_wiz_LastName = New DevComponents.DotNetBar.LabelX()
        Me.txt_wiz_LastName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lbl_wiz_Company = New DevComponents.DotNetBar.LabelX()
        Me.txt_wiz_Company = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lbl_wiz_EmailAddress = New DevComponents.DotNetBar.LabelX()
        Me.txt_wiz_EmailAddress = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lbl_wiz_OrderID = New DevComponents.DotNetBar.LabelX()
        Me.txt_wiz_orderID = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lbl_wiz_PurchaseCode = New DevComponents.DotNetBar.LabelX()
        Me.txt_wiz_ActivationCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lbl_wiz_ComputerName = New DevComponents.DotNetBar.LabelX()
        Me.txt_wiz_ComputerName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lbl_wiz_OS_id = New DevComponents.DotNetBar.LabelX()
        Me.txt_wiz_OS_id = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lbl_wiz_Domain = New DevComponents.DotNetBar.LabelX()
        Me.txt_wiz_DomainName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lbl_wiz_HardwareCode = New DevComponents.DotNetBar.LabelX()
        Me.txt_wiz_HardwareCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lbl_wiz_BeginIntenetActivation = New DevComponents.DotNetBar.LabelX()
        Me.ProgressBar_InternetActivation = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.grp_wiz_verification_failed = New System.Windows.Forms.GroupBox()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.lbl_wiz_InternetActivation_verification_error_returned = New System.Windows.Forms.RichTextBox()
        Me.grp_wiz_emailActivation = New System.Windows.Forms.GroupBox()
        Me.rtb_wiz_EmailActivationInstruction = New System.Windows.Forms.RichTextBox()
        Me.lv_listOfOffers = New DevComponents.DotNetBar.Controls.ListViewEx()
        Me.pnl_txt_offerMsgHeader = New DevComponents.DotNetBar.PanelEx()
        Me.txt_offerMsgHeader = New System.Windows.Forms.RichTextBox()
        Me.pnl_txt_offerMsg = New DevComponents.DotNetBar.PanelEx()
        Me.txt_offerMsg = New System.Windows.Forms.RichTextBox()
        Me.btn_CheckForOffers = New DevComponents.DotNetBar.ButtonX()
        Me.btn_OfferDoIt = New DevComponents.DotNetBar.ButtonX()
        Me.btn_DiscountOfferAvailable = New DevComponents.DotNetBar.ButtonX()
        Me.btn_GoToBuyNow = New DevComponents.DotNetBar.ButtonX()
        Me.BubbleButton2 = New DevComponents.DotNetBar.BubbleButton()
        Me.btn_ResetToolBars = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.rtb_UtilitiesTab = New System.Windows.Forms.RichTextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pnl_about_text = New DevComponents.DotNetBar.PanelEx()
        Me.rtb_about_text = New System.Windows.Forms.RichTextBox()
        Me.pnl_copyright_notice = New DevComponents.DotNetBar.PanelEx()
        Me.rtb_copyright_notice = New System.Windows.Forms.RichTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ll_wwwMIDERIA = New System.Windows.Forms.LinkLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ll_wwwSupportAndhelpLink = New System.Windows.Forms.LinkLabel()
        Me.btn_MailToSupport = New DevComponents.DotNetBar.ButtonX()
        Me.lv_listOfOffers_ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager()
        Me.bkw_CheckServer_4_mideria_control_file = New System.ComponentModel.BackgroundWorker()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me._components)
        Me.Highlighter1 = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.SuperValidator1 = New DevComponents.DotNetBar.Validator.SuperValidator()
        Me.RequiredFieldValidator1 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator()
        Me.RequiredFieldValidator2 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator()
        Me.RequiredFieldValidator3 = New DevComponents.DotNetBar.Validator.RequiredFieldValidator()
        Me.RegularExpressionValidator1 = New DevComponents.DotNetBar.Validator.RegularExpressionValidator()
        Me.RegularExpressionValidator2 = New DevComponents.DotNetBar.Validator.RegularExpressionValidator()
        Me.RegularExpressionValidator3 = New DevComponents.DotNetBar.Validator.RegularExpressionValidator()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Items.AddRange(New System.Windows.Forms.Control() {Me.rb_Tab_Status, Me.rb_Tab_License, Me.rb_Tab_LicenseActivation, Me.rb_Tab_Discounts, Me.rb_Tab_Utilities, Me.rb_Tab_About})
        Me.RibbonControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.RibbonPanel_Tab_Status, Me.RibbonPanel_Tab_License, Me.RibbonPanel_Tab_LicenseActivation, Me.RibbonPanel_Tab_Discount, Me.RibbonPanel_Tab_Utility, Me.RibbonPanel_Tab_About})
        '
        'RibbonPanel_Tab_Status
        '
        Me.RibbonPanel_Tab_Status.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel_Tab_Status.Name = "RibbonPanel_Tab_Status"
        Me.RibbonPanel_Tab_Status.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbl_install_state, Me.lbl_install_Directory, Me.lbl_ipte_InstalledVersion_text, Me.lbl_ipte_Maintenance_InstalledVersion_text, Me.expanel_AvailabilityToExcel, Me.chk_NeverAccessWWW})
        '
        'RibbonPanel_Tab_License
        '
        Me.RibbonPanel_Tab_License.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel_Tab_License.Visible = False
        Me.RibbonPanel_Tab_License.Name = "RibbonPanel_Tab_License"
        Me.RibbonPanel_Tab_License.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelX1, Me.lbl_Status_licence, Me.pnl_license_text, Me.lbl_EvalNote3, Me.btn_GoToBuyNow_onLicenseTab})
        '
        'RibbonPanel_Tab_LicenseActivation
        '
        Me.RibbonPanel_Tab_LicenseActivation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel_Tab_LicenseActivation.Visible = False
        Me.RibbonPanel_Tab_LicenseActivation.Name = "RibbonPanel_Tab_LicenseActivation"
        Me.RibbonPanel_Tab_LicenseActivation.Controls.AddRange(New System.Windows.Forms.Control() {Me.Wizard_Activation})
        '
        'RibbonPanel_Tab_Discount
        '
        Me.RibbonPanel_Tab_Discount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel_Tab_Discount.Visible = False
        Me.RibbonPanel_Tab_Discount.Name = "RibbonPanel_Tab_Discount"
        Me.RibbonPanel_Tab_Discount.Controls.AddRange(New System.Windows.Forms.Control() {Me.lv_listOfOffers, Me.pnl_txt_offerMsgHeader, Me.pnl_txt_offerMsg, Me.btn_CheckForOffers, Me.btn_OfferDoIt, Me.btn_DiscountOfferAvailable, Me.btn_GoToBuyNow, Me.BubbleButton2})
        '
        'RibbonPanel_Tab_Utility
        '
        Me.RibbonPanel_Tab_Utility.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel_Tab_Utility.Visible = False
        Me.RibbonPanel_Tab_Utility.Name = "RibbonPanel_Tab_Utility"
        Me.RibbonPanel_Tab_Utility.Controls.AddRange(New System.Windows.Forms.Control() {Me.btn_ResetToolBars, Me.PanelEx1})
        '
        'RibbonPanel_Tab_About
        '
        Me.RibbonPanel_Tab_About.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel_Tab_About.Visible = False
        Me.RibbonPanel_Tab_About.Name = "RibbonPanel_Tab_About"
        Me.RibbonPanel_Tab_About.Controls.AddRange(New System.Windows.Forms.Control() {Me.PictureBox1, Me.pnl_about_text, Me.pnl_copyright_notice, Me.Label3, Me.ll_wwwMIDERIA, Me.Label4, Me.ll_wwwSupportAndhelpLink, Me.btn_MailToSupport})
        '
        'rb_Tab_Status
        '
        Me.rb_Tab_Status.Panel = Me.RibbonPanel_Tab_Status
        Me.rb_Tab_Status.Checked = True
        Me.rb_Tab_Status.Name = "rb_Tab_Status"
        Me.rb_Tab_Status.Text = "Status"
        '
        'rb_Tab_License
        '
        Me.rb_Tab_License.Panel = Me.RibbonPanel_Tab_License
        Me.rb_Tab_License.Name = "rb_Tab_License"
        Me.rb_Tab_License.Text = "License"
        '
        'rb_Tab_LicenseActivation
        '
        Me.rb_Tab_LicenseActivation.Panel = Me.RibbonPanel_Tab_LicenseActivation
        Me.rb_Tab_LicenseActivation.Name = "rb_Tab_LicenseActivation"
        Me.rb_Tab_LicenseActivation.Text = "License activation"
        '
        'rb_Tab_Discounts
        '
        Me.rb_Tab_Discounts.Panel = Me.RibbonPanel_Tab_Discount
        Me.rb_Tab_Discounts.Name = "rb_Tab_Discounts"
        Me.rb_Tab_Discounts.Text = "Discounts"
        '
        'rb_Tab_Utilities
        '
        Me.rb_Tab_Utilities.Panel = Me.RibbonPanel_Tab_Utility
        Me.rb_Tab_Utilities.Name = "rb_Tab_Utilities"
        Me.rb_Tab_Utilities.Text = "Utilities"
        '
        'rb_Tab_About
        '
        Me.rb_Tab_About.Panel = Me.RibbonPanel_Tab_About
        Me.rb_Tab_About.Name = "rb_Tab_About"
        Me.rb_Tab_About.Text = "About"
        '
        'lbl_install_state
        '
        Me.lbl_install_state.Location = New System.Drawing.Point(12, 12)
        Me.lbl_install_state.Name = "lbl_install_state"
        Me.lbl_install_state.Size = New System.Drawing.Size(600, 20)
        Me.lbl_install_state.Text = "Install state:"
        '
        'lbl_install_Directory
        '
        Me.lbl_install_Directory.Location = New System.Drawing.Point(12, 36)
        Me.lbl_install_Directory.Name = "lbl_install_Directory"
        Me.lbl_install_Directory.Size = New System.Drawing.Size(600, 20)
        Me.lbl_install_Directory.Text = "Install directory:"
        '
        'lbl_ipte_InstalledVersion_text
        '
        Me.lbl_ipte_InstalledVersion_text.Location = New System.Drawing.Point(12, 60)
        Me.lbl_ipte_InstalledVersion_text.Name = "lbl_ipte_InstalledVersion_text"
        Me.lbl_ipte_InstalledVersion_text.Size = New System.Drawing.Size(600, 20)
        Me.lbl_ipte_InstalledVersion_text.Text = "Installed version:"
        '
        'lbl_ipte_Maintenance_InstalledVersion_text
        '
        Me.lbl_ipte_Maintenance_InstalledVersion_text.Location = New System.Drawing.Point(12, 84)
        Me.lbl_ipte_Maintenance_InstalledVersion_text.Name = "lbl_ipte_Maintenance_InstalledVersion_text"
        Me.lbl_ipte_Maintenance_InstalledVersion_text.Size = New System.Drawing.Size(600, 20)
        Me.lbl_ipte_Maintenance_InstalledVersion_text.Text = "Maintenance version:"
        '
        'expanel_AvailabilityToExcel
        '
        Me.expanel_AvailabilityToExcel.Location = New System.Drawing.Point(12, 116)
        Me.expanel_AvailabilityToExcel.Name = "expanel_AvailabilityToExcel"
        Me.expanel_AvailabilityToExcel.Size = New System.Drawing.Size(600, 130)
        Me.expanel_AvailabilityToExcel.Text = "Start with Excel"
        Me.expanel_AvailabilityToExcel.Controls.AddRange(New System.Windows.Forms.Control() {Me.pnl_CTNWad})
        '
        'pnl_CTNWad
        '
        Me.pnl_CTNWad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_CTNWad.Name = "pnl_CTNWad"
        Me.pnl_CTNWad.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbl_ExcelStartEnable, Me.btn_ExcelStartEnable, Me.Label1, Me.ll_whatDoesItDo})
        '
        'lbl_ExcelStartEnable
        '
        Me.lbl_ExcelStartEnable.Location = New System.Drawing.Point(8, 8)
        Me.lbl_ExcelStartEnable.Name = "lbl_ExcelStartEnable"
        Me.lbl_ExcelStartEnable.Size = New System.Drawing.Size(400, 20)
        Me.lbl_ExcelStartEnable.Text = "Start the add-in together with Excel."
        '
        'btn_ExcelStartEnable
        '
        Me.btn_ExcelStartEnable.Location = New System.Drawing.Point(8, 36)
        Me.btn_ExcelStartEnable.Name = "btn_ExcelStartEnable"
        Me.btn_ExcelStartEnable.Size = New System.Drawing.Size(160, 26)
        Me.btn_ExcelStartEnable.Text = "Enable Excel start"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.Text = "Not sure?"
        '
        'll_whatDoesItDo
        '
        Me.ll_whatDoesItDo.Location = New System.Drawing.Point(130, 76)
        Me.ll_whatDoesItDo.Name = "ll_whatDoesItDo"
        Me.ll_whatDoesItDo.Size = New System.Drawing.Size(200, 20)
        Me.ll_whatDoesItDo.Text = "What does it do?"
        '
        'chk_NeverAccessWWW
        '
        Me.chk_NeverAccessWWW.Location = New System.Drawing.Point(12, 260)
        Me.chk_NeverAccessWWW.Name = "chk_NeverAccessWWW"
        Me.chk_NeverAccessWWW.Size = New System.Drawing.Size(400, 24)
        Me.chk_NeverAccessWWW.Text = "Never access the web"
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(12, 12)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(600, 24)
        Me.LabelX1.Text = "Licence"
        '
        'lbl_Status_licence
        '
        Me.lbl_Status_licence.Location = New System.Drawing.Point(12, 40)
        Me.lbl_Status_licence.Name = "lbl_Status_licence"
        Me.lbl_Status_licence.Size = New System.Drawing.Size(600, 24)
        Me.lbl_Status_licence.Text = "Licence status:"
        '
        'pnl_license_text
        '
        Me.pnl_license_text.Location = New System.Drawing.Point(12, 70)
        Me.pnl_license_text.Name = "pnl_license_text"
        Me.pnl_license_text.Size = New System.Drawing.Size(600, 180)
        Me.pnl_license_text.Controls.AddRange(New System.Windows.Forms.Control() {Me.rtb_license_text})
        '
        'rtb_license_text
        '
        Me.rtb_license_text.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtb_license_text.ReadOnly = True
        Me.rtb_license_text.Text = "Licence terms"
        Me.rtb_license_text.Name = "rtb_license_text"
        '
        'lbl_EvalNote3
        '
        Me.lbl_EvalNote3.Location = New System.Drawing.Point(12, 260)
        Me.lbl_EvalNote3.Name = "lbl_EvalNote3"
        Me.lbl_EvalNote3.Size = New System.Drawing.Size(600, 20)
        Me.lbl_EvalNote3.Text = "Until it is activated, this copy runs as an evaluation."
        '
        'btn_GoToBuyNow_onLicenseTab
        '
        Me.btn_GoToBuyNow_onLicenseTab.Location = New System.Drawing.Point(12, 290)
        Me.btn_GoToBuyNow_onLicenseTab.Name = "btn_GoToBuyNow_onLicenseTab"
        Me.btn_GoToBuyNow_onLicenseTab.Size = New System.Drawing.Size(140, 26)
        Me.btn_GoToBuyNow_onLicenseTab.Text = "Buy now"
        '
        'Wizard_Activation
        '
        Me.Wizard_Activation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Wizard_Activation.Name = "Wizard_Activation"
        Me.Wizard_Activation.WizardPages.AddRange(New System.Windows.Forms.Control() {Me.Wizard_Activation_WelcomePage, Me.Wizard_Activation_GetLicenseInfo, Me.Wizard_Activation_CollectedLicenseInfo, Me.Wizard_Activation_InternetReady, Me.Wizard_Activation_InternetNOTReady})
        '
        'Wizard_Activation_WelcomePage
        '
        Me.Wizard_Activation_WelcomePage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Wizard_Activation_WelcomePage.Name = "Wizard_Activation_WelcomePage"
        Me.Wizard_Activation_WelcomePage.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label2, Me.Label5, Me.Label6})
        '
        'Wizard_Activation_GetLicenseInfo
        '
        Me.Wizard_Activation_GetLicenseInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Wizard_Activation_GetLicenseInfo.Name = "Wizard_Activation_GetLicenseInfo"
        Me.Wizard_Activation_GetLicenseInfo.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox2, Me.GroupBox3})
        '
        'Wizard_Activation_CollectedLicenseInfo
        '
        Me.Wizard_Activation_CollectedLicenseInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Wizard_Activation_CollectedLicenseInfo.Name = "Wizard_Activation_CollectedLicenseInfo"
        Me.Wizard_Activation_CollectedLicenseInfo.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelX2, Me.GroupBox4})
        '
        'Wizard_Activation_InternetReady
        '
        Me.Wizard_Activation_InternetReady.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Wizard_Activation_InternetReady.NextButtonEnabled = False
        Me.Wizard_Activation_InternetReady.FinishButtonEnabled = True
        Me.Wizard_Activation_InternetReady.Name = "Wizard_Activation_InternetReady"
        Me.Wizard_Activation_InternetReady.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbl_wiz_BeginIntenetActivation, Me.ProgressBar_InternetActivation, Me.grp_wiz_verification_failed})
        '
        'Wizard_Activation_InternetNOTReady
        '
        Me.Wizard_Activation_InternetNOTReady.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Wizard_Activation_InternetNOTReady.NextButtonEnabled = False
        Me.Wizard_Activation_InternetNOTReady.Name = "Wizard_Activation_InternetNOTReady"
        Me.Wizard_Activation_InternetNOTReady.Controls.AddRange(New System.Windows.Forms.Control() {Me.grp_wiz_emailActivation})
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(600, 24)
        Me.Label2.Text = "Licence activation"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(600, 40)
        Me.Label5.Text = "This wizard activates your licence. Have your order ID and activation code ready."
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 92)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(600, 20)
        Me.Label6.Text = "Click Next to continue."
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(12, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(600, 140)
        Me.GroupBox2.Text = "Your details"
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbl_wiz_FirstName, Me.txt_wiz_FirstName, Me.lbl_wiz_LastName, Me.txt_wiz_LastName, Me.lbl_wiz_Company, Me.txt_wiz_Company, Me.lbl_wiz_EmailAddress, Me.txt_wiz_EmailAddress})
        '
        'lbl_wiz_FirstName
        '
        Me.lbl_wiz_FirstName.Location = New System.Drawing.Point(10, 22)
        Me.lbl_wiz_FirstName.Name = "lbl_wiz_FirstName"
        Me.lbl_wiz_FirstName.Size = New System.Drawing.Size(140, 20)
        Me.lbl_wiz_FirstName.Text = "First name:"
        '
        'txt_wiz_FirstName
        '
        Me.txt_wiz_FirstName.TabIndex = 0
        Me.txt_wiz_FirstName.Location = New System.Drawing.Point(160, 20)
        Me.txt_wiz_FirstName.Name = "txt_wiz_FirstName"
        Me.txt_wiz_FirstName.Size = New System.Drawing.Size(300, 22)
        '
        'lbl_wiz_LastName
        '
        Me.lbl_wiz_LastName.Location = New System.Drawing.Point(10, 50)
        Me.lbl_wiz_LastName.Name = "lbl_wiz_LastName"
        Me.lbl_wiz_LastName.Size = New System.Drawing.Size(140, 20)
        Me.lbl_wiz_LastName.Text = "Last name:"
        '
        'txt_wiz_LastName
        '
        Me.txt_wiz_LastName.TabIndex = 1
        Me.txt_wiz_LastName.Location = New System.Drawing.Point(160, 48)
        Me.txt_wiz_LastName.Name = "txt_wiz_LastName"
        Me.txt_wiz_LastName.Size = New System.Drawing.Size(300, 22)
        '
        'lbl_wiz_Company
        '
        Me.lbl_wiz_Company.Location = New System.Drawing.Point(10, 78)
        Me.lbl_wiz_Company.Name = "lbl_wiz_Company"
        Me.lbl_wiz_Company.Size = New System.Drawing.Size(140, 20)
        Me.lbl_wiz_Company.Text = "Company:"
        '
        'txt_wiz_Company
        '
        Me.txt_wiz_Company.TabIndex = 2
        Me.txt_wiz_Company.Location = New System.Drawing.Point(160, 76)
        Me.txt_wiz_Company.Name = "txt_wiz_Company"
        Me.txt_wiz_Company.Size = New System.Drawing.Size(300, 22)
        '
        'lbl_wiz_EmailAddress
        '
        Me.lbl_wiz_EmailAddress.Location = New System.Drawing.Point(10, 106)
        Me.lbl_wiz_EmailAddress.Name = "lbl_wiz_EmailAddress"
        Me.lbl_wiz_EmailAddress.Size = New System.Drawing.Size(140, 20)
        Me.lbl_wiz_EmailAddress.Text = "Email address:"
        '
        'txt_wiz_EmailAddress
        '
        Me.txt_wiz_EmailAddress.TabIndex = 3
        Me.txt_wiz_EmailAddress.Location = New System.Drawing.Point(160, 104)
        Me.txt_wiz_EmailAddress.Name = "txt_wiz_EmailAddress"
        Me.txt_wiz_EmailAddress.Size = New System.Drawing.Size(300, 22)
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(12, 156)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(600, 84)
        Me.GroupBox3.Text = "Your purchase"
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbl_wiz_OrderID, Me.txt_wiz_orderID, Me.lbl_wiz_PurchaseCode, Me.txt_wiz_ActivationCode})
        '
        'lbl_wiz_OrderID
        '
        Me.lbl_wiz_OrderID.Location = New System.Drawing.Point(10, 22)
        Me.lbl_wiz_OrderID.Name = "lbl_wiz_OrderID"
        Me.lbl_wiz_OrderID.Size = New System.Drawing.Size(140, 20)
        Me.lbl_wiz_OrderID.Text = "Order ID:"
        '
        'txt_wiz_orderID
        '
        Me.txt_wiz_orderID.TabIndex = 4
        Me.txt_wiz_orderID.Location = New System.Drawing.Point(160, 20)
        Me.txt_wiz_orderID.Name = "txt_wiz_orderID"
        Me.txt_wiz_orderID.Size = New System.Drawing.Size(300, 22)
        '
        'lbl_wiz_PurchaseCode
        '
        Me.lbl_wiz_PurchaseCode.Location = New System.Drawing.Point(10, 50)
        Me.lbl_wiz_PurchaseCode.Name = "lbl_wiz_PurchaseCode"
        Me.lbl_wiz_PurchaseCode.Size = New System.Drawing.Size(140, 20)
        Me.lbl_wiz_PurchaseCode.Text = "Activation code:"
        '
        'txt_wiz_ActivationCode
        '
        Me.txt_wiz_ActivationCode.TabIndex = 5
        Me.txt_wiz_ActivationCode.Location = New System.Drawing.Point(160, 48)
        Me.txt_wiz_ActivationCode.Name = "txt_wiz_ActivationCode"
        Me.txt_wiz_ActivationCode.Size = New System.Drawing.Size(300, 22)
        '
        'LabelX2
        '
        Me.LabelX2.Location = New System.Drawing.Point(12, 8)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(600, 20)
        Me.LabelX2.Text = "The program collected this information about this computer."
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(12, 34)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(600, 140)
        Me.GroupBox4.Text = "This computer"
        Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbl_wiz_ComputerName, Me.txt_wiz_ComputerName, Me.lbl_wiz_OS_id, Me.txt_wiz_OS_id, Me.lbl_wiz_Domain, Me.txt_wiz_DomainName, Me.lbl_wiz_HardwareCode, Me.txt_wiz_HardwareCode})
        '
        'lbl_wiz_ComputerName
        '
        Me.lbl_wiz_ComputerName.Location = New System.Drawing.Point(10, 22)
        Me.lbl_wiz_ComputerName.Name = "lbl_wiz_ComputerName"
        Me.lbl_wiz_ComputerName.Size = New System.Drawing.Size(140, 20)
        Me.lbl_wiz_ComputerName.Text = "Computer name:"
        '
        'txt_wiz_ComputerName
        '
        Me.txt_wiz_ComputerName.ReadOnly = True
        Me.txt_wiz_ComputerName.Location = New System.Drawing.Point(160, 20)
        Me.txt_wiz_ComputerName.Name = "txt_wiz_ComputerName"
        Me.txt_wiz_ComputerName.Size = New System.Drawing.Size(420, 22)
        '
        'lbl_wiz_OS_id
        '
        Me.lbl_wiz_OS_id.Location = New System.Drawing.Point(10, 50)
        Me.lbl_wiz_OS_id.Name = "lbl_wiz_OS_id"
        Me.lbl_wiz_OS_id.Size = New System.Drawing.Size(140, 20)
        Me.lbl_wiz_OS_id.Text = "Operating system:"
        '
        'txt_wiz_OS_id
        '
        Me.txt_wiz_OS_id.ReadOnly = True
        Me.txt_wiz_OS_id.Location = New System.Drawing.Point(160, 48)
        Me.txt_wiz_OS_id.Name = "txt_wiz_OS_id"
        Me.txt_wiz_OS_id.Size = New System.Drawing.Size(420, 22)
        '
        'lbl_wiz_Domain
        '
        Me.lbl_wiz_Domain.Location = New System.Drawing.Point(10, 78)
        Me.lbl_wiz_Domain.Name = "lbl_wiz_Domain"
        Me.lbl_wiz_Domain.Size = New System.Drawing.Size(140, 20)
        Me.lbl_wiz_Domain.Text = "Domain:"
        '
        'txt_wiz_DomainName
        '
        Me.txt_wiz_DomainName.ReadOnly = True
        Me.txt_wiz_DomainName.Location = New System.Drawing.Point(160, 76)
        Me.txt_wiz_DomainName.Name = "txt_wiz_DomainName"
        Me.txt_wiz_DomainName.Size = New System.Drawing.Size(420, 22)
        '
        'lbl_wiz_HardwareCode
        '
        Me.lbl_wiz_HardwareCode.Location = New System.Drawing.Point(10, 106)
        Me.lbl_wiz_HardwareCode.Name = "lbl_wiz_HardwareCode"
        Me.lbl_wiz_HardwareCode.Size = New System.Drawing.Size(140, 20)
        Me.lbl_wiz_HardwareCode.Text = "Hardware code:"
        '
        'txt_wiz_HardwareCode
        '
        Me.txt_wiz_HardwareCode.ReadOnly = True
        Me.txt_wiz_HardwareCode.Location = New System.Drawing.Point(160, 104)
        Me.txt_wiz_HardwareCode.Name = "txt_wiz_HardwareCode"
        Me.txt_wiz_HardwareCode.Size = New System.Drawing.Size(420, 22)
        '
        'lbl_wiz_BeginIntenetActivation
        '
        Me.lbl_wiz_BeginIntenetActivation.Location = New System.Drawing.Point(12, 12)
        Me.lbl_wiz_BeginIntenetActivation.Name = "lbl_wiz_BeginIntenetActivation"
        Me.lbl_wiz_BeginIntenetActivation.Size = New System.Drawing.Size(600, 20)
        Me.lbl_wiz_BeginIntenetActivation.Text = "The licence server is online. Click Finish to activate over the internet."
        '
        'ProgressBar_InternetActivation
        '
        Me.ProgressBar_InternetActivation.Maximum = 3
        Me.ProgressBar_InternetActivation.Location = New System.Drawing.Point(12, 40)
        Me.ProgressBar_InternetActivation.Name = "ProgressBar_InternetActivation"
        Me.ProgressBar_InternetActivation.Size = New System.Drawing.Size(600, 20)
        '
        'grp_wiz_verification_failed
        '
        Me.grp_wiz_verification_failed.Visible = False
        Me.grp_wiz_verification_failed.Location = New System.Drawing.Point(12, 70)
        Me.grp_wiz_verification_failed.Name = "grp_wiz_verification_failed"
        Me.grp_wiz_verification_failed.Size = New System.Drawing.Size(600, 150)
        Me.grp_wiz_verification_failed.Text = "Activation failed"
        Me.grp_wiz_verification_failed.Controls.AddRange(New System.Windows.Forms.Control() {Me.LabelX3, Me.lbl_wiz_InternetActivation_verification_error_returned})
        '
        'LabelX3
        '
        Me.LabelX3.Location = New System.Drawing.Point(10, 20)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(580, 20)
        Me.LabelX3.Text = "The licence server answered:"
        '
        'lbl_wiz_InternetActivation_verification_error_returned
        '
        Me.lbl_wiz_InternetActivation_verification_error_returned.ReadOnly = True
        Me.lbl_wiz_InternetActivation_verification_error_returned.Location = New System.Drawing.Point(10, 44)
        Me.lbl_wiz_InternetActivation_verification_error_returned.Name = "lbl_wiz_InternetActivation_verification_error_returned"
        Me.lbl_wiz_InternetActivation_verification_error_returned.Size = New System.Drawing.Size(580, 96)
        '
        'grp_wiz_emailActivation
        '
        Me.grp_wiz_emailActivation.Location = New System.Drawing.Point(12, 8)
        Me.grp_wiz_emailActivation.Name = "grp_wiz_emailActivation"
        Me.grp_wiz_emailActivation.Size = New System.Drawing.Size(600, 240)
        Me.grp_wiz_emailActivation.Text = "Activation by email"
        Me.grp_wiz_emailActivation.Controls.AddRange(New System.Windows.Forms.Control() {Me.rtb_wiz_EmailActivationInstruction})
        '
        'rtb_wiz_EmailActivationInstruction
        '
        Me.rtb_wiz_EmailActivationInstruction.ReadOnly = True
        Me.rtb_wiz_EmailActivationInstruction.Location = New System.Drawing.Point(10, 20)
        Me.rtb_wiz_EmailActivationInstruction.Name = "rtb_wiz_EmailActivationInstruction"
        Me.rtb_wiz_EmailActivationInstruction.Size = New System.Drawing.Size(580, 210)
        '
        'lv_listOfOffers
        '
        Me.lv_listOfOffers.View = System.Windows.Forms.View.Details
        Me.lv_listOfOffers.Location = New System.Drawing.Point(12, 12)
        Me.lv_listOfOffers.Name = "lv_listOfOffers"
        Me.lv_listOfOffers.Size = New System.Drawing.Size(220, 240)
        Me.lv_listOfOffers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lv_listOfOffers_ColumnHeader1})
        '
        'pnl_txt_offerMsgHeader
        '
        Me.pnl_txt_offerMsgHeader.Location = New System.Drawing.Point(244, 12)
        Me.pnl_txt_offerMsgHeader.Name = "pnl_txt_offerMsgHeader"
        Me.pnl_txt_offerMsgHeader.Size = New System.Drawing.Size(380, 40)
        Me.pnl_txt_offerMsgHeader.Controls.AddRange(New System.Windows.Forms.Control() {Me.txt_offerMsgHeader})
        '
        'txt_offerMsgHeader
        '
        Me.txt_offerMsgHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_offerMsgHeader.ReadOnly = True
        Me.txt_offerMsgHeader.Text = "Offer"
        Me.txt_offerMsgHeader.Name = "txt_offerMsgHeader"
        '
        'pnl_txt_offerMsg
        '
        Me.pnl_txt_offerMsg.Location = New System.Drawing.Point(244, 58)
        Me.pnl_txt_offerMsg.Name = "pnl_txt_offerMsg"
        Me.pnl_txt_offerMsg.Size = New System.Drawing.Size(380, 194)
        Me.pnl_txt_offerMsg.Controls.AddRange(New System.Windows.Forms.Control() {Me.txt_offerMsg})
        '
        'txt_offerMsg
        '
        Me.txt_offerMsg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txt_offerMsg.ReadOnly = True
        Me.txt_offerMsg.Name = "txt_offerMsg"
        '
        'btn_CheckForOffers
        '
        Me.btn_CheckForOffers.Location = New System.Drawing.Point(12, 262)
        Me.btn_CheckForOffers.Name = "btn_CheckForOffers"
        Me.btn_CheckForOffers.Size = New System.Drawing.Size(140, 26)
        Me.btn_CheckForOffers.Text = "Check for offers"
        '
        'btn_OfferDoIt
        '
        Me.btn_OfferDoIt.Location = New System.Drawing.Point(244, 262)
        Me.btn_OfferDoIt.Name = "btn_OfferDoIt"
        Me.btn_OfferDoIt.Size = New System.Drawing.Size(140, 26)
        Me.btn_OfferDoIt.Text = "Take this offer"
        '
        'btn_DiscountOfferAvailable
        '
        Me.btn_DiscountOfferAvailable.Location = New System.Drawing.Point(394, 262)
        Me.btn_DiscountOfferAvailable.Name = "btn_DiscountOfferAvailable"
        Me.btn_DiscountOfferAvailable.Size = New System.Drawing.Size(160, 26)
        Me.btn_DiscountOfferAvailable.Text = "Discount offer available"
        '
        'btn_GoToBuyNow
        '
        Me.btn_GoToBuyNow.Location = New System.Drawing.Point(12, 296)
        Me.btn_GoToBuyNow.Name = "btn_GoToBuyNow"
        Me.btn_GoToBuyNow.Size = New System.Drawing.Size(140, 26)
        Me.btn_GoToBuyNow.Text = "Buy now"
        '
        'BubbleButton2
        '
        Me.BubbleButton2.Location = New System.Drawing.Point(162, 296)
        Me.BubbleButton2.Name = "BubbleButton2"
        Me.BubbleButton2.Size = New System.Drawing.Size(72, 26)
        Me.BubbleButton2.Text = "Offers"
        '
        'btn_ResetToolBars
        '
        Me.btn_ResetToolBars.Location = New System.Drawing.Point(12, 12)
        Me.btn_ResetToolBars.Name = "btn_ResetToolBars"
        Me.btn_ResetToolBars.Size = New System.Drawing.Size(160, 26)
        Me.btn_ResetToolBars.Text = "Reset toolbars"
        '
        'PanelEx1
        '
        Me.PanelEx1.Location = New System.Drawing.Point(12, 46)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(600, 120)
        Me.PanelEx1.Controls.AddRange(New System.Windows.Forms.Control() {Me.rtb_UtilitiesTab})
        '
        'rtb_UtilitiesTab
        '
        Me.rtb_UtilitiesTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtb_UtilitiesTab.ReadOnly = True
        Me.rtb_UtilitiesTab.Text = "Reset toolbars puts the add-in's toolbars back as they were installed."
        Me.rtb_UtilitiesTab.Name = "rtb_UtilitiesTab"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.My.Resources.Resources.LOGO
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(62, 62)
        '
        'pnl_about_text
        '
        Me.pnl_about_text.Location = New System.Drawing.Point(86, 12)
        Me.pnl_about_text.Name = "pnl_about_text"
        Me.pnl_about_text.Size = New System.Drawing.Size(530, 80)
        Me.pnl_about_text.Controls.AddRange(New System.Windows.Forms.Control() {Me.rtb_about_text})
        '
        'rtb_about_text
        '
        Me.rtb_about_text.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtb_about_text.ReadOnly = True
        Me.rtb_about_text.Text = "IP Tools for Excel Maintenance"
        Me.rtb_about_text.Name = "rtb_about_text"
        '
        'pnl_copyright_notice
        '
        Me.pnl_copyright_notice.Location = New System.Drawing.Point(86, 100)
        Me.pnl_copyright_notice.Name = "pnl_copyright_notice"
        Me.pnl_copyright_notice.Size = New System.Drawing.Size(530, 50)
        Me.pnl_copyright_notice.Controls.AddRange(New System.Windows.Forms.Control() {Me.rtb_copyright_notice})
        '
        'rtb_copyright_notice
        '
        Me.rtb_copyright_notice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtb_copyright_notice.ReadOnly = True
        Me.rtb_copyright_notice.Text = "Copyright notice"
        Me.rtb_copyright_notice.Name = "rtb_copyright_notice"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(86, 162)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(140, 20)
        Me.Label3.Text = "Web site:"
        '
        'll_wwwMIDERIA
        '
        Me.ll_wwwMIDERIA.Location = New System.Drawing.Point(230, 162)
        Me.ll_wwwMIDERIA.Name = "ll_wwwMIDERIA"
        Me.ll_wwwMIDERIA.Size = New System.Drawing.Size(300, 20)
        Me.ll_wwwMIDERIA.Text = "Home page"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(86, 188)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(140, 20)
        Me.Label4.Text = "Support and help:"
        '
        'll_wwwSupportAndhelpLink
        '
        Me.ll_wwwSupportAndhelpLink.Location = New System.Drawing.Point(230, 188)
        Me.ll_wwwSupportAndhelpLink.Name = "ll_wwwSupportAndhelpLink"
        Me.ll_wwwSupportAndhelpLink.Size = New System.Drawing.Size(300, 20)
        Me.ll_wwwSupportAndhelpLink.Text = "Support and help"
        '
        'btn_MailToSupport
        '
        Me.btn_MailToSupport.Location = New System.Drawing.Point(86, 216)
        Me.btn_MailToSupport.Name = "btn_MailToSupport"
        Me.btn_MailToSupport.Size = New System.Drawing.Size(140, 26)
        Me.btn_MailToSupport.Text = "Mail to support"
        '
        'lv_listOfOffers_ColumnHeader1
        '
        Me.lv_listOfOffers_ColumnHeader1.Text = "Offers"
        Me.lv_listOfOffers_ColumnHeader1.Width = 200
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "Open"
        '
        'Highlighter1
        '
        Me.Highlighter1.ContainerControl = Me
        '
        'SuperValidator1
        '
        Me.SuperValidator1.ContainerControl = Me
        Me.SuperValidator1.ErrorProvider = Me.ErrorProvider1
        Me.SuperValidator1.Highlighter = Me.Highlighter1
        Me.SuperValidator1.SetValidator1(Me.txt_wiz_FirstName, Me.RequiredFieldValidator1)
        Me.SuperValidator1.SetValidator1(Me.txt_wiz_LastName, Me.RequiredFieldValidator2)
        Me.SuperValidator1.SetValidator1(Me.txt_wiz_EmailAddress, Me.RequiredFieldValidator3)
        Me.SuperValidator1.SetValidator1(Me.txt_wiz_EmailAddress, Me.RegularExpressionValidator1)
        Me.SuperValidator1.SetValidator1(Me.txt_wiz_orderID, Me.RegularExpressionValidator2)
        Me.SuperValidator1.SetValidator1(Me.txt_wiz_ActivationCode, Me.RegularExpressionValidator3)
        Me.RequiredFieldValidator1.ErrorMessage = "Enter your first name."
        Me.RequiredFieldValidator2.ErrorMessage = "Enter your last name."
        Me.RequiredFieldValidator3.ErrorMessage = "Enter your email address."
        Me.RegularExpressionValidator1.ErrorMessage = "Enter a valid email address."
        Me.RegularExpressionValidator1.ValidationExpression = "^[^@\s]+@[^@\s]+\.[^@\s]+$"
        Me.RegularExpressionValidator2.ErrorMessage = "Enter the order ID from your purchase (letters, digits and dashes)."
        Me.RegularExpressionValidator2.ValidationExpression = "^[A-Za-z0-9-]+$"
        Me.RegularExpressionValidator3.ErrorMessage = "Enter the activation code (" & _licenseCodeMinLength & " to " & _licenseCodeMaxLength & " letters or digits)."
        Me.RegularExpressionValidator3.ValidationExpression = "^[A-Za-z0-9]{" & _licenseCodeMinLength & "," & _licenseCodeMaxLength & "}$"
        '
        'frm_Main
        '
        Me.ClientSize = New System.Drawing.Size(640, 440)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "frm_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IP Tools for Excel Maintenance"
        Me.TextDescription = "Maintenance"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' These controls are created by InitializeComponent. Each is declared WithEvents, so any
    ''' Handles clause that names one must be renamed with it or the project stops compiling.
    ''' </summary>
    Friend WithEvents lbl_install_state As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_install_Directory As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' The button sits in pnl_CTNWad, which fills expanel_AvailabilityToExcel, so collapsing that
    ''' expandable panel hides it together with its label and the "What does it do?" link.
    ''' </summary>
    Friend WithEvents btn_ExcelStartEnable As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lbl_ExcelStartEnable As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ll_whatDoesItDo As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ll_wwwMIDERIA As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The list uses Details view with a single column, lv_listOfOffers_ColumnHeader1. That column
    ''' is 200 wide inside a 220-wide list, so each offer shows as one row under the "Offers"
    ''' header.
    ''' </summary>
    Friend WithEvents lv_listOfOffers As DevComponents.DotNetBar.Controls.ListViewEx
    Friend WithEvents lv_listOfOffers_ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txt_offerMsg As System.Windows.Forms.RichTextBox
    Friend WithEvents btn_CheckForOffers As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lbl_Status_licence As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' This ribbon is the only control added directly to the form, and it is docked to Fill. Each
    ''' RibbonTabItem in its Items is tied to a RibbonPanel through the Panel property. Only
    ''' rb_Tab_Status is Checked, and only its panel is not set Visible = False at start.
    ''' </summary>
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
    ''' <summary>
    ''' The collapsible "Start with Excel" section on the Status tab. chk_NeverAccessWWW is placed
    ''' below it and outside it, so that checkbox stays visible when the section collapses.
    ''' </summary>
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
    ''' <summary>
    ''' The link's text only labels it. A LinkLabel opens nothing by itself, so where a click leads
    ''' is decided by whatever handles LinkClicked. The same applies to ll_wwwMIDERIA and
    ''' ll_whatDoesItDo.
    ''' </summary>
    Friend WithEvents ll_wwwSupportAndhelpLink As System.Windows.Forms.LinkLabel
    Friend WithEvents pnl_txt_offerMsg As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pnl_txt_offerMsgHeader As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txt_offerMsgHeader As System.Windows.Forms.RichTextBox
    Friend WithEvents chk_NeverAccessWWW As System.Windows.Forms.CheckBox
    Friend WithEvents btn_OfferDoIt As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnl_about_text As DevComponents.DotNetBar.PanelEx
    Friend WithEvents rtb_about_text As System.Windows.Forms.RichTextBox
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' This button is separate from btn_GoToBuyNow on the Discounts tab, even though both show "Buy
    ''' now". Giving both the same behaviour means naming both in a Handles clause or calling shared
    ''' code.
    ''' </summary>
    Friend WithEvents btn_GoToBuyNow_onLicenseTab As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnl_license_text As DevComponents.DotNetBar.PanelEx
    Friend WithEvents rtb_license_text As System.Windows.Forms.RichTextBox
    Friend WithEvents RibbonPanel_Tab_LicenseActivation As DevComponents.DotNetBar.RibbonPanel
    ''' <summary>
    ''' Pages are added in this order: Welcome, GetLicenseInfo, CollectedLicenseInfo, InternetReady,
    ''' InternetNOTReady. Plain Next follows that order. Both internet pages set NextButtonEnabled =
    ''' False, and InternetReady also enables Finish, so each of them ends the sequence unless page
    ''' changes are redirected.
    ''' </summary>
    Friend WithEvents Wizard_Activation As DevComponents.DotNetBar.Wizard
    Friend WithEvents Wizard_Activation_GetLicenseInfo As DevComponents.DotNetBar.WizardPage
    Friend WithEvents rb_Tab_LicenseActivation As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents Wizard_Activation_WelcomePage As DevComponents.DotNetBar.WizardPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' The regular-expression validator builds its pattern from the two length constants. With 7
    ''' and 9 the pattern is ^[A-Za-z0-9]{7,9}$. "AB12CD3" (7 characters) passes, "AB12-CD3" fails
    ''' on the dash, and a 10-character code fails on length.
    ''' </summary>
    Friend WithEvents txt_wiz_ActivationCode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lbl_wiz_PurchaseCode As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_wiz_Company As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_wiz_LastName As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_wiz_FirstName As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' SuperValidator1 registers no validator for the company box, so it is the one field on the
    ''' details page that can be left empty.
    ''' </summary>
    Friend WithEvents txt_wiz_Company As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_wiz_LastName As DevComponents.DotNetBar.Controls.TextBoxX
    ''' <summary>
    ''' The first-name and last-name boxes each have a RequiredFieldValidator. Their ErrorMessage
    ''' text is what the user sees when one is empty.
    ''' </summary>
    Friend WithEvents txt_wiz_FirstName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Wizard_Activation_CollectedLicenseInfo As DevComponents.DotNetBar.WizardPage
    ''' <summary>
    ''' The order ID pattern ^[A-Za-z0-9-]+$ allows letters, digits and dashes only. "A1-22" passes,
    ''' while "A1 22" fails on the space.
    ''' </summary>
    Friend WithEvents txt_wiz_orderID As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_wiz_EmailAddress As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lbl_wiz_EmailAddress As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_wiz_OrderID As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_wiz_ComputerName As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_wiz_OS_id As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_wiz_Domain As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbl_wiz_HardwareCode As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' The four boxes on the CollectedLicenseInfo page are ReadOnly and wider (420) than the input
    ''' boxes. The user cannot type into them, so any value they show must be assigned by code.
    ''' </summary>
    Friend WithEvents txt_wiz_HardwareCode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_wiz_ComputerName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_wiz_OS_id As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_wiz_DomainName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Wizard_Activation_InternetReady As DevComponents.DotNetBar.WizardPage
    Friend WithEvents Wizard_Activation_InternetNOTReady As DevComponents.DotNetBar.WizardPage
    ''' <summary>
    ''' Maximum is 3, so with a minimum of 0 each step of one fills a third of the bar. A Value of 1
    ''' shows one third, and 3 shows it full.
    ''' </summary>
    Friend WithEvents ProgressBar_InternetActivation As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents lbl_wiz_BeginIntenetActivation As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' The group starts with Visible = False, so the server's answer and its caption stay hidden
    ''' until code sets Visible to True.
    ''' </summary>
    Friend WithEvents grp_wiz_verification_failed As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Despite its lbl_ prefix, this is a read-only RichTextBox of 580 by 96. A multi-line answer
    ''' therefore scrolls inside it instead of being cut off as a label would.
    ''' </summary>
    Friend WithEvents lbl_wiz_InternetActivation_verification_error_returned As System.Windows.Forms.RichTextBox
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents grp_wiz_emailActivation As System.Windows.Forms.GroupBox
    Friend WithEvents rtb_wiz_EmailActivationInstruction As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' The evaluation note sits on the License tab between the licence text panel and
    ''' btn_GoToBuyNow_onLicenseTab.
    ''' </summary>
    Friend WithEvents lbl_EvalNote3 As System.Windows.Forms.Label
    Friend WithEvents pnl_copyright_notice As DevComponents.DotNetBar.PanelEx
    Friend WithEvents rtb_copyright_notice As System.Windows.Forms.RichTextBox
    Friend WithEvents btn_MailToSupport As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' Failures are reported in two ways at once: through ErrorProvider1's icon and through
    ''' Highlighter1's coloured border. Both are attached to this form as their container.
    ''' </summary>
    Friend WithEvents SuperValidator1 As DevComponents.DotNetBar.Validator.SuperValidator
    ''' <summary>
    ''' Created with _components, so Dispose releases it. Its setup is wrapped in BeginInit and
    ''' EndInit through ISupportInitialize.
    ''' </summary>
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
    ''' <summary>
    ''' A two-dimensional array, so every access needs two subscripts. It stays Nothing until
    ''' assigned, and its Object elements must be converted before use as a typed value.
    ''' </summary>
    Private _settingsTable As Object(,)
    Private Const _expectedSettingsLength As Integer = 203
    ''' <summary>
    ''' Nothing until assigned. Building a Uri from a malformed string throws UriFormatException, so
    ''' it is only set from text that parses.
    ''' </summary>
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
    ''' <summary>
    ''' Nothing until a new List is assigned, so calling Add or Count first throws
    ''' NullReferenceException.
    ''' </summary>
    Private _offers As List(Of Offer)
    Private _selectedOfferName As String
    Private _isOfferAvailable As Boolean
    ''' <summary>
    ''' Boolean fields start False, so the licence counts as not valid and no offer as available
    ''' until code sets them.
    ''' </summary>
    Private _isLicenseValid As Boolean
    Private _pendingMessage As String
    Private _isUpdatePending As Boolean
    ''' <summary>
    ''' An enum field starts as the value 0 of ActivationState. That holds even if no named member
    ''' has that value.
    ''' </summary>
    Private _activationState As ActivationState
    Private Const _licenseResourceName As String = "mideria.IP Tools for Excel.license"
    ''' <summary>
    ''' This is the lower half of a length pair with _licenseCodeMaxLength (9). Keep this value at
    ''' or below that one when changing either.
    ''' </summary>
    Private Const _licenseCodeMinLength As Integer = 7
    ''' <summary>
    ''' Both length constants feed the validator's {min,max} quantifier and its error message.
    ''' Raising the minimum above this value makes the quantifier read like {10,9}, which .NET Regex
    ''' rejects with an ArgumentException.
    ''' </summary>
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
