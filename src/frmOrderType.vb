Imports System.Data.SqlClient

Namespace InventorySystem
''' <summary>
''' Maintains the OrdrHdr list of order types in the same way as the division screen. loadflds fills
''' grid d, a double-click copies a row into the fields, and btnSave inserts when txtOrdrCode is
''' empty or updates that code. Order types whose OrdrName contains CONSIGNMENT are the ones
''' frmConsignmentLiquidation reports on, so renaming one changes that report.
''' </summary>
Public Class frmOrderType
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub frmOrderType_Load(sender As Object, e As EventArgs) Handles Me.Load
        loadflds()
    End Sub

    ''' <summary>
    ''' The read uses NOLOCK; cnt keeps the grid index in step with the rows read.
    ''' </summary>
    Sub loadflds()
        Dim cn As New SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then cn.Open()
        Dim cmd As New SqlCommand("Select OrdrCode,OrdrName,stat From [dbo].[OrdrHdr] (nolock)", cn)
        Dim dr As SqlDataReader
        Dim cnt As Int32 = 0
        dr = cmd.ExecuteReader
        d.Rows.Clear()
        While dr.Read
            d.Rows.Add()
            d.Item("OrdrCode", cnt).Value = dr("OrdrCode")
            d.Item("OrdrName", cnt).Value = dr("OrdrName")
            d.Item("Stat", cnt).Value = dr("stat")
            cnt = cnt + 1
        End While
        cmd.Dispose()
        cn.Dispose()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If Me.txtOrdrName.Text = "" Then
            Exit Sub
        End If
        If MsgBox("Are you sure to save?", vbYesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim cn As New SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then cn.Open()

        Dim sql As String
        ' An empty code means a new order type; OrdrCode is not in the insert's column list.
        If Me.txtOrdrCode.Text = "" Then
            sql = "insert into [dbo].[OrdrHdr](OrdrName,stat) values(@OrdrName,@stat)"
        Else
            sql = "update [dbo].[OrdrHdr] set OrdrName = @OrdrName,stat = @stat where OrdrCode = @OrdrCode "
        End If
        Dim cmd As New SqlCommand(sql, cn)
        cmd.Parameters.AddWithValue("@OrdrName", Me.txtOrdrName.Text)
        ' The check box is stored as stat 1 or 0, the value the double-click handler tests.
        cmd.Parameters.AddWithValue("@stat", If(Me.chkStat.Checked, 1, 0))
        ' @OrdrCode is supplied to both statements but used only by the update.
        cmd.Parameters.AddWithValue("@OrdrCode", Me.txtOrdrCode.Text)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        cn.Dispose()
        MsgBox("Save")
        loadflds()
        clrflds()
    End Sub

    Sub clrflds()
        txtOrdrCode.Text = ""
        txtOrdrName.Text = ""
        ' Cleared entries default to active.
        chkStat.Checked = True
    End Sub

    Private Sub d_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles d.MouseDoubleClick
        If d.CurrentRow Is Nothing Then Exit Sub
        txtOrdrCode.Text = d.Item("OrdrCode", d.CurrentRow.Index).Value
        txtOrdrName.Text = d.Item("OrdrName", d.CurrentRow.Index).Value
        ' The box is ticked only when stat equals 1.
        chkStat.Checked = d.Item("Stat", d.CurrentRow.Index).Value = 1
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        clrflds()
    End Sub
End Class
End Namespace
