''' <summary>
''' Checks that My.Forms yields a FrmLogin which, once shown, has a user name box, a visible
''' password box and lblLogin reading Login.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub ProgramStartCreatesSignInForm()
        UI.Run(Sub()
                   Dim f = My.Forms.FrmLogin
                   Assert.IsType(Of FrmLogin)(f)
                   f.Show()
                   Assert.NotNull(f.txtUserName)
                   Assert.True(f.txtPassword.Visible)
                   Assert.Equal("Login", f.lblLogin.Text)
               End Sub)
    End Sub
End Class
