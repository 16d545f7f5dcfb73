Imports System.Security.Cryptography

Namespace Licensing
Partial Friend Class ActivationLicenseProvider

    ''' <summary>
    ''' Default values that the hollow members hand back.
    ''' </summary>
    Friend NotInheritable Class TypeCache
        Friend Shared fieldimpl17 As RSAParameters
        Friend Shared fieldimpl18 As ReportRecord
        Friend Shared fieldimpl20 As Token
    End Class

    Friend Class ReportRecord
    End Class

    Friend Class Token
    End Class
End Class
End Namespace
