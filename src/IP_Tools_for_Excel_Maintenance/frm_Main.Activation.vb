Imports IP_Tools_for_Excel_Maintenance.LogData
Imports IP_Tools_for_Excel_Maintenance.ErrorReporter
Imports IP_Tools_for_Excel_Maintenance.NetworkReachabilityChecker
Imports IP_Tools_for_Excel_Maintenance.IPTools
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.Net.Sockets
Imports System.Net.NetworkInformation
Imports IP_Tools_for_Excel_Maintenance.Tools
Imports System.Net.Mail
Imports IP_Tools_for_Excel_Maintenance.NmapDB
Namespace IP_Tools_for_Excel_Maintenance
<System.ComponentModel.LicenseProvider(GetType(Licensing.ActivationLicenseProvider))> _
Partial Public NotInheritable Class frm_Main
    Inherits Office2007RibbonForm

    ''' <summary>
    ''' Dim fields in a Structure are Public. An unset entry is Nothing, not an empty string.
    ''' </summary>
    Private Structure Offer

        Dim FirstText As String

        Dim SecondText As String

        Dim ThirdText As String

        Dim FourthText As String

        Dim FifthText As String

        Dim SixthText As String

        Dim SeventhText As String

        Dim EighthText As String

        Dim NinthText As String

        Dim TenthText As String

        Dim EleventhText As String

        Dim TwelfthText As String

    End Structure


    ''' <summary>
    ''' A new ActivationState starts with Port 0, every Boolean False and every string Nothing.
    ''' </summary>
    Private Structure ActivationState

        Dim Channel As Channel
        Dim Name As String
        Dim ConnectionInfo As AssemblyInfo
        Dim Address As String
        Dim IsEnabled As Boolean
        Dim Port As Integer
        Dim IsActive As Boolean
        Dim IsSecure As Boolean
        Dim IsDefault As Boolean
        Dim Description As String
        ''' <summary>
        ''' Flags and Mask hold BitArray references, so a copied ActivationState shares the same
        ''' bits with the original. Both start as Nothing and must be created before use.
        ''' </summary>
        Dim Flags As System.Collections.BitArray
        Dim Mask As System.Collections.BitArray
        Dim Label As String

    End Structure

