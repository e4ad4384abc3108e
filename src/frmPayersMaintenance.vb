' Maintains payer records in the PyrMaint table through the grid d and an edit panel. Loadtable
' fills the grid with active rows, a double-click copies a row into the edit fields, and btnAdd
' saves them back. A blank code field means a new record, so Clrflds returns the form to insert
' mode.
Imports System.Data.SqlClient
Namespace InventorySystem
Public Class frmPayersMaintenance

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub frmPayersMaintenance_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Loadtable()
    End Sub

    Private Sub btnNew_Click(sender As System.Object, e As System.EventArgs) Handles btnNew.Click
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch with only Stat = 1 rows, so a payer saved as inactive
    ''' vanishes after the next reload.
    ''' </summary>
    Sub Loadtable()
        Dim cn As New SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If

        Dim sqlstr As String = "Select PayerCode,PayerDesc,Stat From [dbo].[PyrMaint] where stat =1 "


        Dim cmd As New SqlCommand(sqlstr, cn)
        ' ctr is the index of the row just appended, counting from zero after the clear.
        Dim ctr As Integer = 0

        Dim dr As SqlDataReader = cmd.ExecuteReader
        d.Rows.Clear()
        If dr.HasRows Then
            While dr.Read
                d.Rows.Add()
                ' Reader field lookups by name ignore case, so "PayerDEsc" still finds PayerDesc.
                d.Item("Code", ctr).Value = dr("PayerCode")
                d.Item("Desc", ctr).Value = dr("PayerDEsc")
                d.Item("Stat", ctr).Value = dr("stat")
                ctr = ctr + 1
            End While

        End If

        cmd.Dispose()
        cn.Dispose()


    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Clrflds()
    End Sub
    Sub Clrflds()
        txtPayerscode.Text = ""
        txtPayersDesc.Text = ""
        chkStat.Checked = True
    End Sub

    Private Sub d_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles d.MouseDoubleClick
        If d.CurrentRow Is Nothing Then Exit Sub
        txtPayerscode.Text = d.Item("Code", d.CurrentRow.Index).Value
        txtPayersDesc.Text = d.Item("Desc", d.CurrentRow.Index).Value
        ' The box is checked only when the cell equals 1.
        chkStat.Checked = d.Item("Stat", d.CurrentRow.Index).Value = 1
    End Sub
    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click


        ' An empty description cancels silently.
        If txtPayersDesc.Text = "" Then Exit Sub
        If MsgBox("Are you sure to save?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Dim cn As New SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If

        Dim sqlstr As String = ""
        Dim cmd As New SqlCommand(sqlstr, cn)
        Dim stat As Integer = 0

        If chkStat.Checked Then
            stat = 1
        End If

        ' With no code loaded, the insert supplies no PayerCode; otherwise the row with that code
        ' is updated.
        If txtPayerscode.Text = "" Then
            sqlstr = "insert into [dbo].[PyrMaint](PayerDesc,Stat) values(@PayerDesc, @Stat)"
        Else
            sqlstr = "update [dbo].[PyrMaint] set PayerDesc = @PayerDesc, stat = @Stat  where Payercode = @PayerCode "
        End If


        cmd = New SqlCommand(sqlstr, cn)
        cmd.Parameters.AddWithValue("@PayerDesc", txtPayersDesc.Text)
        ' Status is sent as the string "1" or "0".
        cmd.Parameters.AddWithValue("@Stat", CStr(stat))
        cmd.Parameters.AddWithValue("@PayerCode", txtPayerscode.Text)
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        Finally
            cmd.Dispose()
            cn.Dispose()
        End Try

        MsgBox("Done")
        Clrflds()
        Loadtable()
    End Sub
End Class
End Namespace
