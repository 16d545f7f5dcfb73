Namespace IP_Tools_for_Excel_Maintenance
''' <summary>
''' Message window: shows the text it is given. Also reached as warningForm.
''' </summary>
Public Class frmMSGbox
    Inherits Form

    Private ReadOnly lbl_Message As New Label With {.Dock = DockStyle.Fill, .Padding = New Padding(12)}

    Public Sub New()
        Me.Controls.Add(lbl_Message)
        Me.ClientSize = New Size(420, 140)
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "IP Tools for Excel Maintenance"
    End Sub

    Public Shared Sub pb_Warning(ByVal message As String)
        Using box As New frmMSGbox()
            box.lbl_Message.Text = message
            box.ShowDialog()
        End Using
    End Sub
End Class
End Namespace
