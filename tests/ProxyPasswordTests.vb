Public Class ProxyPasswordTests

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
            Assert.Equal("proxyuser", dialog.a_UserName)
            Assert.Equal("secret", dialog.a_PassWord)
        End Using
    End Sub

    <Fact>
    Public Sub EscapeClearsTheCredentials()
        Using dialog As frmProxyPassword = Typed()
            GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dialog, New Object() {New KeyEventArgs(Keys.Escape)})
            Assert.Equal("", dialog.a_UserName)
            Assert.Equal("", dialog.a_PassWord)
        End Using
    End Sub
End Class
