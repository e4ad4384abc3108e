Imports System.Data.SqlClient
Namespace InventorySystem
''' <summary>
''' Confirmation dialog for cancelling a sales order. After a Yes, it sends the order number from
''' txtSONo and the status CANCELLED to the spSalesOrder stored procedure. The close button leaves
''' without changing anything.
''' </summary>
Public Class frmCancelOrder

    ''' <summary>
    ''' Sets the order CANCELLED and closes with DialogResult OK, so the caller can show the new
    ''' status.
    ''' </summary>
    Private Sub btnCancelOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelOrder.Click
        Dim dr = MessageBox.Show("Cancel sales order " & txtSONo.Text & "?", "Cancel Request", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' Answering No leaves the order untouched and this dialog open.
        If dr = Windows.Forms.DialogResult.No Then Exit Sub

        Dim obj As New sqlHelper
        ' Only the order number and the new status are sent, so txtSONo must already hold the
        ' order number when the dialog is shown.
        obj.ExecNonQry("spSalesOrder", New SqlParameter("@param", "update-status"), New SqlParameter("@SONo", txtSONo.Text), New SqlParameter("@Status", "CANCELLED"))
        MsgBox("Sales order successfully cancelled.", MsgBoxStyle.Information)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
End Namespace
