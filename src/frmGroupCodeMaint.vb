' Maintains group records in the GrpCode table. Loading lists each group's code, name and status,
' with an optional filter on the name. Double-clicking a row copies it into the edit fields.
' Saving inserts a record when the code field is empty and updates that code otherwise, then
' reloads the list and resets the fields.
Imports System.Data.SqlClient

Namespace InventorySystem
Public Class frmGroupCodeMaint
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub frmGroupCodeMaint_Load(sender As Object, e As EventArgs) Handles Me.Load
        loadflds()
    End Sub

    ''' <summary>
    ''' Clears and rebuilds every row on each call. The query's column aliases match the column
    ''' names written below, and cnt holds the index of the row just added.
    ''' </summary>
    Sub loadflds()
        Dim cn As New SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then cn.Open()
        ' The always-true "1=1" lets the optional name filter be appended with a plain "and".
        Dim sql As String = "Select GroupCode GrpCode,GroupName GrpName,Stat From GrpCode (nolock) where 1=1 "
        If Me.txtSearch.Text <> "" Then
            sql += " and Groupname like @Search "
        End If
        Dim cmd As New SqlCommand(sql, cn)
        If Me.txtSearch.Text <> "" Then
            ' The search text is wrapped in wildcards for a substring match, so "ab" becomes
            ' "%ab%".
            cmd.Parameters.AddWithValue("@Search", "%" & Me.txtSearch.Text & "%")
        End If
        Dim dr As SqlDataReader
        Dim cnt As Int32 = 0
        dr = cmd.ExecuteReader
        d.Rows.Clear()
        If dr.HasRows Then
            While dr.Read
                d.Rows.Add()
                d.Item("GrpCode", cnt).Value = dr("GrpCode")
                d.Item("GrpName", cnt).Value = dr("Grpname")
                d.Item("Stat", cnt).Value = dr("Stat")
                cnt = cnt + 1
            End While
        End If
        cmd.Dispose()
        cn.Dispose()
    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        ' Only Enter triggers a reload; typing alone leaves the list as it is.
        If e.KeyCode = Keys.Enter Then loadflds()
    End Sub

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged

    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' An empty name ends the save silently, before any confirmation is asked.
        If Me.txtGrpName.Text = "" Then
            Exit Sub
        End If
        If MsgBox("Are you sure to save?", vbYesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim cn As New SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then cn.Open()

        Dim sql As String = ""
        Dim cmd As New SqlCommand(sql, cn)
        ' The status is turned into a literal 0 or 1 from the checkbox and spliced into the
        ' statement text; only the name and code go as parameters.
        sql = "0"
        If Me.chkStat.Checked = True Then
            sql = "1"
        End If
        If Me.txtGRpCode.Text = "" Then
            sql = "insert into GrpCode values(@GroupName," & sql & ")"
        Else
            sql = "update GrpCode set Groupname = @GroupName,stat = " & sql & " where Groupcode = @GroupCode "
        End If
        cmd = New SqlCommand(sql, cn)
        cmd.Parameters.AddWithValue("@GroupName", Me.txtGrpName.Text)
        cmd.Parameters.AddWithValue("@GroupCode", Me.txtGRpCode.Text)
        cmd.CommandTimeout = 0
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            ' On failure the message is shown and the list and edit fields are left untouched.
            Exit Sub
        Finally
            cmd.Dispose()
            cn.Dispose()
        End Try
        MsgBox("Save")
        loadflds()
        clrflds()

    End Sub

    Sub clrflds()
        txtGRpCode.Text = ""
        txtGrpName.Text = ""
        ' The status box is reset to checked, so a new group saves with status 1 unless it is
        ' unticked.
        chkStat.Checked = True
    End Sub

    Private Sub d_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles d.CellContentClick

    End Sub

    Private Sub d_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles d.MouseDoubleClick
        If d.CurrentRow Is Nothing Then Exit Sub
        txtGRpCode.Text = d.Item("GrpCode", d.CurrentRow.Index).Value
        txtGrpName.Text = d.Item("GrpName", d.CurrentRow.Index).Value
        ' The box is ticked only when the stored status equals 1.
        chkStat.Checked = d.Item("Stat", d.CurrentRow.Index).Value = 1
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        clrflds()
    End Sub
End Class
End Namespace
