Imports System.Data.SqlClient
Namespace InventorySystem
Public Class frmViewPostedPO
    ''' <summary>
    ''' Names the form that receives the chosen PO. VB ignores case, so frmName in the double-click
    ''' handler reads this field.
    ''' </summary>
    Public frmName As String = ""
    Private str As String = ""
    Private cmd As New SqlCommand
    Private i As Integer

    Private Sub frmViewPostedPO_Load(sender As Object, e As EventArgs) Handles Me.Load
        btnLoad.PerformClick()
    End Sub

    Private Sub pbclose_Click(sender As Object, e As EventArgs) Handles pbclose.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Lists posted POs from spPO's loadPOList, filtered by txtPO with single quotes removed; an
    ''' empty box is sent as an empty string. Rows are numbered from 1 and net is shown with two
    ''' decimals.
    ''' </summary>
    Private Sub btnLoad_Click(sender As Object, e As EventArgs) Handles btnLoad.Click
        Dim cn As New SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then cn.Open()
        str = "EXEC spPO @function ='loadPOList', @PO = @PO "
        cmd = New SqlCommand(str, cn)
        cmd.Parameters.AddWithValue("@PO", If(Replace(txtPO.Text, "'", ""), ""))
        cmd.CommandTimeout = 0
        Dim dr As SqlDataReader = cmd.ExecuteReader
        i = 0
        d.Rows.Clear()
        If dr.HasRows Then
            While dr.Read
                d.Rows.Add()
                d.Item("Ln", i).Value = i + 1
                d.Item("po", i).Value = dr.Item("po")
                d.Item("cardname", i).Value = dr.Item("cardname")
                d.Item("status", i).Value = dr.Item("status")
                d.Item("net", i).Value = FormatNumber(dr.Item("net"), 2)
                i += 1
            End While
        Else
            MsgBox("No PO found.", MsgBoxStyle.Information)
        End If
        dr.Close()
        cmd.Dispose()
        cn.Dispose()
    End Sub

    ''' <summary>
    ''' Enter runs the same search as the button.
    ''' </summary>
    Private Sub txtPO_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPO.KeyDown
        If e.KeyCode = Keys.Enter Then btnLoad.PerformClick()
    End Sub

    ''' <summary>
    ''' Writes the chosen PO number to FRMpo.po or frmInvoice.po, depending on frmName, and closes.
    ''' With any other frmName the form stays open.
    ''' </summary>
    Private Sub d_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles d.MouseDoubleClick
        If d.CurrentRow Is Nothing Then Exit Sub
        If frmName = "FRMpo" Then
            FRMpo.po = d.Item("po", d.CurrentRow.Index).Value
            Me.Close()
            Me.Dispose()
        ElseIf frmName = "frmInvoice" Then
            frmInvoice.po = d.Item("po", d.CurrentRow.Index).Value
            Me.Close()
            Me.Dispose()
        End If
    End Sub
End Class
End Namespace
