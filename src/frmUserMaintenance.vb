Imports System.Data.SqlClient

Namespace InventorySystem
''' <summary>
''' Maintains userMaster. loadflds lists users in grid d, and double-clicking a row loads that
''' user's full record by id through loaduser. btnSave inserts when txtID is empty or updates that
''' id, then reloads the grid and clears the fields. The active check box maps to status ACTIVE or
''' INACTIVE in both directions. An insert also stamps getdate() and empName as activatedBy; an
''' update leaves those two columns as they were.
''' </summary>
Public Class frmUserMaintenance
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub frmUserMaintenance_Load(sender As Object, e As EventArgs) Handles Me.Load
        loadflds()
    End Sub

    Sub loadflds()
        Dim cn As New SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then cn.Open()
        ' The grid read uses NOLOCK and leaves out the password and contact columns that loaduser
        ' reads.
        Dim cmd As New SqlCommand("Select id,empid,empname,userName,uType,status From userMaster (nolock)", cn)
        Dim dr As SqlDataReader
        Dim cnt As Int32 = 0
        dr = cmd.ExecuteReader
        d.Rows.Clear()
        While dr.Read
            d.Rows.Add()
            d.Item("ID", cnt).Value = dr("id")
            d.Item("EmployeeID", cnt).Value = dr("empid")
            d.Item("EmployeeName", cnt).Value = dr("empname")
            d.Item("UserName", cnt).Value = dr("userName")
            d.Item("UType", cnt).Value = dr("uType")
            d.Item("Status", cnt).Value = dr("status")
            cnt = cnt + 1
        End While
        cmd.Dispose()
        cn.Dispose()
    End Sub

    Sub loaduser(ByVal id As String)
        Dim cn As New SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then cn.Open()
        ' The password is read back into txtPassword, so saving without editing it writes the same
        ' value again.
        Dim cmd As New SqlCommand("Select id,empid,empname,userName,userPassword,uType,status,dept,position,emailAdd,mobileNo,telNo From userMaster where id = @id", cn)
        cmd.Parameters.AddWithValue("@id", id)
        Dim dr As SqlDataReader = cmd.ExecuteReader
        ' If no row has this id, the fields keep their previous contents.
        If dr.Read Then
            ' Convert.ToString turns DBNull into an empty string, so NULL columns show as blank.
            txtID.Text = Convert.ToString(dr("id"))
            txtEmpID.Text = Convert.ToString(dr("empid"))
            txtEmpName.Text = Convert.ToString(dr("empname"))
            txtUserName.Text = Convert.ToString(dr("userName"))
            txtPassword.Text = Convert.ToString(dr("userPassword"))
            cboUType.Text = Convert.ToString(dr("uType"))
            ' Any status other than ACTIVE leaves the box clear.
            chkStat.Checked = Convert.ToString(dr("status")) = "ACTIVE"
            txtDept.Text = Convert.ToString(dr("dept"))
            txtPosition.Text = Convert.ToString(dr("position"))
            txtEmail.Text = Convert.ToString(dr("emailAdd"))
            txtMobile.Text = Convert.ToString(dr("mobileNo"))
            txtTelNo.Text = Convert.ToString(dr("telNo"))
        End If
        cmd.Dispose()
        cn.Dispose()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' An employee name and a user name are both required; otherwise Save does nothing.
        If Me.txtEmpName.Text = "" Or Me.txtUserName.Text = "" Then
            Exit Sub
        End If
        If MsgBox("Are you sure to save?", vbYesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim cn As New SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then cn.Open()

        Dim sql As String
        ' An empty txtID means a new user.
        If Me.txtID.Text = "" Then
            sql = "insert into userMaster(empid,empname,docDate,dept,uType,status,userName,userPassword,activatedBy,position,emailAdd,mobileNo,telNo) " &
                  "values(@empid,@empname,getdate(),@dept,@uType,@status,@userName,@userPassword,@activatedBy,@position,@emailAdd,@mobileNo,@telNo)"
        Else
            sql = "update userMaster set empid = @empid,empname = @empname,dept = @dept,uType = @uType,status = @status,userName = @userName," &
                  "userPassword = @userPassword,position = @position,emailAdd = @emailAdd,mobileNo = @mobileNo,telNo = @telNo where id = @id "
        End If
        Dim cmd As New SqlCommand(sql, cn)
        cmd.Parameters.AddWithValue("@empid", Me.txtEmpID.Text)
        cmd.Parameters.AddWithValue("@empname", Me.txtEmpName.Text)
        cmd.Parameters.AddWithValue("@dept", Me.txtDept.Text)
        cmd.Parameters.AddWithValue("@uType", Me.cboUType.Text)
        cmd.Parameters.AddWithValue("@status", If(Me.chkStat.Checked, "ACTIVE", "INACTIVE"))
        cmd.Parameters.AddWithValue("@userName", Me.txtUserName.Text)
        cmd.Parameters.AddWithValue("@userPassword", Me.txtPassword.Text)
        ' empName is a value from outside this form; only the insert text uses @activatedBy.
        cmd.Parameters.AddWithValue("@activatedBy", empName)
        cmd.Parameters.AddWithValue("@position", Me.txtPosition.Text)
        cmd.Parameters.AddWithValue("@emailAdd", Me.txtEmail.Text)
        cmd.Parameters.AddWithValue("@mobileNo", Me.txtMobile.Text)
        cmd.Parameters.AddWithValue("@telNo", Me.txtTelNo.Text)
        ' @id is supplied for the insert too, whose text doesn't use it.
        cmd.Parameters.AddWithValue("@id", Me.txtID.Text)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        cn.Dispose()
        MsgBox("Save")
        loadflds()
        clrflds()
    End Sub

    Sub clrflds()
        txtID.Text = ""
        txtEmpID.Text = ""
        txtEmpName.Text = ""
        txtUserName.Text = ""
        txtPassword.Text = ""
        ' SelectedIndex -1 clears the user type choice.
        cboUType.SelectedIndex = -1
        ' Cleared fields default to an active user.
        chkStat.Checked = True
        txtDept.Text = ""
        txtPosition.Text = ""
        txtEmail.Text = ""
        txtMobile.Text = ""
        txtTelNo.Text = ""
    End Sub

    Private Sub d_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles d.MouseDoubleClick
        If d.CurrentRow Is Nothing Then Exit Sub
        loaduser(d.Item("ID", d.CurrentRow.Index).Value)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        clrflds()
    End Sub
End Class
End Namespace
