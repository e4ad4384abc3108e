' Runs the login window. The user types a name and password, and any of three triggers calls
' login: clicking the login label, clicking the login panel, or pressing Enter in the password
' box. login checks the pair through the spLogin stored procedure. On a match it copies the
' employee's name, id and access level into shared user holders, hides itself and shows FrmMain
' modally. Mouse handlers let the window be dragged by its body, and hover handlers toggle
' placeholder text in the two boxes.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Configuration
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Namespace InventorySystem
Public Class FrmLogin

    ''' <summary>
    ''' Offset of the cursor from the form's top-left corner at the moment the mouse was pressed.
    ''' MouseDown sets it and MouseMove subtracts it, so the form keeps its grip point while
    ''' dragged.
    ''' </summary>
    Private x As Integer
    Private y As Integer
    Dim newpoint As New Point
    ''' <summary>
    ''' Read once from the application config when the form is created; if the BELLATIXConnection
    ''' entry is absent, creating the form throws.
    ''' </summary>
    Private PGAconnection As String = ConfigurationManager.ConnectionStrings("BELLATIXConnection").ConnectionString
    Private Sub FrmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    Private Sub FrmLogin_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        Me.x = Control.MousePosition.X - Me.Location.X
        Me.y = Control.MousePosition.Y - Me.Location.Y

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub pbclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbclose.Click
        ' The form is disposed only on a Yes answer; No leaves it open.
        Dim confirm As Integer = MsgBox("Are you sure you want to close?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If confirm = vbYes Then

            Me.Dispose()

        End If
    End Sub

    Private Sub lblLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLogin.Click

        login()

    End Sub
#Region "methods"
    ''' <summary>
    ''' Sends the typed name and password as parameters to spLogin's checkLogin function. Any
    ''' returned row counts as a successful login, and only the first row is read. A CommandTimeout
    ''' of 0 lets the call wait without limit.
    ''' </summary>
    Sub login()

        Using con As New SqlClient.SqlConnection(PGAconnection)
            If con.State = ConnectionState.Closed Then
                con.Open()
            End If

            str = "EXEC spLogin @function ='checkLogin', @username = @username, @password = @password "
            cmd = New SqlClient.SqlCommand(str, con)
            cmd.Parameters.AddWithValue("@username", Me.txtUserName.Text)
            cmd.Parameters.AddWithValue("@password", Me.txtPassword.Text)
            cmd.CommandTimeout = 0
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader

            If dr.HasRows Then

                dr.Read()
                'set user credential
                empName = dr("empname")
                empId = dr("empid")
                empAccessLevel = dr("uType")
                vUname = dr("empname")
                UserAccountModule.UserID = dr("empid")
                UserAccountModule.UserName = dr("empname")

                ModUser.EmployeeName = dr("empname")
                ModUser.EmployeeID = dr("empid")
                ModUser.EmployeeAccessLevel = dr("uType")
                ' The reader and connection are closed before the modal main form opens, so the
                ' database connection is not held for the whole session. ShowDialog blocks here
                ' until FrmMain closes, and the login form stays hidden meanwhile.
                dr.Close()
                con.Close()
                Me.Hide()
                FrmMain.ShowDialog()
            Else
                MsgBox("Invalid username and password.", MsgBoxStyle.Exclamation)
            End If
        End Using

    End Sub
    Private Sub pnlogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlogin.Click
        login()

    End Sub

    Private Sub FrmLogin_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' Example: a form at (100, 50) pressed at screen point (130, 70) gives offset (30,
            ' 20); dragging the cursor to (200, 90) moves the form to (170, 70). DoEvents lets the
            ' window repaint between moves.
            newpoint = MousePosition
            newpoint.X -= Me.x
            newpoint.Y -= Me.y
            Me.Location = newpoint
            Application.DoEvents()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Hovering clears the "username" placeholder, and leaving an empty box puts it back. The
    ''' password box below follows the same pair of rules.
    ''' </summary>
    Private Sub txtUserName_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUserName.MouseHover
        If txtUserName.Text = "username" Then
            txtUserName.Text = ""
        End If
    End Sub

    Private Sub txtUserName_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUserName.MouseLeave
        If txtUserName.Text = "" Then
            txtUserName.Text = "username"
        End If
    End Sub

    Private Sub txtPassword_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPassword.MouseHover
        If txtPassword.Text = "password" Then
            txtPassword.Text = ""
        End If
    End Sub

    Private Sub txtPassword_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPassword.MouseLeave
        If txtPassword.Text = "" Then
            txtPassword.Text = "password"
        End If
    End Sub

    Private Sub txtPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPassword.TextChanged

    End Sub

    Private Sub pnlogin_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlogin.Paint

    End Sub

    Private Sub txtPassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword.KeyDown
        If e.KeyCode = Keys.Enter Then
            login()
        End If
    End Sub
End Class
End Namespace