#Region "Licence status"
    ''' <summary>
    ''' The completion handlers below use Handles ActivatorWebSite, which needs ActivatorWebSite to
    ''' be a WithEvents field, so assigning the new client here is what attaches them; this must
    ''' happen before the wizard makes any call.
    ''' </summary>
    Private Sub frm_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.ActivatorWebSite = New Activator_reference_local_host.Activator()
        Me.ShowLicenceStatus()
    End Sub

    Private Sub ShowLicenceStatus()
        _isLicenseActivated = System.ComponentModel.LicenseManager.IsValid(GetType(frm_Main))
        lbl_Status_licence.Text = If(_isLicenseActivated, "Licence status: activated", "Licence status: not activated")
    End Sub
#End Region

#Region "Activation wizard"
    ''' <summary>
    ''' Only Next is checked, so Back always passes. Leaving GetLicenseInfo is blocked while
    ''' SuperValidator1 finds a failing field; otherwise the machine fields are filled so that the
    ''' CollectedLicenseInfo page shows them. Leaving CollectedLicenseInfo is always cancelled, and
    ''' the next page is chosen later in ActivatorWebSite_ServerOnlineCompleted by setting
    ''' SelectedPage.
    ''' </summary>
    Private Sub Wizard_Activation_WizardPageChanging(sender As Object, e As WizardCancelPageChangeEventArgs) Handles Wizard_Activation.WizardPageChanging
        If e.PageChangeSource <> eWizardPageChangeSource.NextButton Then Return
        If e.OldPage Is Wizard_Activation_GetLicenseInfo Then
            e.Cancel = Not SuperValidator1.Validate()
            If Not e.Cancel Then Me.CollectMachineInfo()
        ElseIf e.OldPage Is Wizard_Activation_CollectedLicenseInfo Then
            ' The server's answer decides the next page.
            e.Cancel = True
            ' Each new server sequence starts its own count of proxy-credential repeats.
            _retryCount = 0
            ActivatorWebSite.ServerOnlineAsync()
        End If
    End Sub

    Private Sub CollectMachineInfo()
        txt_wiz_ComputerName.Text = Environment.MachineName
        txt_wiz_OS_id.Text = Environment.OSVersion.VersionString
        txt_wiz_DomainName.Text = IPGlobalProperties.GetIPGlobalProperties().DomainName
        ' The hardware code is the physical address of the first non-loopback adapter that has
        ' one, in the order GetAllNetworkInterfaces lists them. Adapters whose address text is
        ' empty are skipped. If none is left, FirstOrDefault gives Nothing, and the text box shows
        ' that as empty text.
        txt_wiz_HardwareCode.Text = (From adapter In NetworkInterface.GetAllNetworkInterfaces()
                                     Where adapter.NetworkInterfaceType <> NetworkInterfaceType.Loopback
                                     Select address = adapter.GetPhysicalAddress().ToString()
                                     Where address <> "").FirstOrDefault()
    End Sub

    Private Sub ActivatorWebSite_ServerOnlineCompleted(sender As Object, e As Activator_reference_local_host.ServerOnlineCompletedEventArgs) Handles ActivatorWebSite.ServerOnlineCompleted
        ' A 407 answered with credentials repeats the call. Success with True goes to the online
        ' page. Any other error, or False, goes to the email page.
        If Me.RetryWithProxyCredentials(e.Error) Then
            ActivatorWebSite.ServerOnlineAsync()
        ElseIf e.Error Is Nothing AndAlso e.Result Then
            Wizard_Activation.SelectedPage = Wizard_Activation_InternetReady
        Else
            ' The email text gathers every field typed on the licence info page and the four
            ' fields CollectMachineInfo filled, so the user can send by hand what
            ' GenerateAndReturnLicense would have sent.
            rtb_wiz_EmailActivationInstruction.Text = "The licence server cannot be reached from this computer. To activate by email, send this information to support:" & _doubleNewline &
                "First name: " & txt_wiz_FirstName.Text & _newline & "Last name: " & txt_wiz_LastName.Text & _newline &
                "Company: " & txt_wiz_Company.Text & _newline & "Email address: " & txt_wiz_EmailAddress.Text & _newline &
                "Order ID: " & txt_wiz_orderID.Text & _newline & "Activation code: " & txt_wiz_ActivationCode.Text & _newline &
                "Computer name: " & txt_wiz_ComputerName.Text & _newline & "Operating system: " & txt_wiz_OS_id.Text & _newline &
                "Domain: " & txt_wiz_DomainName.Text & _newline & "Hardware code: " & txt_wiz_HardwareCode.Text
            Wizard_Activation.SelectedPage = Wizard_Activation_InternetNOTReady
        End If
    End Sub

    Private Sub Wizard_Activation_FinishButtonClick(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Wizard_Activation.FinishButtonClick
        ' Finish acts only on the online page; on any other page the wizard is left as it is. The
        ' progress bar marks the steps: 1 while verifying, 2 while generating, 3 once the licence
        ' is saved, and 0 after a failure.
        If Wizard_Activation.SelectedPage IsNot Wizard_Activation_InternetReady Then Return
        grp_wiz_verification_failed.Visible = False
        ProgressBar_InternetActivation.Value = 1
        _retryCount = 0
        ' Starts the chain VerifyLicenseRequest, then its completed handler, then
        ' GenerateAndReturnLicense, then its completed handler. Each step starts only from the
        ' previous step's success.
        Me.VerifyLicenseRequest()
    End Sub

    Private Sub VerifyLicenseRequest()
        ' The order ID and activation code are read from the text boxes on every call, so a repeat
        ' after proxy credentials sends the same values again.
        ActivatorWebSite.VerifyLicenseRequestAsync(1, txt_wiz_ActivationCode.Text, _licenseResourceName, txt_wiz_orderID.Text)
    End Sub

    Private Sub ActivatorWebSite_VerifyLicenseRequestCompleted(sender As Object, e As Activator_reference_local_host.VerifyLicenseRequestCompletedEventArgs) Handles ActivatorWebSite.VerifyLicenseRequestCompleted
        If Me.RetryWithProxyCredentials(e.Error) Then
            Me.VerifyLicenseRequest()
        ElseIf e.Error IsNot Nothing Then
            Me.ShowVerificationFailed(e.Error.Message)
        ElseIf e.Result = 0 Then
            Me.ShowVerificationFailed("The licence server did not accept this order ID and activation code (answer " & e.Result & ").")
        Else
            ProgressBar_InternetActivation.Value = 2
            ' The licence request gets its own three proxy repeats.
            _retryCount = 0
            Me.GenerateAndReturnLicense()
        End If
    End Sub

    Private Sub GenerateAndReturnLicense()
        ActivatorWebSite.GenerateAndReturnLicenseAsync(1, txt_wiz_ActivationCode.Text, _licenseResourceName, txt_wiz_orderID.Text, txt_wiz_HardwareCode.Text, txt_wiz_ComputerName.Text, txt_wiz_OS_id.Text, "", _installedVersion, txt_wiz_DomainName.Text, txt_wiz_FirstName.Text, txt_wiz_LastName.Text, txt_wiz_EmailAddress.Text, txt_wiz_Company.Text)
    End Sub

    Private Sub ActivatorWebSite_GenerateAndReturnLicenseCompleted(sender As Object, e As Activator_reference_local_host.GenerateAndReturnLicenseCompletedEventArgs) Handles ActivatorWebSite.GenerateAndReturnLicenseCompleted
        If Me.RetryWithProxyCredentials(e.Error) Then
            Me.GenerateAndReturnLicense()
        ElseIf e.Error IsNot Nothing Then
            Me.ShowVerificationFailed(e.Error.Message)
        ElseIf e.Result Is Nothing OrElse e.Result.Length = 0 Then
            Me.ShowVerificationFailed("The licence server returned no licence.")
        Else
            ' The file receives the activation code, today's date in yyyy-MM-dd form and the
            ' returned licence. ShowLicenceStatus then asks the provider again, so the label
            ' reflects the saved file.
            Licensing.ActivationLicenseProvider.SaveLicenseFile(txt_wiz_ActivationCode.Text, Date.Today.ToString("yyyy-MM-dd"), e.Result)
            ProgressBar_InternetActivation.Value = 3
            Me.ShowLicenceStatus()
        End If
    End Sub

    Private Sub ShowVerificationFailed(ByVal answer As String)
        ' The group stays visible until the next Finish hides it.
        ProgressBar_InternetActivation.Value = 0
        lbl_wiz_InternetActivation_verification_error_returned.Text = answer
        grp_wiz_verification_failed.Visible = True
    End Sub
#End Region

#Region "Proxy credentials"
    ''' <summary>
    ''' True when a call failed with HTTP 407 and the user typed proxy credentials, which are then on
    ''' the client's proxy for the repeat. _retryCount bounds the repeats of one sequence.
    ''' </summary>
    Private Function RetryWithProxyCredentials(ByVal callError As Exception) As Boolean
        Dim webError As Net.WebException = TryCast(callError, Net.WebException)
        Dim response As Net.HttpWebResponse = If(webError Is Nothing, Nothing, TryCast(webError.Response, Net.HttpWebResponse))
        ' Returns False, so the caller treats the error as an ordinary failure, in four cases: the
        ' error is not a WebException, it carries no HTTP response (a refused connection has
        ' none), the status is anything other than 407, or three repeats have already been made
        ' since _retryCount was last reset.
        If response Is Nothing OrElse response.StatusCode <> Net.HttpStatusCode.ProxyAuthenticationRequired OrElse _retryCount >= 3 Then Return False
        ' The repeat is counted before the dialog opens, so a prompt the user leaves empty still
        ' uses up one repeat.
        _retryCount += 1
        Using dialog As New frmProxyPassword()
            dialog.Init()
            dialog.ShowDialog(Me)
            ' An empty user name ends the repeats.
            If dialog.a_UserName = "" Then Return False
            ' When the client has no proxy of its own, the credentials go onto the process-wide
            ' default proxy object, which every request using the default proxy shares. Assigning
            ' it to the client makes the repeat use it explicitly.
            Dim proxy As Net.IWebProxy = If(ActivatorWebSite.Proxy, Net.WebRequest.DefaultWebProxy)
            proxy.Credentials = New Net.NetworkCredential(dialog.a_UserName, dialog.a_PassWord)
            ActivatorWebSite.Proxy = proxy
        End Using
        Return True
    End Function
#End Region
End Class
End Namespace
