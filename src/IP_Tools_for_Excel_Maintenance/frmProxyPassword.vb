' Collects a user name and password for a proxy and hands them back through the three public
' properties. Call Init first to set the title and the start button. OK copies the text boxes into
' the properties and hides the form. Escape, the nav-bar items and any other close without
' DialogResult OK go through FormClosing, which resets both strings to empty.
Imports DevComponents.DotNetBar

Namespace IP_Tools_for_Excel_Maintenance
Public Class frmProxyPassword
    ''' <summary>
    ''' Init uses this prefix alone as the whole window title.
    ''' </summary>
    Const appHeader As String = "IP Tools for Excel Maintenance: "

#Region "Public Properties"
    Public Property a_UserName() As String = ""
    Public Property a_PassWord() As String = ""
    ''' <summary>
    ''' Both the OK path and the clearing paths set this True, so it can't tell confirm from cancel;
    ''' an empty a_UserName shows that nothing was confirmed.
    ''' </summary>
    Public Property a_updated() As Boolean = True
#End Region


#Region "Startup"

    ''' <summary>
    ''' Errors from AdjustStartButtonVisible are swallowed there, so this warning mostly covers
    ''' setting the title.
    ''' </summary>
    Public Sub Init()
        Try
            Me.AdjustStartButtonVisible()
            Me.Text = appHeader
        Catch ex As Exception
            warningForm.pb_Warning("Startup error: " & ex.Message)
        End Try

    End Sub
#End Region

#Region "User canceled"
    ''' <summary>
    ''' Runs on every close, so any path but OK that closes the form returns empty credentials.
    ''' </summary>
    Private Sub frmProxyPassword_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then Return
        Me.a_updated = True
        Me.a_UserName = ""
        Me.a_PassWord = ""

        Me.Hide()

    End Sub

#End Region

#Region "Startup button"
    Sub AdjustStartButtonVisible()
        Try
            Me.Office2007StartButton1.ShowSubItems = False
            Me.Office2007StartButton1.AutoExpandOnClick = True
            Me.Office2007StartButton1.Visible = True
        Catch ex As Exception
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Cancel is set before Close so FormClosing's OK check fails and the credentials are cleared.
    ''' </summary>
    Private Sub Form_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyClass.KeyUp
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
            e.Handled = True
        End If
    End Sub

#Region "Button Click"

    ''' <summary>
    ''' Performs the same reset as FormClosing's non-OK branch.
    ''' </summary>
    Private Sub btn_cancel_Click(sender As System.Object, e As System.EventArgs)
        Me.a_updated = True
        Me.a_UserName = ""
        Me.a_PassWord = ""
        Me.Hide()
    End Sub

    Private Sub button_ok_Click(sender As System.Object, e As System.EventArgs) Handles btn_ok.Click

        Me.a_updated = True
        Me.a_UserName = Me.txt_uname.Text
        Me.a_PassWord = Me.txt_password.Text

        ' A modal dialog raises FormClosing even on Hide; btn_ok's DialogResult OK keeps it from
        ' clearing the values just read from the text boxes.
        Me.Hide()

    End Sub
#End Region

#Region "Nav Bar Click"

    ''' <summary>
    ''' Yes is not OK, so on a modal dialog this ends it and FormClosing clears the credentials.
    ''' </summary>
    Private Sub ButtonItem2_Click(sender As System.Object, e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Yes
    End Sub

    Private Sub btn_defaults_Click(sender As System.Object, e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Yes
    End Sub
#End Region

End Class
End Namespace
