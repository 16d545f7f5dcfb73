' Declares a license provider derived from System.ComponentModel.LicenseProvider with four nested
' helper classes: a table of 34 shared strings, a key record with date, seat and serial fields, a
' private context record of options and settings, and a connection wrapper. Every method shown
' returns a fixed value without reading its arguments: Boolean checks give True, numeric results
' are zero except ParseVersion's -1, dates are DateTime.MinValue, the two String functions give an
' empty string, reference results give Nothing, and Subs do nothing. Only the shared constructor
' calls anything, so the 34 string fields are the only shared state written.
Imports System.Security
Imports System.Security.Cryptography
Imports System.IO
Imports System.Web
Imports System.ComponentModel
Imports DevComponents.DotNetBar

Namespace Licensing
Partial Friend Class ActivationLicenseProvider 'licenser
    Inherits System.ComponentModel.LicenseProvider

    ''' <summary>
    ''' ReadLicenseBlob, LoadLicenseKey and FetchLicenseStatus each ignore the source they are given
    ''' and return Nothing, so a caller chaining them gets Nothing at every step and must test for
    ''' it before use.
    ''' </summary>
    Friend Shared Function ReadLicenseBlob(ByVal source As Object) As Object
        Return Nothing
    End Function
    Friend Shared Function LoadLicenseKey(ByVal source As Object) As Object
        Return Nothing
    End Function
    Friend Shared Function FetchLicenseStatus(ByVal source As Object) As Object
        Return Nothing
    End Function
    Friend Shared Function ComposeLicenseData(ByVal first As Object, ByVal second As Object, ByVal third As Object) As Object
        Return Nothing
    End Function
    Friend Shared Sub ReleaseLicense(ByVal license As Object)
    End Sub
    ''' <summary>
    ''' IsLicenseMatch returns True even when the arguments differ or are both Nothing, so a caller
    ''' branching on it always takes the matching path; IsLicenseValid below behaves the same way.
    ''' </summary>
    Friend Shared Function IsLicenseMatch(ByVal first As Object, ByVal second As Object) As Boolean
        Return True
    End Function
    Friend Shared Function IsLicenseValid(ByVal first As Object, ByVal second As Object) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' The seat count is 0 for any license, including Nothing, so a loop bounded by it runs no
    ''' iterations.
    ''' </summary>
    Friend Shared Function CountLicenseSeats(ByVal license As Object) As Integer
        Return 0
    End Function
    Friend Shared Sub SaveLicenseRecord(ByVal first As Object, ByVal second As Object, ByVal third As Object)
    End Sub
    Friend Shared Function CreateLicenseContext() As Object
        Return Nothing
    End Function
    ''' <summary>
    ''' The three handler methods keep no list, so registering twice, unregistering an unknown
    ''' handler or notifying with Nothing all complete silently.
    ''' </summary>
    Friend Shared Sub RegisterLicenseHandler(ByVal target As Object, ByVal handler As ad.Channel)
    End Sub
    Friend Shared Sub UnregisterLicenseHandler(ByVal target As Object, ByVal handler As ad.Channel)
    End Sub
    Friend Shared Sub NotifyLicenseHandler(ByVal target As Object, ByVal handler As ad.Channel)
    End Sub
    ''' <summary>
    ''' LicenseUsageMode is an enum, so Return Nothing yields its zero value,
    ''' LicenseUsageMode.Runtime (Designtime is 1); callers see runtime mode for any context, and
    ''' GetDefaultUsageMode2 does the same.
    ''' </summary>
    Friend Shared Function GetLicenseUsageMode(ByVal context As Object) As LicenseUsageMode
        Return Nothing
    End Function
    Friend Shared Function CreateLicenseInstance(ByVal context As Object, ByVal type As Type, ByVal instance As Object) As Object
        Return Nothing
    End Function
    Friend Shared Function GetLicenseCache(ByVal license As Object) As Object
        Return Nothing
    End Function
    Friend Shared Function GetLicenseOwner(ByVal license As Object) As Object
        Return Nothing
    End Function
    Friend Shared Function GetLicenseExpiry(ByVal license As Object) As Object
        Return Nothing
    End Function
    Friend Shared Sub ValidateLicenseType(ByVal context As Object, ByVal type As Type, ByVal instance As Object)
    End Sub
    ''' <summary>
    ''' The range helpers here and further down do not read start or length, so a start of -5 with a
    ''' length of 100 raises no exception and still returns Nothing.
    ''' </summary>
    Friend Shared Function GetLicenseSlice(ByVal data As Object, ByVal start As Integer, ByVal length As Integer) As Object
        Return Nothing
    End Function
    ''' <summary>
    ''' The six Booleans are positional, yet all 64 combinations (2 to the 6th) give the same
    ''' Nothing, so the result cannot tell which flags were passed.
    ''' </summary>
    Friend Shared Function BuildLicenseFlags(ByVal flag1 As Boolean, ByVal flag2 As Boolean, ByVal flag3 As Boolean, ByVal flag4 As Boolean, ByVal flag5 As Boolean, ByVal flag6 As Boolean) As Object
        Return Nothing
    End Function
    ''' <summary>
    ''' The store calls hold no handle, so there is no open-before-close order to respect, and a
    ''' WriteLicenseStore followed by ReadLicenseStore does not return what was written.
    ''' </summary>
    Friend Shared Function OpenLicenseStore(ByVal store As Object) As Object
        Return Nothing
    End Function
    Friend Shared Function CloseLicenseStore(ByVal store As Object) As Object
        Return Nothing
    End Function
    Friend Shared Function ReadLicenseStore(ByVal store As Object) As Object
        Return Nothing
    End Function
    Friend Shared Sub WriteLicenseStore(ByVal store As Object, ByVal data As Object)
    End Sub
    Friend Shared Sub CopyLicenseRange(ByVal source As Object, ByVal sourceIndex As Integer, ByVal target As Object, ByVal targetIndex As Integer, ByVal length As Integer)
    End Sub
    Friend Shared Function MergeLicenseData(ByVal first As Object, ByVal second As Object) As Object
        Return Nothing
    End Function
    Friend Shared Function TrimLicenseData(ByVal data As Object, ByVal start As Integer, ByVal length As Integer) As Object
        Return Nothing
    End Function
    ''' <summary>
    ''' The trial creators return Nothing and GetTrialDays returns 0, while IsTrialExpired returns
    ''' True for any trial and reference, including both Nothing.
    ''' </summary>
    Friend Shared Function CreateTrialLicense() As Object
        Return Nothing
    End Function
    Friend Shared Function IsTrialExpired(ByVal trial As Object, ByVal reference As Object) As Boolean
        Return True
    End Function
    Friend Shared Function GetTrialInfo() As Object
        Return Nothing
    End Function
    Friend Shared Function GetTrialStart(ByVal trial As Object) As Object
        Return Nothing
    End Function
    Friend Shared Function GetTrialDays(ByVal trial As Object) As Integer
        Return 0
    End Function
    ''' <summary>
    ''' IsEvaluationActive returns True even for the Nothing key that CreateEvaluationKey and
    ''' ParseEvaluationKey produce.
    ''' </summary>
    Friend Shared Function CreateEvaluationKey() As Object
        Return Nothing
    End Function
    Friend Shared Function ParseEvaluationKey(ByVal key As Object) As Object
        Return Nothing
    End Function
    Friend Shared Function IsEvaluationActive(ByVal key As Object) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Any two versions compare as equal, 0 being the usual equal result for a comparison.
    ''' </summary>
    Friend Shared Function CompareLicenseVersions(ByVal first As Object, ByVal second As Object) As Integer
        Return 0
    End Function
    Friend Shared Function GetLicenseVersion(ByVal license As Object) As Object
        Return Nothing
    End Function
    ''' <summary>
    ''' These return Nothing, not an empty string; VB's &amp; operator treats Nothing as empty, but
    ''' a late-bound .Length on the result throws NullReferenceException.
    ''' </summary>
    Friend Shared Function FormatLicenseKey(ByVal key As Object, ByVal format As Object) As Object
        Return Nothing
    End Function
    Friend Shared Function JoinLicenseParts(ByVal first As Object, ByVal second As Object) As Object
        Return Nothing
    End Function
    Friend Shared Function GetDefaultUsageMode2() As LicenseUsageMode
        Return Nothing
    End Function
    Friend Shared Function CreateDefaultLicense() As Object
        Return Nothing
    End Function
    ''' <summary>
    ''' IntPtr.Zero is zero in both 32-bit and 64-bit processes.
    ''' </summary>
    Friend Shared Function GetMaxLicenseLength(ByVal license As Object) As IntPtr
        Return IntPtr.Zero
    End Function
    Friend Shared Sub ClearLicenseState(ByVal license As Object)
    End Sub
    Friend Shared Function GetLicenseStatus(ByVal license As Object) As af.AssemblyInfo
        Return Nothing
    End Function
    Friend Shared Function GetLicenseHandler(ByVal license As Object) As ad.Channel
        Return Nothing
    End Function
    ''' <summary>
    ''' The setters from SetLicenseActive through SetLicenseReadOnly store nothing, so for example
    ''' SetLicenseSeats(x, 5) followed by CountLicenseSeats(x) still gives 0.
    ''' </summary>
    Friend Shared Sub SetLicenseActive(ByVal license As Object, ByVal value As Boolean)
    End Sub
    Friend Shared Sub SetLicenseTrusted(ByVal license As Object, ByVal value As Boolean)
    End Sub
    Friend Shared Sub SetLicenseSeats(ByVal license As Object, ByVal value As Integer)
    End Sub
    Friend Shared Sub SetLicenseVersion(ByVal license As Object, ByVal value As Integer)
    End Sub
    Friend Shared Sub SetLicenseLocked(ByVal license As Object, ByVal value As Boolean)
    End Sub
    Friend Shared Sub SetLicenseIssueDate(ByVal license As Object, ByVal value As DateTime)
    End Sub
    Friend Shared Sub SetLicenseRevoked(ByVal license As Object, ByVal value As Boolean)
    End Sub
    Friend Shared Sub SetLicenseDuration(ByVal license As Object, ByVal value As Integer)
    End Sub
    Friend Shared Sub SetLicenseGrace(ByVal license As Object, ByVal value As Integer)
    End Sub
    Friend Shared Sub SetLicenseLevel(ByVal license As Object, ByVal value As Integer)
    End Sub
    Friend Shared Sub SetLicenseQuota(ByVal license As Object, ByVal value As Integer)
    End Sub
    Friend Shared Sub SetLicenseOffline(ByVal license As Object, ByVal value As Boolean)
    End Sub
    Friend Shared Sub SetLicenseRetries(ByVal license As Object, ByVal value As Integer)
    End Sub
    Friend Shared Sub SetLicenseSigned(ByVal license As Object, ByVal value As Boolean)
    End Sub
    Friend Shared Sub SetLicensePriority(ByVal license As Object, ByVal value As Integer)
    End Sub
    Friend Shared Function GetLicenseData(ByVal license As Object) As Object
        Return Nothing
    End Function
    Friend Shared Sub ClearLicenseData(ByVal license As Object)
    End Sub
    ''' <summary>
    ''' Storing twice under the same key raises no duplicate-key error, since key and payload are
    ''' discarded.
    ''' </summary>
    Friend Shared Sub StoreLicensePayload(ByVal license As Object, ByVal key As Object, ByVal payload As Object)
    End Sub
    Friend Shared Sub SetLicenseExpired(ByVal license As Object, ByVal value As Boolean)
    End Sub
    Friend Shared Sub RegisterLicenseEntry(ByVal license As Object, ByVal entry As Object)
    End Sub
    Friend Shared Sub RemoveLicenseEntry(ByVal license As Object, ByVal entry As Object)
    End Sub
    Friend Shared Sub SetLicenseEnabled(ByVal license As Object, ByVal value As Boolean)
    End Sub
    Friend Shared Sub SetLicenseChecked(ByVal license As Object, ByVal value As Boolean)
    End Sub
    Friend Shared Sub SetLicenseLoaded(ByVal license As Object, ByVal value As Boolean)
    End Sub
    Friend Shared Sub SetLicenseDirty(ByVal license As Object, ByVal value As Boolean)
    End Sub
    Friend Shared Sub SetLicenseCached(ByVal license As Object, ByVal value As Boolean)
    End Sub
    Friend Shared Sub SetLicenseVerified(ByVal license As Object, ByVal value As Boolean)
    End Sub
    Friend Shared Sub SetLicenseShared(ByVal license As Object, ByVal value As Boolean)
    End Sub
    Friend Shared Sub SetLicenseTimeout(ByVal license As Object, ByVal value As Integer)
    End Sub
    Friend Shared Sub SetLicenseReadOnly(ByVal license As Object, ByVal value As Boolean)
    End Sub
    ''' <summary>
    ''' The logging routines discard their input, so LogLicenseEvent followed by FlushLicenseLog
    ''' writes nothing, and ReportLicenseError does not throw for a Nothing problem.
    ''' </summary>
    Friend Shared Sub LogLicenseEvent(ByVal entry As Object)
    End Sub
    Friend Shared Sub FlushLicenseLog(ByVal log As Object)
    End Sub
    Friend Shared Sub ReportLicenseError(ByVal problem As Object)
    End Sub
    Friend Shared Sub NotifyLicenseChange(ByVal license As Object)
    End Sub
    Friend Shared Function GetLicenseBuffer(ByVal license As Object) As Object
        Return Nothing
    End Function
    Friend Shared Function GetLicenseToken(ByVal license As Object) As Object
        Return Nothing
    End Function
    ''' <summary>
    ''' Every Integer maps to 0; 12345 and -1 both give 0, so equal checksums say nothing about
    ''' equal inputs.
    ''' </summary>
    Friend Shared Function ComputeLicenseChecksum(ByVal value As Integer) As Integer
        Return 0
    End Function
    ''' <summary>
    ''' For two equal dates, CompareLicenseDates reports them equal while IsLicenseDateBefore still
    ''' reports the first as earlier, so the two results must not be cross-checked against each
    ''' other.
    ''' </summary>
    Friend Shared Function CompareLicenseDates(ByVal first As DateTime, ByVal second As DateTime) As Integer
        Return 0
    End Function
    Friend Shared Function IsLicenseDateBefore(ByVal first As DateTime, ByVal second As DateTime) As Boolean
        Return True
    End Function

''' <summary>
''' Being nested, this class is named ActivationLicenseProvider.LocalizedStrings from outside; its
''' fields start as Nothing and are filled only by the shared constructor.
''' </summary>
Friend Class LocalizedStrings 'string_database
    ''' <summary>
    ''' The Text fields are Friend Shared and not ReadOnly, so code in the same assembly can
    ''' reassign them after the constructor has run.
    ''' </summary>
    Friend Shared Text01 As String
    Friend Shared Text02 As String
    Friend Shared Text03 As String
    Friend Shared Text04 As String
    Friend Shared Text05 As String
    Friend Shared Text06 As String
    Friend Shared Text07 As String
    Friend Shared Text08 As String
    Friend Shared Text09 As String
    Friend Shared Text10 As String
    Friend Shared Text11 As String
    Friend Shared Text12 As String
    Friend Shared Text13 As String
    Friend Shared Text14 As String
    Friend Shared Text15 As String
    Friend Shared Text16 As String
    Friend Shared Text17 As String
    Friend Shared Text18 As String
    Friend Shared Text19 As String
    Friend Shared Text20 As String
    Friend Shared Text21 As String
    Friend Shared Text22 As String
    Friend Shared Text23 As String
    Friend Shared Text24 As String
    Friend Shared Text25 As String
    Friend Shared Text26 As String
    Friend Shared Text27 As String
    Friend Shared Text28 As String
    Friend Shared Text29 As String
    Friend Shared Text30 As String
    Friend Shared Text31 As String
    Friend Shared Text32 As String
    Friend Shared Text33 As String
    Friend Shared Text34 As String

    ''' <summary>
    ''' The runtime runs this constructor the first time any shared member of the class is used,
    ''' before that member is read; it calls EnsureStringsLoaded first and then assigns the fields
    ''' in order.
    ''' </summary>
    Shared Sub New()
        'preventing beforefieldinit
        EnsureStringsLoaded()
        ' The arguments rise by 4 per field, from 3776 for Text01 to 3776 + 33 × 4 = 3908 for
        ' Text34; if any DecryptString call throws, the type initializer fails and later uses
        ' raise TypeInitializationException.
        Text01 = App.Interop.InteropHelpers.DecryptString(3776)
        Text02 = App.Interop.InteropHelpers.DecryptString(3780)
        Text03 = App.Interop.InteropHelpers.DecryptString(3784)
        Text04 = App.Interop.InteropHelpers.DecryptString(3788)
        Text05 = App.Interop.InteropHelpers.DecryptString(3792)
        Text06 = App.Interop.InteropHelpers.DecryptString(3796)
        Text07 = App.Interop.InteropHelpers.DecryptString(3800)
        Text08 = App.Interop.InteropHelpers.DecryptString(3804)
        Text09 = App.Interop.InteropHelpers.DecryptString(3808)
        Text10 = App.Interop.InteropHelpers.DecryptString(3812)
        Text11 = App.Interop.InteropHelpers.DecryptString(3816)
        Text12 = App.Interop.InteropHelpers.DecryptString(3820)
        Text13 = App.Interop.InteropHelpers.DecryptString(3824)
        Text14 = App.Interop.InteropHelpers.DecryptString(3828)
        Text15 = App.Interop.InteropHelpers.DecryptString(3832)
        Text16 = App.Interop.InteropHelpers.DecryptString(3836)
        Text17 = App.Interop.InteropHelpers.DecryptString(3840)
        Text18 = App.Interop.InteropHelpers.DecryptString(3844)
        Text19 = App.Interop.InteropHelpers.DecryptString(3848)
        Text20 = App.Interop.InteropHelpers.DecryptString(3852)
        Text21 = App.Interop.InteropHelpers.DecryptString(3856)
        Text22 = App.Interop.InteropHelpers.DecryptString(3860)
        Text23 = App.Interop.InteropHelpers.DecryptString(3864)
        Text24 = App.Interop.InteropHelpers.DecryptString(3868)
        Text25 = App.Interop.InteropHelpers.DecryptString(3872)
        Text26 = App.Interop.InteropHelpers.DecryptString(3876)
        Text27 = App.Interop.InteropHelpers.DecryptString(3880)
        Text28 = App.Interop.InteropHelpers.DecryptString(3884)
        Text29 = App.Interop.InteropHelpers.DecryptString(3888)
        Text30 = App.Interop.InteropHelpers.DecryptString(3892)
        Text31 = App.Interop.InteropHelpers.DecryptString(3896)
        Text32 = App.Interop.InteropHelpers.DecryptString(3900)
        Text33 = App.Interop.InteropHelpers.DecryptString(3904)
        Text34 = App.Interop.InteropHelpers.DecryptString(3908)
    End Sub

    ''' <summary>
    ''' EnsureStringsLoaded has an empty body, so the fields are set only by the DecryptString calls
    ''' that follow it.
    ''' </summary>
    Friend Shared Sub EnsureStringsLoaded()
    End Sub

    ''' <summary>
    ''' The Text fields stay assigned after this call, since the resource argument is ignored.
    ''' </summary>
    Friend Shared Sub ReleaseStringResource(ByVal resource As Object)
    End Sub
End Class

''' <summary>
''' Field defaults are DateTime.MinValue for both dates, 0 for the numbers and Nothing for the
''' strings; none of this class's methods writes to them.
''' </summary>
Friend Class LicenseInfo 'license_key
    Friend IssueDate As DateTime
    Friend ExpiryDate As DateTime
    ''' <summary>
    ''' Nothing here keeps UserCount at or below MaxUsers.
    ''' </summary>
    Friend UserCount As Integer
    Friend MaxUsers As Integer
    Friend Flags As Integer
    ''' <summary>
    ''' Serial is unsigned 64-bit, ranging from 0 to 18446744073709551615, so it cannot be negative
    ''' like the Integer fields beside it.
    ''' </summary>
    Friend Serial As ULong
    Friend Revision As Integer
    Friend Owner As String
    Private _signature As String

    ''' <summary>
    ''' True comes back for any key, public key and data, including Nothing arrays.
    ''' </summary>
    Friend Function VerifySignature(ByVal key As String, ByVal publicKey() As Byte, ByVal data() As Byte) As Boolean
        Return True
    End Function

    Friend Function IsValidKey(ByVal key As String) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Callers that use this result as an index or compare it against 0 must allow for -1, which is
    ''' returned for every text.
    ''' </summary>
    Friend Function ParseVersion(ByVal text As String) As Integer
        Return -1
    End Function

    Friend Function ParseSerial(ByVal text As String) As ULong
        Return 0UL
    End Function

    ''' <summary>
    ''' New Date is DateTime.MinValue, returned for any string, including Nothing.
    ''' </summary>
    Friend Function ParseDate(ByVal s As String) As Date
        Return New Date
    End Function

    ''' <summary>
    ''' An empty String rather than Nothing is returned, so .Length on the result gives 0 instead of
    ''' throwing.
    ''' </summary>
    Friend Function DecodePayload(ByVal data() As Byte, ByVal key() As Byte) As String
        Return ""
    End Function

    ''' <summary>
    ''' Owner keeps whatever value it held before, because SetOwner does not assign it.
    ''' </summary>
    Friend Sub SetOwner(ByVal text As String)
    End Sub

    Friend Shared Sub ResetState()
    End Sub
    ''' <summary>
    ''' New Date is DateTime.MinValue with Kind Unspecified, so this never reflects the clock and
    ''' compares as earlier than or equal to any DateTime.
    ''' </summary>
    Friend Shared Function GetTrustedDate() As DateTime
        Return New Date
    End Function

    Friend Sub SetPayload(ByVal payload As Object)
    End Sub
    Friend Shared Sub ClearCache(ByVal cache As Object)
    End Sub

    ''' <summary>
    ''' The CipherMode passed to ConfigureCipher is applied to nothing, and CreateCryptoTransform
    ''' returns Nothing, so WrapStream and CreateReader have no transform to receive.
    ''' </summary>
    Friend Shared Sub ConfigureCipher(ByVal cipher As Object, ByVal mode As Security.Cryptography.CipherMode)
    End Sub
    Friend Shared Function CreateCryptoTransform(ByVal cipher As Object, ByVal key As Object, ByVal iv As Object) As Object
        Return Nothing
    End Function

    Friend Shared Sub CopyBlock(ByVal source As Object, ByVal target As Object, ByVal offset As Integer, ByVal count As Integer)
    End Sub

    ''' <summary>
    ''' Closing or disposing Nothing, or the same stream twice, raises nothing here.
    ''' </summary>
    Friend Shared Sub DisposeStream(ByVal stream As Object)
    End Sub
    Friend Shared Function OpenStream(ByVal source As Object) As Object
        Return Nothing
    End Function
    Friend Shared Sub CloseStream(ByVal stream As Object)
    End Sub
    ''' <summary>
    ''' ReadBlock returns Nothing rather than a byte count, and ReadLength gives 0.
    ''' </summary>
    Friend Shared Function ReadBlock(ByVal stream As Object, ByVal buffer As Object, ByVal offset As Integer, ByVal count As Integer) As Object
        Return Nothing
    End Function
    ''' <summary>
    ''' True is returned for any two arguments, including one Nothing and one not.
    ''' </summary>
    Friend Shared Function StreamsEqual(ByVal first As Object, ByVal second As Object) As Boolean
        Return True
    End Function

    Friend Shared Function ReadLength(ByVal stream As Object) As Integer
        Return 0
    End Function

    ''' <summary>
    ''' The stream is not touched, so its position does not advance.
    ''' </summary>
    Friend Shared Function ReadSerialNumber(ByVal stream As Object) As ULong
        Return 0UL
    End Function
    Friend Shared Function SliceBuffer(ByVal buffer As Object, ByVal start As Integer, ByVal length As Integer) As Object
        Return Nothing
    End Function
    Friend Shared Function CreateBuffer() As Object
        Return Nothing
    End Function
    Friend Shared Function WrapStream(ByVal stream As Object, ByVal transform As Object) As Object
        Return Nothing
    End Function
    Friend Shared Function CreateReader(ByVal stream As Object, ByVal transform As Object, ByVal mode As Object) As Object
        Return Nothing
    End Function
    Friend Shared Function CountItems(ByVal items As Object) As Integer
        Return 0
    End Function
    ''' <summary>
    ''' LookupEntry returns Nothing for any key, so a found-or-not test on its result always reports
    ''' not found.
    ''' </summary>
    Friend Shared Function LookupEntry(ByVal items As Object, ByVal key As Object) As Object
        Return Nothing
    End Function

End Class

''' <summary>
''' Being Private and nested, this class is usable only inside ActivationLicenseProvider, where the
''' simple name LicenseContext resolves to it ahead of the imported
''' System.ComponentModel.LicenseContext.
''' </summary>
Private Class LicenseContext 'string_database_line
    Friend ProductName As String
    ''' <summary>
    ''' ValidationErrors is Nothing until a caller assigns an ArrayList; calling Add before that
    ''' throws NullReferenceException.
    ''' </summary>
    Friend ValidationErrors As ArrayList

    ''' <summary>
    ''' Every IsOption field starts False, and no member of this class reads or sets any of them.
    ''' </summary>
    Friend IsOption01 As Boolean
    Friend IsOption02 As Boolean
    Friend IsOption03 As Boolean
    Friend IsOption04 As Boolean
    Friend IsOption05 As Boolean

    Friend LicenseOwner As String

    Friend IsOption06 As Boolean
    Friend IsOption07 As Boolean
    Friend IsOption08 As Boolean
    Friend IsOption09 As Boolean
    Friend IsOption10 As Boolean
    Friend IsOption11 As Boolean
    Friend IsOption12 As Boolean

    Friend ContactEmail As String

    Friend IsOption13 As Boolean
    Friend IsOption14 As Boolean
    Friend IsOption15 As Boolean

    Friend ActivationCode As String
    Friend ProductKey As String

    ''' <summary>
    ''' SeatLimit, SeatsUsed and the day and count fields below start at 0, and nothing here ties
    ''' SeatsUsed to SeatLimit.
    ''' </summary>
    Friend SeatLimit As Integer
    Friend SeatsUsed As Integer

    Friend IsOption16 As Boolean
    Friend IsOption17 As Boolean
    Friend GraceDays As Integer

    Friend IsOption18 As Boolean
    Friend ActivationDate As DateTime

    Friend IsOption19 As Boolean
    Friend RetryCount As Integer

    Friend IsOption20 As Boolean
    Friend TrialDays As Integer

    Friend IsOption21 As Boolean
    Friend MaxDevices As Integer

    Friend IsOption22 As Boolean
    Friend Revision As Integer

    Friend IsOption23 As Boolean
    Friend IsOption24 As Boolean
    Friend IsOption25 As Boolean
    Friend IsOption26 As Boolean
    Friend IsOption27 As Boolean
    Friend IsOption28 As Boolean
    Friend IsOption29 As Boolean
    Friend IsOption30 As Boolean
    Friend IsOption31 As Boolean
    Friend IsOption32 As Boolean
    Friend IsOption33 As Boolean
    Friend IsOption34 As Boolean
    Friend IsOption35 As Boolean
    Friend IsOption36 As Boolean

    Friend ConfigValue01 As String
    Friend ConfigValue02 As String
    Friend ConfigValue03 As String
    Friend ConfigValue04 As String
    Friend ConfigValue05 As String
    Friend ConfigValue06 As String
    Friend ConfigValue07 As String
    Friend ConfigValue08 As String
    Friend ConfigValue09 As String
    Friend ConfigValue10 As String

    ''' <summary>
    ''' Once created, this non-generic Hashtable holds Object keys and values, so reads need a cast,
    ''' and its indexer returns Nothing for a missing key instead of throwing.
    ''' </summary>
    Friend ConfigTable As Hashtable

    ''' <summary>
    ''' True is returned for any input, including an empty or Nothing array.
    ''' </summary>
    Friend Function VerifyHash(ByVal data() As Byte) As Boolean
        Return True
    End Function
    Friend Function VerifyKeyData(ByVal data() As Byte) As Boolean
        Return True
    End Function
    Friend Function IsActivated(ByVal key As String) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Neither GetMaxDevices nor GetOwnerName reads the MaxDevices or LicenseOwner fields; they
    ''' return 0 and an empty string for any key.
    ''' </summary>
    Friend Function GetMaxDevices(ByVal key As String) As Integer
        Return 0
    End Function
    Friend Function GetOwnerName(ByVal key As String) As String
        Return ""
    End Function
    Friend Function GetExpiryDate(ByVal key As String) As Date
        Return New Date
    End Function
    Friend Shared Sub ResetCache()
    End Sub
    ''' <summary>
    ''' The result is DateTime.MinValue with Kind Unspecified, not a Utc value, since the clock is
    ''' not read.
    ''' </summary>
    Friend Shared Function GetCurrentUtcTime() As Date
        Return New Date
    End Function
    Friend Shared Sub DisposeLicense(ByVal license As Object)
    End Sub
    ''' <summary>
    ''' A later GetTicks on the same target still returns 0L, because no ticks are stored.
    ''' </summary>
    Friend Shared Sub SetTimestamp(ByVal target As Object, ByVal ticks As Long)
    End Sub
    Friend Shared Function GetStatus(ByVal target As Object) As Integer
        Return 0
    End Function
    Friend Shared Function GetItemAt(ByVal items As Object, ByVal index As Integer) As Object
        Return Nothing
    End Function
    Friend Shared Function GetTicks(ByVal value As Object) As Long
        Return 0L
    End Function
    Friend Shared Sub ClearSession(ByVal session As Object)
    End Sub
    Friend Shared Function OpenSession(ByVal source As Object) As Object
        Return Nothing
    End Function
    ''' <summary>
    ''' TryActivate returns True even for the Nothing session that CreateSession and OpenSession
    ''' give.
    ''' </summary>
    Friend Shared Function TryActivate(ByVal session As Object, ByVal key As Object, ByVal result As Object) As Boolean
        Return True
    End Function
    Friend Shared Function CreateSession() As Object
        Return Nothing
    End Function
    Friend Shared Function ReadSessionData(ByVal session As Object, ByVal buffer As Object, ByVal offset As Integer, ByVal count As Integer) As Object
        Return Nothing
    End Function
    ''' <summary>
    ''' Calling these log routines in either order, or repeatedly, has no effect.
    ''' </summary>
    Friend Shared Sub FlushLog(ByVal log As Object)
    End Sub
    Friend Shared Sub CloseLog(ByVal log As Object)
    End Sub
    Friend Shared Function FindLicense(ByVal store As Object, ByVal key As Object) As Object
        Return Nothing
    End Function
    Friend Shared Function BuildRequest(ByVal first As Object, ByVal second As Object, ByVal third As Object) As Object
        Return Nothing
    End Function
    Friend Shared Sub StoreResult(ByVal store As Object, ByVal key As Object, ByVal result As Object)
    End Sub
    ''' <summary>
    ''' IsRegistered reports any key as registered, even one for which FindLicense returns Nothing.
    ''' </summary>
    Friend Shared Function IsRegistered(ByVal store As Object, ByVal key As Object) As Boolean
        Return True
    End Function
    ''' <summary>
    ''' CountSeats and CountActiveSeats both return 0, so active seats never exceed total seats.
    ''' </summary>
    Friend Shared Function CountSeats(ByVal license As Object) As Integer
        Return 0
    End Function
    Friend Shared Function CountActiveSeats(ByVal license As Object) As Integer
        Return 0
    End Function
    Friend Shared Function GetServerUrl(ByVal settings As Object) As Object
        Return Nothing
    End Function
    Friend Shared Function GetLicenseFile(ByVal settings As Object) As Object
        Return Nothing
    End Function
    Friend Shared Function SliceData(ByVal data As Object, ByVal start As Integer, ByVal length As Integer) As Object
        Return Nothing
    End Function

End Class
Partial Friend Class LicenseConnection 'perm_rijndael
    Private _connectionHandle As Object

    ''' <summary>
    ''' The value argument sets no field, so instances built from different strings behave
    ''' identically.
    ''' </summary>
    Public Sub New(ByVal value As String)
    End Sub

    ''' <summary>
    ''' Nothing, not an array, is returned for any input, including an empty array, so reading
    ''' .Length on the result throws NullReferenceException.
    ''' </summary>
    Public Function EncryptPayload(ByVal data() As Byte) As Byte()
        Return Nothing
    End Function

    ''' <summary>
    ''' Both Shared routines need no LicenseConnection instance and complete without action for any
    ''' request, including Nothing.
    ''' </summary>
    Friend Shared Sub DisconnectClient()
    End Sub

    Friend Shared Sub SendLicenseRequest(ByVal request As Object)
    End Sub

End Class

End Class
End Namespace
