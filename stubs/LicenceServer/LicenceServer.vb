' Stand-in for the licensing web service that the program's Activator client calls: it answers
' SOAP 1.1 requests for http://licensing-service.example/ on localhost. As a licence server it
' always refuses. Started with a proxy user name and password, it also stands in for a proxy
' that demands authentication (HTTP 407) from every request that lacks those credentials.
' Usage: LicenceServer.exe [port] [proxyUser proxyPassword]
Module LicenceServer

    ''' <summary>The port of the program's ActivatorUrl setting.</summary>
    Private Const DefaultPort As Integer = 8731
    Private ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private ReadOnly Service As XNamespace = "http://licensing-service.example/"

    Sub Main(ByVal args As String())
        Dim port As Integer = If(args.Length > 0, Integer.Parse(args(0)), DefaultPort)
        Dim proxyCredentials As String = Nothing
        If args.Length > 2 Then proxyCredentials = "Basic " & Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(args(1) & ":" & args(2)))
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://localhost:" & port & "/")
        listener.Start()
        Console.WriteLine("Licence server stand-in listening on http://localhost:" & port & "/")
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                Answer(context, proxyCredentials)
            Catch ex As Exception
                Console.Error.WriteLine(ex.Message)
            Finally
                context.Response.Close()
            End Try
        Loop
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext, ByVal proxyCredentials As String)
        If proxyCredentials IsNot Nothing AndAlso context.Request.Headers("Proxy-Authorization") <> proxyCredentials Then
            context.Response.StatusCode = 407
            context.Response.AddHeader("Proxy-Authenticate", "Basic realm=""proxy""")
            Return
        End If
        Dim request As XElement
        Using reader As New IO.StreamReader(context.Request.InputStream)
            request = XDocument.Parse(reader.ReadToEnd()).Root.Element(Soap + "Body").Elements().First()
        End Using
        Dim operation As String = request.Name.LocalName
        Dim result As Object
        Select Case operation
            Case "Hello"
                result = "Hello from the licence server stand-in"
            Case "ServerOnline"
                result = "true"
            Case "ReverseString"
                result = StrReverse(CStr(request.Element(Service + "This")))
            Case "VerifyLicenseRequest", "VerifyLicenseActivation"
                result = 0
            Case "GenerateAndReturnLicense"
                result = Nothing
            Case Else
                context.Response.StatusCode = 500
                Return
        End Select
        Dim answerElement As New XElement(Service + (operation & "Response"))
        If result IsNot Nothing Then answerElement.Add(New XElement(Service + (operation & "Result"), result))
        Dim envelope As New XDocument(New XElement(Soap + "Envelope", New XElement(Soap + "Body", answerElement)))
        Dim body As Byte() = Text.Encoding.UTF8.GetBytes(envelope.ToString())
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.OutputStream.Write(body, 0, body.Length)
    End Sub
End Module
