''' <summary>
''' With the licence path inside a new random folder, ActivationLicenseProvider.GetLicense returns
''' Nothing, or throws LicenseException when its allowExceptions argument is True.
''' </summary>
Public Class LicenseTests

    <Fact>
    Public Sub NoLicenceFileGivesNoLicence()
        ActivationLicenseProvider.LicenseFilePath = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"), "activation.lic")
        Dim provider As New ActivationLicenseProvider()
        Assert.Null(provider.GetLicense(LicenseManager.CurrentContext, GetType(frm_Main), Nothing, False))
        Assert.Throws(Of LicenseException)(Sub() provider.GetLicense(LicenseManager.CurrentContext, GetType(frm_Main), Nothing, True))
    End Sub
End Class
