Namespace App.Interop

    Friend NotInheritable Class InteropHelpers

        ''' <summary>
        ''' The hidden strings stay hidden: this decodes nothing and returns Nothing for every offset.
        ''' </summary>
        Friend Shared Function DecryptString(ByVal offset As Integer) As String
            Return Nothing
        End Function
    End Class

    Public Delegate Sub Channel(ByVal sender As Object, ByVal e As EventArgs)

    Public Class AssemblyInfo
    End Class
End Namespace
