Imports Microsoft.VisualBasic
Imports System
Imports System.Collections
Imports System.ComponentModel

Namespace Licensing
Partial Friend Class ActivationLicenseProvider
    Inherits LicenseProvider

    ''' <summary>
    ''' Runs once, before any shared member is first used.
    ''' </summary>
    Shared Sub New()
        SyncRootPrimary = New Object()
        SyncRootSecondary = New Object()
        CacheTable = New SortedList()
        ValueTable = New SortedList()
        IsInitialized = False
        IsLoaded = False
        KeyBytes = New Byte() {}
        ' VB array bounds are upper indexes, so this buffer holds 32 bytes and the next one holds
        ' 16.
        ChecksumBytes = New Byte(31) {}
        PayloadBytes = New Byte(15) {}
        ProductName = ""
        ' Only this text field starts as Nothing rather than empty, so code reading it must handle
        ' Nothing.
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
End Class
End Namespace
