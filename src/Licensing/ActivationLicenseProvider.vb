' Issues component licences from a saved activation record. SaveLicenseFile writes the activation
' code, the activation date and the Base64 licence as three lines. GetLicense reads those lines
' back by position, asks the activation service to verify the code and date, and wraps the third
' line in an ActivationLicense. GetLicense can only succeed after a save has run.
Imports Microsoft.VisualBasic
Imports System
Imports System.Collections
Imports System.ComponentModel

Namespace Licensing
Partial Friend Class ActivationLicenseProvider
    Inherits LicenseProvider

    ''' <summary>
    ''' Runs once, before the class is first used, so every shared field has a defined starting
    ''' value; ChecksumBytes gets 32 bytes and PayloadBytes gets 16.
    ''' </summary>
    Shared Sub New()
        SyncRootPrimary = New Object()
        SyncRootSecondary = New Object()
        CacheTable = New SortedList()
        ValueTable = New SortedList()
        IsInitialized = False
        IsLoaded = False
        KeyBytes = New Byte() {}
        ChecksumBytes = New Byte(31) {}
        PayloadBytes = New Byte(15) {}
        ProductName = ""
        LicenseKeyText = Nothing
        VendorName = ""
        ProductVersion = ""
        ServerUrl = ""
        IsServerReachable = False
        CachedValueOne = ""
        CachedFlagOne = False
        CachedValueTwo = ""
        CachedFlagTwo = False
        CachedValueThree = ""
        CachedFlagThree = False
        CachedValueFour = ""
        CachedFlagFour = False
        CachedValueFive = ""
        CachedFlagFive = False
        CachedValueSix = ""
        CachedFlagSix = False
    End Sub

    ''' <summary>
    ''' The licence file that the activation wizard saves: the activation code, the activation date and
    ''' the licence that the server returned (Base64), one per line.
    ''' </summary>
    Friend Shared LicenseFilePath As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Fabrikam Software", "IP Tools for Excel", "activation.lic")

    Friend Shared Sub SaveLicenseFile(ByVal activationCode As String, ByVal activationDate As String, ByVal licence As Byte())
        ' CreateDirectory does nothing if the folder already exists, and WriteAllLines replaces
        ' any earlier file.
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(LicenseFilePath))
        IO.File.WriteAllLines(LicenseFilePath, New String() {activationCode, activationDate, Convert.ToBase64String(licence)})
    End Sub

    ''' <summary>
    ''' Licensed only when the licence file exists and the licence server confirms its activation.
    ''' </summary>
    Public Overrides Function GetLicense(ByVal context As System.ComponentModel.LicenseContext, ByVal type As Type, ByVal instance As Object, ByVal allowExceptions As Boolean) As License
        Dim license As License = Nothing
        ' With no file, license stays Nothing and only the allowExceptions check below decides the
        ' outcome.
        If IO.File.Exists(LicenseFilePath) Then
            Dim lines As String() = IO.File.ReadAllLines(LicenseFilePath)
            Try
                Dim server As New IP_Tools_for_Excel_Maintenance.Activator_reference_local_host.Activator()
                ' AndAlso checks the length first, so a file with fewer than three lines neither
                ' indexes past its end nor calls the server; any nonzero reply counts as
                ' confirmed.
                If lines.Length >= 3 AndAlso server.VerifyLicenseActivation(1, lines(0), lines(1)) <> 0 Then
                    license = New ActivationLicense(type, lines(2))
                End If
            Catch ex As Exception
                ' An unreachable or failing server confirms nothing.
            End Try
        End If
        ' If allowExceptions is False, the caller gets Nothing rather than an exception.
        If license Is Nothing AndAlso allowExceptions Then
            Throw New LicenseException(type, instance, "This copy is not activated.")
        End If
        Return license
    End Function
End Class
End Namespace
