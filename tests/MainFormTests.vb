Imports DevComponents.DotNetBar

Public Class MainFormTests

    ''' <summary>Opens frm_Main with the licence server at this address and no licence file unless given.</summary>
    Private Shared Function Open(ByVal serverUrl As String, Optional ByVal licenceFile As String = Nothing) As frm_Main
        ' The settings and LicenseFilePath are shared static state, so each Open overwrites them
        ' for every form created afterwards. The default path is a random temp name with no file
        ' behind it, which means no licence.
        My.MySettings.Default.ActivatorUrl = serverUrl
        ActivationLicenseProvider.LicenseFilePath = If(licenceFile, IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N")))
        Dim form As New frm_Main()
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Nothing listens on this port, so every server call fails with a WebException that is not a
    ''' 407. RetryWithProxyCredentials declines it, and the wizard ends on the email page.
    ''' </summary>
    Private Shared Function NoServer() As String
        Return "http://localhost:" & LicenceServerStandIn.FreePort() & "/Activator.asmx"
    End Function

    ''' <summary>
    ''' Opens the activation tab, moves from the welcome page to the info page, fills the fields and
    ''' presses Next, which runs SuperValidator1. Valid input lands on CollectedLicenseInfo and
    ''' invalid input stays put. The default arguments are accepted values.
    ''' </summary>
    Private Shared Sub TypeLicenceInfo(ByVal form As frm_Main, Optional ByVal firstName As String = "Ann", Optional ByVal email As String = "ann@example.com", Optional ByVal activationCode As String = "ABC1234")
        form.rb_Tab_LicenseActivation.PerformClick()
        form.Wizard_Activation.NavigateNext()
        form.txt_wiz_FirstName.Text = firstName
        form.txt_wiz_LastName.Text = "Lee"
        form.txt_wiz_Company.Text = "Contoso"
        form.txt_wiz_EmailAddress.Text = email
        form.txt_wiz_orderID.Text = "ORDER-42"
        form.txt_wiz_ActivationCode.Text = activationCode
        form.Wizard_Activation.NavigateNext()
    End Sub

    <Fact>
    Public Sub StartShowsSixTabsEachWithItsPanel()
        ' This uses the default instance rather than Open, so ActivatorUrl and LicenseFilePath
        ' hold whatever an earlier test last set.
        Dim form As frm_Main = My.MyProject.Forms.frm_Main
        form.Show()
        ' Items returns the controls in the ribbon's tab strip, so the count is the number of tab
        ' buttons.
        Assert.Equal(6, form.RibbonControl1.Items.Count)
        Assert.True(form.lbl_install_state.Visible)
        form.rb_Tab_About.PerformClick()
        ' Clicking a tab checks it and shows its panel. The other tabs, as radio buttons in the
        ' same strip, uncheck and hide theirs.
        Assert.True(form.RibbonPanel_Tab_About.Visible)
        Assert.False(form.RibbonPanel_Tab_Status.Visible)
        Assert.True(form.btn_MailToSupport.Visible)
        form.rb_Tab_LicenseActivation.PerformClick()
        Assert.Same(form.Wizard_Activation_WelcomePage, form.Wizard_Activation.SelectedPage)
        form.Wizard_Activation.ButtonNext.PerformClick()
        Assert.Same(form.Wizard_Activation_GetLicenseInfo, form.Wizard_Activation.SelectedPage)
        form.Close()
    End Sub

    <Fact>
    Public Sub LicenceStatusIsNotActivatedWithoutAFileOrWhenTheServerRefusesIt()
        Using form As frm_Main = Open(NoServer())
            Assert.Contains("not activated", form.lbl_Status_licence.Text)
        End Using
        Dim licenceFile As String = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(licenceFile, New String() {"ABC1234", "2026-12-15", Convert.ToBase64String(New Byte() {1, 2, 3})})
        Using server As New LicenceServerStandIn(), form As frm_Main = Open(server.Url, licenceFile)
            Assert.Contains("not activated", form.lbl_Status_licence.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LicenceInfoPageKeepsTheUserWhileAFieldIsEmptyOrMalformed()
        ' Each case breaks one field: an empty first name, an address without @, a six-character
        ' code and a ten-character code. Every one keeps the wizard on the info page.
        For Each bad As String() In {New String() {"", "ann@example.com", "ABC1234"}, New String() {"Ann", "ann.example.com", "ABC1234"}, New String() {"Ann", "ann@example.com", "ABC123"}, New String() {"Ann", "ann@example.com", "ABC123456X"}}
            Using form As frm_Main = Open(NoServer())
                TypeLicenceInfo(form, bad(0), bad(1), bad(2))
                Assert.Same(form.Wizard_Activation_GetLicenseInfo, form.Wizard_Activation.SelectedPage)
            End Using
        Next
        Using form As frm_Main = Open(NoServer())
            ' Here only the first name fails, so ErrorProvider1 holds a message for that field.
            ' After it is filled, Next reaches CollectedLicenseInfo, and CollectMachineInfo has
            ' run.
            TypeLicenceInfo(form, "", "ann@example.com", "ABC123456")
            Assert.NotEqual("", form.ErrorProvider1.GetError(form.txt_wiz_FirstName))
            form.txt_wiz_FirstName.Text = "Ann"
            form.Wizard_Activation.NavigateNext()
            Assert.Same(form.Wizard_Activation_CollectedLicenseInfo, form.Wizard_Activation.SelectedPage)
            Assert.Equal(Environment.MachineName, form.txt_wiz_ComputerName.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FinishingOnlineEndsWithTheServersRefusal()
        Using server As New LicenceServerStandIn(), form As frm_Main = Open(server.Url)
            TypeLicenceInfo(form)
            form.Wizard_Activation.NavigateNext()
            LicenceServerStandIn.WaitFor(Function() form.Wizard_Activation.SelectedPage Is form.Wizard_Activation_InternetReady)
            form.Wizard_Activation.ButtonFinish.PerformClick()
            LicenceServerStandIn.WaitFor(Function() form.grp_wiz_verification_failed.Visible)
            Assert.Contains("answer 0", form.lbl_wiz_InternetActivation_verification_error_returned.Text)
            Assert.Contains("not activated", form.lbl_Status_licence.Text)
        End Using
    End Sub

    <Fact>
    Public Sub WithoutAServerTheWizardEndsOnEmailInstructionsWithTheTypedData()
        Using form As frm_Main = Open(NoServer())
            TypeLicenceInfo(form)
            ' The ServerOnline call fails with no server listening, so the completed handler
            ' writes the email text and selects InternetNOTReady.
            form.Wizard_Activation.NavigateNext()
            LicenceServerStandIn.WaitFor(Function() form.Wizard_Activation.SelectedPage Is form.Wizard_Activation_InternetNOTReady)
            For Each typed As String In {"Ann", "Lee", "Contoso", "ann@example.com", "ORDER-42", "ABC1234", Environment.MachineName}
                Assert.Contains(typed, form.rtb_wiz_EmailActivationInstruction.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ProxyDemandingAuthenticationGetsTheDialogsCredentialsOnTheRepeat()
        Dim systemProxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        Using server As New LicenceServerStandIn("proxyuser", "secret"), form As frm_Main = Open(NoServer())
            Net.WebRequest.DefaultWebProxy = New ProxyAt(New Uri(server.Url))
            Dim asked As Integer = 0
            ' The proxy dialog is modal, so it is answered from a Windows Forms Timer whose Tick
            ' still runs inside the modal loop; the Tick fills the credentials and clicks OK.
            Dim answerDialog As New Timer With {.Interval = 50}
            AddHandler answerDialog.Tick, Sub()
                                              For Each dialog As frmProxyPassword In Application.OpenForms.OfType(Of frmProxyPassword)().Where(Function(f) f.Visible).ToList()
                                                  asked += 1
                                                  dialog.txt_uname.Text = "proxyuser"
                                                  dialog.txt_password.Text = "secret"
                                                  dialog.btn_ok.PerformClick()
                                              Next
                                          End Sub
            answerDialog.Start()
            Try
                form.ActivatorWebSite.Url = server.Url
                TypeLicenceInfo(form)
                form.Wizard_Activation.NavigateNext()
                ' The first ServerOnline gets a 407, the dialog's credentials go onto ProxyAt, and
                ' the repeat succeeds with True. So the dialog is asked for exactly once, and the
                ' wizard lands on InternetReady.
                LicenceServerStandIn.WaitFor(Function() form.Wizard_Activation.SelectedPage IsNot form.Wizard_Activation_CollectedLicenseInfo)
                Assert.Equal(1, asked)
                Assert.Same(form.Wizard_Activation_InternetReady, form.Wizard_Activation.SelectedPage)
            Finally
                answerDialog.Dispose()
                Net.WebRequest.DefaultWebProxy = systemProxy
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' This machine's proxy, set at the stand-in; a WebProxy would not be used for a localhost address.
    ''' </summary>
    Private Class ProxyAt
        Implements Net.IWebProxy
        Private ReadOnly _address As Uri
        Public Sub New(ByVal address As Uri)
            _address = address
        End Sub
        Public Property Credentials As Net.ICredentials Implements Net.IWebProxy.Credentials
        Public Function GetProxy(ByVal destination As Uri) As Uri Implements Net.IWebProxy.GetProxy
            Return _address
        End Function
        Public Function IsBypassed(ByVal host As Uri) As Boolean Implements Net.IWebProxy.IsBypassed
            Return False
        End Function
    End Class
End Class
