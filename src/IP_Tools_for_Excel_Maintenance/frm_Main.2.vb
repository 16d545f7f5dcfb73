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
End Class
End Namespace
