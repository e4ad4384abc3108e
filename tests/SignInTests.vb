''' <summary>
''' Each test inserts distinct users with AddUser. SignIn then fills the login form inside UI.Run,
''' fires its login click by reflection and reports whether FrmMain appeared, optionally acting on
''' that menu first.
''' </summary>
Public Class SignInTests
    Private Shared Sub AddUser(ByVal userName As String, ByVal password As String, ByVal status As String)
        ' userName serves as both empid and userName (@p0 twice), and empname becomes "EMP " plus
        ' it.
        Rows("INSERT INTO userMaster (empid, empname, docDate, dept, uType, status, userName, userPassword) VALUES (@p0, @p1, GETDATE(), 'SALES', 'OIC', @p2, @p0, @p3)", userName, "EMP " & userName, status, password)
    End Sub

    Private Shared Function SignIn(ByVal userName As String, ByVal password As String, Optional ByVal inMenu As Action(Of Form) = Nothing) As Boolean
        Dim menuShown = False
        UI.Run(Sub()
                   ' Registered before the login form shows so that UI's timer catches FrmMain;
                   ' without inMenu the menu is just closed.
                   UI.OnShow("FrmMain", Sub(f)
                                            menuShown = True
                                            If inMenu Is Nothing Then f.Close() Else inMenu(f)
                                        End Sub)
                   Dim login = My.Forms.FrmLogin
                   login.Show()
                   login.txtUserName.Text = userName
                   login.txtPassword.Text = password
                   UI.Invoke(login.lblLogin, "OnClick", EventArgs.Empty)
               End Sub)
        ' Run clears handlers afterwards, so this is true only if FrmMain appeared during this
        ' Run.
        Return menuShown
    End Function

    <Fact>
    Public Sub RightPairOpensMenuAsThatUser()
        AddUser("signin1", "pw1", "ACTIVE")
        Assert.True(SignIn("signin1", "pw1"))
        Assert.Equal("signin1", UserAccountModule.UserID)
        Assert.Equal("EMP signin1", UserAccountModule.UserName)
        Assert.Equal("OIC", empAccessLevel)
    End Sub

    <Fact>
    Public Sub WrongPasswordOrInactiveUserIsRefused()
        AddUser("signin2", "pw2", "ACTIVE")
        AddUser("signin3", "pw3", "INACTIVE")
        Assert.False(SignIn("signin2", "wrong"))
        ' Run clears Messages first, so this holds only the text from the wrong-password attempt.
        Assert.Equal({"Invalid username and password."}, UI.Messages)
        Assert.False(SignIn("signin3", "pw3"))
    End Sub

    <Fact>
    Public Sub LogoutAndMenuCloseBoxReturnToSignIn()
        AddUser("signin4", "pw4", "ACTIVE")
        ' There are two ways out of the menu: the Logout item, or pbclose's OnClick run by
        ' reflection.
        For Each leave In {Sub(m As FrmMain) m.LogoutToolStripMenuItem.PerformClick(), Sub(m As FrmMain) UI.Invoke(m.pbclose, "OnClick", EventArgs.Empty)}
            Dim backAtSignIn = False
            SignIn("signin4", "pw4", Sub(f)
                                         leave(f)
                                         ' Checked inside the callback, before Run disposes all
                                         ' open forms.
                                         backAtSignIn = f.IsDisposed AndAlso My.Forms.FrmLogin.Visible
                                     End Sub)
            Assert.True(backAtSignIn)
        Next
    End Sub
End Class
