' Calls a remote SOAP licensing service over HTTP and offers each remote operation both as a
' blocking method and as an event-based asynchronous pair. Blocking methods pass their arguments
' by position to Invoke and cast element 0 of the returned array to the declared type. Async
' methods hand the same array to InvokeAsync with a cached completion callback. That callback
' wraps the raw results in a per-operation event-args class and raises the matching Completed
' event. The endpoint comes from application settings at construction, and the Url and
' UseDefaultCredentials properties share a flag so that Windows credentials switched on for a
' localhost endpoint are dropped when the client moves elsewhere.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace IP_Tools_for_Excel_Maintenance.Activator_reference_local_host

    ''' <summary>
    ''' The binding name and namespace here, together with each method's SOAP action attribute, set
    ''' the action header and element namespaces sent on the wire, so they must agree with what the
    ''' service expects.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ActivatorSoap", [Namespace]:="http://licensing-service.example/")>  _
    Public Class Activator
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Holds one completion callback per operation, built on the first async call of that
        ''' operation and reused by every later one instead of allocating a new delegate each time.
        ''' </summary>
        Private HelloOperationCompleted As System.Threading.SendOrPostCallback

        Private VerifyLicenseRequestOperationCompleted As System.Threading.SendOrPostCallback

        Private GenerateAndReturnLicenseOperationCompleted As System.Threading.SendOrPostCallback

        Private VerifyLicenseActivationOperationCompleted As System.Threading.SendOrPostCallback

        Private ServerOnlineOperationCompleted As System.Threading.SendOrPostCallback

        Private ReverseStringOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' False only while default credentials were switched on by the constructor for a localhost
        ''' endpoint; true once a caller sets credentials or the starting endpoint was not local.
        ''' The Url setter reads it to decide whether it may clear credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New
            ' Assigns through the shadowed Url setter below rather than the base property, so the
            ' endpoint passes the same credential check as any later change.
            Me.Url = Global.My.MySettings.Default.ActivatorUrl
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' This must follow the assignment above, because that property's setter has just
                ' set the flag to true; resetting it records that the credentials were chosen
                ' automatically and may be withdrawn by the Url setter.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local endpoint at construction counts as an explicit choice, so for this
                ' instance the Url setter never clears credentials afterwards.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Shadows the base property so that changing the endpoint can withdraw credentials that
        ''' were enabled automatically for localhost.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Clears default credentials only when all three hold: the current URL is local,
                ' no caller has set credentials, and the new URL is not local. Moving from
                ' localhost port 8080 to another host clears them, and moving to localhost port
                ' 9090 keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so that the explicit flag stays false.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Any assignment by a caller, even False, marks credentials as explicit, which stops the
        ''' Url setter from changing them afterwards.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' Each Completed event fires once for every matching async call, whether it succeeded,
        ''' failed or was cancelled, so handlers should check Error and Cancelled before reading
        ''' Result.
        ''' </summary>
        Public Event HelloCompleted As HelloCompletedEventHandler

        Public Event VerifyLicenseRequestCompleted As VerifyLicenseRequestCompletedEventHandler

        Public Event GenerateAndReturnLicenseCompleted As GenerateAndReturnLicenseCompletedEventHandler

        Public Event VerifyLicenseActivationCompleted As VerifyLicenseActivationCompletedEventHandler

        Public Event ServerOnlineCompleted As ServerOnlineCompletedEventHandler

        Public Event ReverseStringCompleted As ReverseStringCompletedEventHandler

        ''' <summary>
        ''' With the document-literal wrapped style, the request element is named after the
        ''' operation and holds one child element per parameter, named after that parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://licensing-service.example/Hello", RequestNamespace:="http://licensing-service.example/", ResponseNamespace:="http://licensing-service.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Hello() As String
            ' The empty array matches an operation with no parameters. Invoke blocks until the
            ' reply arrives and throws on a SOAP fault or a transport error instead of returning.
            Dim results() As Object = Me.Invoke("Hello", New Object(-1) {})
            ' Invoke puts the operation's return value at element 0 of the results array.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub HelloAsync()
            ' Passing Nothing as user state means completions started through this overload carry
            ' no token to tell them apart.
            Me.HelloAsync(Nothing)
        End Sub

        Public Overloads Sub HelloAsync(ByVal userState As Object)
            ' The delegate is created only once, so every HelloAsync call on this instance shares
            ' one callback.
            If (Me.HelloOperationCompleted Is Nothing) Then
                Me.HelloOperationCompleted = AddressOf Me.OnHelloOperationCompleted
            End If
            ' Returns at once; the base class sends the request in the background and later calls
            ' the callback with an InvokeCompletedEventArgs.
            Me.InvokeAsync("Hello", New Object(-1) {}, Me.HelloOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' The base class passes its completion data typed as Object, so it is cast back before the
        ''' results, error, cancellation flag and user state are copied into the typed event args.
        ''' </summary>
        Private Sub OnHelloOperationCompleted(ByVal arg As Object)
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent HelloCompleted(Me, New HelloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End Sub

        ''' <summary>
        ''' The Integer reply is defined by the service; this client passes it through without
        ''' interpreting it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://licensing-service.example/VerifyLicenseRequest", RequestNamespace:="http://licensing-service.example/", ResponseNamespace:="http://licensing-service.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VerifyLicenseRequest(ByVal FunctionEntryNumber As Integer, ByVal ActivationCode As String, ByVal sku As String, ByVal OrderId As String) As Integer
            ' The order in this array must match the method's parameter order, because Invoke
            ' pairs values with request elements by position.
            Dim results() As Object = Me.Invoke("VerifyLicenseRequest", New Object() {FunctionEntryNumber, ActivationCode, sku, OrderId})
            Return CType(results(0),Integer)
        End Function

        Public Overloads Sub VerifyLicenseRequestAsync(ByVal FunctionEntryNumber As Integer, ByVal ActivationCode As String, ByVal sku As String, ByVal OrderId As String)
            ' This delegates with a Nothing user state, in the same way as the other single-state
            ' overloads.
            Me.VerifyLicenseRequestAsync(FunctionEntryNumber, ActivationCode, sku, OrderId, Nothing)
        End Sub

        Public Overloads Sub VerifyLicenseRequestAsync(ByVal FunctionEntryNumber As Integer, ByVal ActivationCode As String, ByVal sku As String, ByVal OrderId As String, ByVal userState As Object)
            If (Me.VerifyLicenseRequestOperationCompleted Is Nothing) Then
                Me.VerifyLicenseRequestOperationCompleted = AddressOf Me.OnVerifyLicenseRequestOperationCompleted
            End If
            ' It sends the same four positional arguments as the blocking version, and the
            ' completion callback is the cached delegate created above.
            Me.InvokeAsync("VerifyLicenseRequest", New Object() {FunctionEntryNumber, ActivationCode, sku, OrderId}, Me.VerifyLicenseRequestOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' It turns the base class's completion data into VerifyLicenseRequestCompletedEventArgs,
        ''' whose Result reads the Integer at element 0.
        ''' </summary>
        Private Sub OnVerifyLicenseRequestOperationCompleted(ByVal arg As Object)
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent VerifyLicenseRequestCompleted(Me, New VerifyLicenseRequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End Sub

        ''' <summary>
        ''' The base64Binary data type on the return value means the license bytes arrive as base64
        ''' text in the XML reply and are decoded into a Byte array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://licensing-service.example/GenerateAndReturnLicense", RequestNamespace:="http://licensing-service.example/", ResponseNamespace:="http://licensing-service.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GenerateAndReturnLicense(ByVal FunctionEntryNumber As Integer, ByVal ActivationCode As String, ByVal sku As String, ByVal OrderId As String, ByVal l_machine_hardware_id As String, ByVal l_machine_name As String, ByVal l_machine_os As String, ByVal l_machine_excel_ver As String, ByVal l_machine_ipte_ver As String, ByVal l_machine_domain As String, ByVal l_user_first_name As String, ByVal l_user_last_name As String, ByVal l_user_email_address As String, ByVal l_user_company As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Fourteen values in signature order: the same four leading arguments as
            ' VerifyLicenseRequest, then six machine fields and four user fields.
            Dim results() As Object = Me.Invoke("GenerateAndReturnLicense", New Object() {FunctionEntryNumber, ActivationCode, sku, OrderId, l_machine_hardware_id, l_machine_name, l_machine_os, l_machine_excel_ver, l_machine_ipte_ver, l_machine_domain, l_user_first_name, l_user_last_name, l_user_email_address, l_user_company})
            ' The decoded bytes are returned unchanged, and reading or storing them is left to the
            ' caller.
            Return CType(results(0),Byte())
        End Function

        Public Overloads Sub GenerateAndReturnLicenseAsync(ByVal FunctionEntryNumber As Integer, ByVal ActivationCode As String, ByVal sku As String, ByVal OrderId As String, ByVal l_machine_hardware_id As String, ByVal l_machine_name As String, ByVal l_machine_os As String, ByVal l_machine_excel_ver As String, ByVal l_machine_ipte_ver As String, ByVal l_machine_domain As String, ByVal l_user_first_name As String, ByVal l_user_last_name As String, ByVal l_user_email_address As String, ByVal l_user_company As String)
            Me.GenerateAndReturnLicenseAsync(FunctionEntryNumber, ActivationCode, sku, OrderId, l_machine_hardware_id, l_machine_name, l_machine_os, l_machine_excel_ver, l_machine_ipte_ver, l_machine_domain, l_user_first_name, l_user_last_name, l_user_email_address, l_user_company, Nothing)
        End Sub

        ''' <summary>
        ''' The argument list must stay identical in order to the blocking method, since both build
        ''' the same positional array.
        ''' </summary>
        Public Overloads Sub GenerateAndReturnLicenseAsync(ByVal FunctionEntryNumber As Integer, ByVal ActivationCode As String, ByVal sku As String, ByVal OrderId As String, ByVal l_machine_hardware_id As String, ByVal l_machine_name As String, ByVal l_machine_os As String, ByVal l_machine_excel_ver As String, ByVal l_machine_ipte_ver As String, ByVal l_machine_domain As String, ByVal l_user_first_name As String, ByVal l_user_last_name As String, ByVal l_user_email_address As String, ByVal l_user_company As String, ByVal userState As Object)
            If (Me.GenerateAndReturnLicenseOperationCompleted Is Nothing) Then
                Me.GenerateAndReturnLicenseOperationCompleted = AddressOf Me.OnGenerateAndReturnLicenseOperationCompleted
            End If
            Me.InvokeAsync("GenerateAndReturnLicense", New Object() {FunctionEntryNumber, ActivationCode, sku, OrderId, l_machine_hardware_id, l_machine_name, l_machine_os, l_machine_excel_ver, l_machine_ipte_ver, l_machine_domain, l_user_first_name, l_user_last_name, l_user_email_address, l_user_company}, Me.GenerateAndReturnLicenseOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' The byte payload stays in the results array until a handler reads Result, which throws
        ''' instead if the call failed.
        ''' </summary>
        Private Sub OnGenerateAndReturnLicenseOperationCompleted(ByVal arg As Object)
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GenerateAndReturnLicenseCompleted(Me, New GenerateAndReturnLicenseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End Sub

        ''' <summary>
        ''' The activation date goes over the wire as a plain string, so its format is whatever the
        ''' caller supplies.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://licensing-service.example/VerifyLicenseActivation", RequestNamespace:="http://licensing-service.example/", ResponseNamespace:="http://licensing-service.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VerifyLicenseActivation(ByVal FunctionEntryNumber As Integer, ByVal ActivationCode As String, ByVal licenseActivationDate As String) As Integer
            ' Three values in parameter order; element 0 of the reply is converted to Integer.
            Dim results() As Object = Me.Invoke("VerifyLicenseActivation", New Object() {FunctionEntryNumber, ActivationCode, licenseActivationDate})
            Return CType(results(0),Integer)
        End Function

        Public Overloads Sub VerifyLicenseActivationAsync(ByVal FunctionEntryNumber As Integer, ByVal ActivationCode As String, ByVal licenseActivationDate As String)
            Me.VerifyLicenseActivationAsync(FunctionEntryNumber, ActivationCode, licenseActivationDate, Nothing)
        End Sub

        Public Overloads Sub VerifyLicenseActivationAsync(ByVal FunctionEntryNumber As Integer, ByVal ActivationCode As String, ByVal licenseActivationDate As String, ByVal userState As Object)
            If (Me.VerifyLicenseActivationOperationCompleted Is Nothing) Then
                Me.VerifyLicenseActivationOperationCompleted = AddressOf Me.OnVerifyLicenseActivationOperationCompleted
            End If
            ' Same three positional arguments as the blocking call, with the cached callback and
            ' the caller's user state.
            Me.InvokeAsync("VerifyLicenseActivation", New Object() {FunctionEntryNumber, ActivationCode, licenseActivationDate}, Me.VerifyLicenseActivationOperationCompleted, userState)
        End Sub

        Private Sub OnVerifyLicenseActivationOperationCompleted(ByVal arg As Object)
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent VerifyLicenseActivationCompleted(Me, New VerifyLicenseActivationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End Sub

        ''' <summary>
        ''' As a reachability probe this still needs a working connection: when the service cannot
        ''' be reached, Invoke throws instead of returning False.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://licensing-service.example/ServerOnline", RequestNamespace:="http://licensing-service.example/", ResponseNamespace:="http://licensing-service.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ServerOnline() As Boolean
            Dim results() As Object = Me.Invoke("ServerOnline", New Object(-1) {})
            ' A False here means the service answered and reported False, which differs from the
            ' exception raised when it does not answer.
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub ServerOnlineAsync()
            Me.ServerOnlineAsync(Nothing)
        End Sub

        Public Overloads Sub ServerOnlineAsync(ByVal userState As Object)
            ' When the host is unreachable, the same failure arrives in ServerOnlineCompleted
            ' through Error rather than as a thrown exception.
            If (Me.ServerOnlineOperationCompleted Is Nothing) Then
                Me.ServerOnlineOperationCompleted = AddressOf Me.OnServerOnlineOperationCompleted
            End If
            Me.InvokeAsync("ServerOnline", New Object(-1) {}, Me.ServerOnlineOperationCompleted, userState)
        End Sub

        Private Sub OnServerOnlineOperationCompleted(ByVal arg As Object)
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ServerOnlineCompleted(Me, New ServerOnlineCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End Sub

        ''' <summary>
        ''' The parameter name This becomes the element name inside the request, so renaming it
        ''' changes the message the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://licensing-service.example/ReverseString", RequestNamespace:="http://licensing-service.example/", ResponseNamespace:="http://licensing-service.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReverseString(ByVal This As String) As String
            ' One string is sent, and the string found at element 0 of the reply is returned.
            Dim results() As Object = Me.Invoke("ReverseString", New Object() {This})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub ReverseStringAsync(ByVal This As String)
            Me.ReverseStringAsync(This, Nothing)
        End Sub

        Public Overloads Sub ReverseStringAsync(ByVal This As String, ByVal userState As Object)
            If (Me.ReverseStringOperationCompleted Is Nothing) Then
                Me.ReverseStringOperationCompleted = AddressOf Me.OnReverseStringOperationCompleted
            End If
            ' The single string is wrapped in a one-element array, matching the blocking call.
            Me.InvokeAsync("ReverseString", New Object() {This}, Me.ReverseStringOperationCompleted, userState)
        End Sub

        Private Sub OnReverseStringOperationCompleted(ByVal arg As Object)
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ReverseStringCompleted(Me, New ReverseStringCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End Sub

        ''' <summary>
        ''' Cancels the pending async call started with the same user state; its Completed event
        ''' then reports Cancelled, and reading Result throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A missing URL returns False before any parsing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' The Uri constructor throws on a malformed string, so a bad settings value makes
            ' construction of the client fail here.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' The port test comes first, and the host comparison uses ordinal rules so the result
            ' does not depend on the current culture.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' This is the handler signature for HelloCompleted. Every operation below has the same
    ''' delegate-and-args pair, and the pairs differ only in the Result type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub HelloCompletedEventHandler(ByVal sender As Object, ByVal e As HelloCompletedEventArgs)

    ''' <summary>
    ''' Carries the raw results array from a finished Hello call alongside the error, cancellation
    ''' flag and user state kept by the base class.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Class HelloCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' This holds InvokeCompletedEventArgs.Results as received, and element 0 is the
        ''' operation's return value.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Because it is Friend, only code in this assembly, such as the client's completion
        ''' callbacks, can create instances.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' RaiseExceptionIfNecessary throws when the call failed or was cancelled, so a
                ' failed call never returns an empty result that looks valid.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for VerifyLicenseRequestCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub VerifyLicenseRequestCompletedEventHandler(ByVal sender As Object, ByVal e As VerifyLicenseRequestCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class VerifyLicenseRequestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The results array from the VerifyLicenseRequest call, with the reply at element 0.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Integer
            Get
                ' This throws for a failed or cancelled call before the cast, so a handler cannot
                ' mistake a failure for a reply of zero.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for GenerateAndReturnLicenseCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GenerateAndReturnLicenseCompletedEventHandler(ByVal sender As Object, ByVal e As GenerateAndReturnLicenseCompletedEventArgs)

    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Class GenerateAndReturnLicenseCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The results array from the license request, with the decoded bytes at element 0.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Byte()
            Get
                ' It throws the stored error here instead of handing back a missing byte array.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for VerifyLicenseActivationCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub VerifyLicenseActivationCompletedEventHandler(ByVal sender As Object, ByVal e As VerifyLicenseActivationCompletedEventArgs)

    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class VerifyLicenseActivationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Integer
            Get
                ' Check Error and Cancelled first, because reading Result after a failed call
                ' throws.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for ServerOnlineCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub ServerOnlineCompletedEventHandler(ByVal sender As Object, ByVal e As ServerOnlineCompletedEventArgs)

    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ServerOnlineCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Boolean
            Get
                ' An unreachable server surfaces here as a thrown error rather than as a False
                ' result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for ReverseStringCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub ReverseStringCompletedEventHandler(ByVal sender As Object, ByVal e As ReverseStringCompletedEventArgs)

    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Class ReverseStringCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' It stores the results array unchanged, and nothing is cast until Result is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' It throws first for a failed or cancelled call, and otherwise returns the reply
                ' string at element 0.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
End Namespace
