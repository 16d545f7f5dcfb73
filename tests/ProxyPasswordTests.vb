''' <summary>
''' Tests that the proxy password dialog keeps the typed credentials after OK and clears them after
''' Escape. Typed builds a shown, initialised dialog with known text, and each test drives it
''' through the same event order Windows Forms would use.
''' </summary>
Public Class ProxyPasswordTests

    ''' <summary>
    ''' Both tests start from this state, so changing the typed values means changing the OK test's
    ''' expected strings too.
    ''' </summary>
    Private Shared Function Typed() As frmProxyPassword
        Dim dialog As New frmProxyPassword()
        dialog.Init()
        dialog.Show()
        dialog.txt_uname.Text = "proxyuser"
        dialog.txt_password.Text = "secret"
        Return dialog
    End Function

    <Fact>
    Public Sub OkKeepsTheTypedCredentials()
        Using dialog As frmProxyPassword = Typed()
            dialog.btn_ok.PerformClick()
            ' As a modal dialog closes after OK: FormClosing comes after the click.
            dialog.Close()
            Assert.Equal("proxyuser", dialog.a_UserName)
            Assert.Equal("secret", dialog.a_PassWord)
        End Using
    End Sub

    <Fact>
    Public Sub EscapeClearsTheCredentials()
        Using dialog As frmProxyPassword = Typed()
            ' As Windows Forms delivers the key: the dialog keys first, then KeyUp.
            Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
            ' ProcessDialogKey and OnKeyUp are protected, so they are reached through reflection
            ' with non-public instance flags; Invoke passes the key inside an object array.
            GetType(Form).GetMethod("ProcessDialogKey", flags).Invoke(dialog, New Object() {Keys.Escape})
            Assert.True(dialog.Visible, "Escape must not press OK")
            GetType(Control).GetMethod("OnKeyUp", flags).Invoke(dialog, New Object() {New KeyEventArgs(Keys.Escape)})
            Assert.Equal("", dialog.a_UserName)
            Assert.Equal("", dialog.a_PassWord)
        End Using
    End Sub
End Class
