Imports System.Data.SqlClient

Namespace InventorySystem
''' <summary>
''' Maintains the DivHdr list. loadflds fills grid d with every division, and double-clicking a row
''' copies it into the edit fields. btnSave inserts a new division when txtDivCode is empty or
''' updates the division with that code, then reloads the grid and clears the fields. Because
''' txtDivCode alone decides between insert and update, the fields must be cleared before a new
''' division is entered.
''' </summary>
Public Class frmDivisionMaintenance
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub frmDivisionMaintenance_Load(sender As Object, e As EventArgs) Handles Me.Load
        loadflds()
    End Sub

    ''' <summary>
    ''' The read uses NOLOCK, so rows still being written elsewhere can show up. cnt advances with
    ''' each added row to address it in the grid.
    ''' </summary>
    Sub loadflds()
        Dim cn As New SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then cn.Open()
        Dim cmd As New SqlCommand("Select DivCode,DivName,stat From [dbo].[DivHdr] (nolock)", cn)
        Dim dr As SqlDataReader
        Dim cnt As Int32 = 0
        dr = cmd.ExecuteReader
        d.Rows.Clear()
        While dr.Read
            d.Rows.Add()
            d.Item("DivCode", cnt).Value = dr("DivCode")
            d.Item("DivName", cnt).Value = dr("DivName")
            d.Item("Stat", cnt).Value = dr("stat")
            cnt = cnt + 1
        End While
        cmd.Dispose()
        cn.Dispose()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If Me.txtDivName.Text = "" Then
            Exit Sub
        End If
        If MsgBox("Are you sure to save?", vbYesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim cn As New SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then cn.Open()

        Dim sql As String
        ' An empty code means a new row; DivCode is not in the insert's column list, so no code is
        ' supplied for it.
        If Me.txtDivCode.Text = "" Then
            sql = "insert into [dbo].[DivHdr](DivName,stat) values(@DivName,@stat)"
        Else
            sql = "update [dbo].[DivHdr] set DivName = @DivName,stat = @stat where DivCode = @DivCode "
        End If
        Dim cmd As New SqlCommand(sql, cn)
        cmd.Parameters.AddWithValue("@DivName", Me.txtDivName.Text)
        ' The check box maps to stat 1 or 0, which is the value the double-click handler reads
        ' back.
        cmd.Parameters.AddWithValue("@stat", If(Me.chkStat.Checked, 1, 0))
        ' @DivCode is added for both statements; the insert text just doesn't reference it.
        cmd.Parameters.AddWithValue("@DivCode", Me.txtDivCode.Text)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        cn.Dispose()
        MsgBox("Save")
        loadflds()
        clrflds()
    End Sub

    Sub clrflds()
        txtDivCode.Text = ""
        txtDivName.Text = ""
        ' New entries start as active.
        chkStat.Checked = True
    End Sub

    Private Sub d_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles d.MouseDoubleClick
        If d.CurrentRow Is Nothing Then Exit Sub
        txtDivCode.Text = d.Item("DivCode", d.CurrentRow.Index).Value
        txtDivName.Text = d.Item("DivName", d.CurrentRow.Index).Value
        ' Only a stat equal to 1 ticks the box; any other value leaves it clear.
        chkStat.Checked = d.Item("Stat", d.CurrentRow.Index).Value = 1
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        clrflds()
    End Sub
End Class
End Namespace
