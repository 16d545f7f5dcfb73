Imports IP_Tools_for_Excel_Maintenance.Activator_reference_local_host

Public Class ActivatorTests

    <Fact>
    Public Sub EveryOperationAnswersAsTheRefusingLicenceServer()
        Using server As New LicenceServerStandIn()
            Dim client As New Activator() With {.Url = server.Url}
            Assert.Contains("Hello", client.Hello())
            Assert.True(client.ServerOnline())
            Assert.Equal("cba", client.ReverseString("abc"))
            Assert.Equal(0, client.VerifyLicenseRequest(1, "ABC1234", "sku", "ORDER-1"))
            Assert.Equal(0, client.VerifyLicenseActivation(1, "ABC1234", "2026-12-15"))
            Assert.Null(client.GenerateAndReturnLicense(1, "ABC1234", "sku", "ORDER-1", "hw", "pc", "os", "", "", "dom", "Ann", "Lee", "ann@example.com", "Co"))
        End Using
    End Sub

    <Fact>
    Public Sub AsyncCallRaisesCompletedWithTheResult()
        Using server As New LicenceServerStandIn()
            Dim client As New Activator() With {.Url = server.Url}
            Dim answer As ReverseStringCompletedEventArgs = Nothing
            AddHandler client.ReverseStringCompleted, Sub(sender, e) answer = e
            client.ReverseStringAsync("licence")
            ' WaitFor pumps the message loop while it polls, so the completed event can be
            ' delivered, and it fails the test if the event has not come within 20 seconds.
            LicenceServerStandIn.WaitFor(Function() answer IsNot Nothing)
            Assert.Equal("ecnecil", answer.Result)
        End Using
    End Sub

    <Fact>
    Public Sub AsyncCallToNoServerRaisesCompletedWithTheError()
        ' Nothing listens on a port FreePort has just released, so the connection fails. The async
        ' call reports this through Error in the completed event instead of throwing.
        Dim client As New Activator() With {.Url = "http://localhost:" & LicenceServerStandIn.FreePort() & "/Activator.asmx"}
        Dim answer As ServerOnlineCompletedEventArgs = Nothing
        AddHandler client.ServerOnlineCompleted, Sub(sender, e) answer = e
        client.ServerOnlineAsync()
        LicenceServerStandIn.WaitFor(Function() answer IsNot Nothing)
        Assert.IsAssignableFrom(Of Net.WebException)(answer.Error)
    End Sub

    <Fact>
    Public Sub UrlSetterWithdrawsDefaultCredentialsFromARemoteAddressUnlessSetExplicitly()
        ' Setting Url to a non-local host turns UseDefaultCredentials off only while the property
        ' still holds the value the client chose for itself. A value the caller set survives the
        ' change.
        Dim automatic As New Activator()
        Assert.True(automatic.UseDefaultCredentials)
        automatic.Url = "http://licensing-service.example/Activator.asmx"
        Assert.False(automatic.UseDefaultCredentials)

        Dim chosen As New Activator() With {.UseDefaultCredentials = True}
        chosen.Url = "http://licensing-service.example/Activator.asmx"
        Assert.True(chosen.UseDefaultCredentials)
    End Sub
End Class
