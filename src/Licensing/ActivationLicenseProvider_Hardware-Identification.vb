' Declares the shared state and native entry points that the rest of the partial license provider
' class builds on. It contains no method bodies, only fields and P/Invoke signatures. Shared
' fields hold one copy for all provider instances: sync objects, two sorted tables, key, checksum
' and payload bytes, product strings, and six cached strings each paired with a Boolean. The six
' state words are kept per instance. The native imports cover window enabling, module path lookup,
' process termination, raw file I/O and network adapter enumeration.
Imports System.Runtime.InteropServices
Imports System.Text

Namespace Licensing
<System.ComponentModel.DesignTimeVisible(False)> _
Partial Friend Class ActivationLicenseProvider
	Inherits System.ComponentModel.LicenseProvider

	''' <summary>
	''' The scale constants are folded at compile time: InverseTwoTo31 is 1/2147483648 and
	''' InverseTwoTo32 is 1/4294967296, both as Double.
	''' </summary>
	Private Const InverseTwoTo31 As Double = 1.0/((2.0^31))
	Private Const InverseTwoTo32 As Double = 1.0/((2.0^32))
	Private Const SeedMultiplierA As UInt32 = 842502087UI
	Private Const SeedMultiplierB As UInt32 = 3579807591UI
	Private Const SeedOffset As UInt32 = 273326509UI
	''' <summary>
	''' BitFlag30 is 2^30 (&amp;H40000000) and BitFlag31 is 2^31 (&amp;H80000000). The UI suffix is
	''' needed because 2147483648 is too large for Int32.
	''' </summary>
	Private Const BitFlag30 As UInt32 = 1073741824UI
	Private Const BitFlag31 As UInt32 = 2147483648UI
	Private Const OptionOne As UInt32 = 1UI
	Private Const OptionTwo As UInt32 = 2UI
	Private Const KindOne As UInt32 = 1UI
	Private Const KindTwo As UInt32 = 2UI
	Private Const KindThree As UInt32 = 3UI
	Private Const KindFour As UInt32 = 4UI

	''' <summary>
	''' Every Shared field below is one value for all instances, so concurrent users must coordinate
	''' through the sync objects. Friend members are also reachable from elsewhere in the assembly.
	''' </summary>
	Friend Shared SyncRootPrimary As Object
	Friend Shared SyncRootSecondary As Object
	Private Shared CacheTable As SortedList
	Private Shared ValueTable As SortedList
	Private Shared IsInitialized As Boolean
	Private Shared IsLoaded As Boolean
	Friend Shared KeyBytes As Byte()
	''' <summary>
	''' Unlike the shared fields, these six words belong to each provider object separately.
	''' </summary>
	Private StateWordOne As UInt32
	Private StateWordTwo As UInt32
	Private StateWordThree As UInt32
	Private StateWordFour As UInt32
	Private StateWordFive As UInt32
	Private StateWordSix As UInt32

	Friend Shared ChecksumBytes As Byte()
	Friend Shared PayloadBytes As Byte()
	Friend Shared ProductName As String
	Private Shared LicenseKeyText As String
	Friend Shared VendorName As String
	Friend Shared ProductVersion As String
	Private Shared ServerUrl As String
	Private Shared IsServerReachable As Boolean
	Private Shared CachedValueOne As String
	Private Shared CachedFlagOne As Boolean
	Private Shared CachedValueTwo As String
	Private Shared CachedFlagTwo As Boolean
	Private Shared CachedValueThree As String
	Private Shared CachedFlagThree As Boolean
	Private Shared CachedValueFour As String
	Private Shared CachedFlagFour As Boolean
	Private Shared CachedValueFive As String
	Private Shared CachedFlagFive As Boolean
	Private Shared CachedValueSix As String
	Private Shared CachedFlagSix As Boolean

	<DllImport("user32.dll", EntryPoint:="EnableWindow")> _
	Friend Shared Function EnableWindow(ByVal hWnd As IntPtr, ByVal bEnable As Boolean) As Boolean
	End Function

	''' <summary>
	''' GetModuleFileName writes at most nSize characters into the StringBuilder and returns the
	''' count written, so the builder's capacity should be at least nSize.
	''' </summary>
	Public Declare Function GetModuleFileName Lib "kernel32.dll" Alias "GetModuleFileName" (<[In]()> ByVal hModule As IntPtr, _
		 <Out()> ByVal lpFileName As StringBuilder, <[In](), MarshalAs(UnmanagedType.U4)> ByVal nSize As Integer) As UInt32
	''' <summary>
	''' GetCurrentProcess returns a pseudo-handle for the calling process, which TerminateProcess
	''' accepts directly.
	''' </summary>
	Friend Declare Auto Function TerminateProcess Lib "kernel32.dll" Alias "TerminateProcess" (ByVal handle As IntPtr, ByVal exitcode As Integer) As Boolean
	Friend Declare Ansi Function GetCurrentProcess Lib "kernel32.dll" Alias "GetCurrentProcess" () As IntPtr

#Region "KERNEL32 File IO"

	''' <summary>
	''' These Declare forms pass handles as UInt32, so a handle from the UInt32-returning CreateFile
	''' can go straight into GetFileSize, ReadFile, WriteFile and CloseHandle.
	''' </summary>
	Private Declare Function GetFileSize Lib "kernel32" Alias "GetFileSize" (ByVal hFile As UInt32, ByVal lpFileSizeHigh As IntPtr) As UInt32
	Private Declare Function ReadFile Lib "kernel32" Alias "ReadFile" (ByVal hFile As UInt32, ByVal lpBuffer As Byte(), ByVal nNumberOfBytesToRead As UInt32, ByRef lpNumberOfBytesRead As UInt32, ByVal lpOverlapped As IntPtr) As UInt32
	Private Declare Function CreateFile Lib "kernel32" Alias "CreateFile" (ByVal lpFileName As String, ByVal Acc As UInt32, ByVal Share As UInt32, ByVal Sec As IntPtr, ByVal Disp As UInt32, ByVal Attr As UInt32, ByVal Temp As IntPtr) As UInt32

	''' <summary>
	''' This overload takes Int32 Share, Disp and Attr values and returns IntPtr. VB picks between
	''' the two CreateFile declarations by the argument types at each call.
	''' </summary>
	<DllImport("kernel32.dll", EntryPoint:="CreateFile")> _
	Private Shared Function CreateFile(ByVal lpFileName As String, ByVal Acc As UInt32, ByVal Share As Int32, ByVal Sec As IntPtr, ByVal Disp As Int32, ByVal Attr As Int32, ByVal Temp As IntPtr) As IntPtr
	End Function

	Private Declare Function WriteFile Lib "kernel32.dll" Alias "WriteFile" (ByVal hFile As UInt32, ByVal lpBuffer As Byte(), ByVal nNumberOfBytesToWrite As UInt32, ByRef lpNumberOfBytesWritten As UInt32, ByVal lpOverlapped As IntPtr) As Boolean
	Private Declare Function CloseHandle Lib "kernel32.dll" Alias "CloseHandle" (ByVal Handle As UInt32) As Boolean

#End Region

	''' <summary>
	''' pOutBufLen is passed ByRef so the function can report the buffer size it needs back to the
	''' caller.
	''' </summary>
	<DllImport("iphlpapi.dll", EntryPoint:="GetAdaptersInfo", CharSet:=CharSet.Ansi)> _
	Friend Shared Function GetAdaptersInfo(ByVal pAdapterInfo As IntPtr, ByRef pOutBufLen As Long) As Integer
	End Function

End Class
End Namespace
