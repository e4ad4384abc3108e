Imports System.Data.SqlClient
Namespace InventorySystem
''' <summary>
''' Picking screen. btnFind lets frmSalesViewTransaction set SONo and Status. LoadSO shows that
''' order's lines through spSalesOrder's select call, with the approved quantities. btnPost moves an
''' order that is FOR PICKING to COMPLETED through the same procedure's update-status call. SONo and
''' Status are public so the list form can write them.
''' </summary>
Public Class frmTransfer
    Public SONo As String = ""
    Public Status As String = ""

    ''' <summary>
    ''' Opens the order list in transfer mode, which lists orders FOR PICKING; double-clicking one
    ''' sets SONo and Status here and closes the list.
    ''' </summary>
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        ' SONo is cleared first, so closing the list without a choice loads nothing.
        SONo = ""
        With frmSalesViewTransaction
            .transaction = "transfer"
            .ShowDialog()
            ' Disposing the list after the dialog means the next Find opens it fresh.
            .Dispose()
        End With
        If SONo <> "" Then LoadSO()
    End Sub

    Sub LoadSO()
        Dim sh As New sqlHelper
        Dim dt As DataTable = sh.getdt("spSalesOrder", New SqlParameter("@param", "select"), New SqlParameter("@SONo", SONo))
        txtSONo.Text = SONo
        txtStatus.Text = Status
        txtCustomer.Clear()
        d.Rows.Clear()
        For Each r As DataRow In dt.Rows
            d.Rows.Add()
            Dim cnt As Integer = d.RowCount - 1
            d.Item("No", cnt).Value = cnt + 1
            d.Item("ItemCode", cnt).Value = r.Item("Itemcode")
            d.Item("ItemName", cnt).Value = r.Item("Itemname")
            d.Item("SKUCode", cnt).Value = r.Item("SKUCode")
            ' The quantity shown is AppQty, the approved quantity, not the ordered one.
            d.Item("Qty", cnt).Value = r.Item("AppQty")
            ' Every row carries the customer name, so the box keeps the last row's value; with no
            ' rows it stays cleared.
            txtCustomer.Text = r.Item("CustomerName")
        Next
    End Sub

    ''' <summary>
    ''' Posting the pick completes the order, which makes it ready for the sales invoice.
    ''' </summary>
    Private Sub btnPost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPost.Click
        If txtStatus.Text <> "FOR PICKING" Then
            MsgBox("Please select an order for picking.", vbInformation)
            Exit Sub
        End If
        Dim dr = MessageBox.Show("Post picking of order " & txtSONo.Text & "?", "Pick Order", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If dr = Windows.Forms.DialogResult.No Then Exit Sub

        Dim sh As New sqlHelper
        sh.ExecNonQry("spSalesOrder", New SqlParameter("@param", "update-status"), New SqlParameter("@SONo", txtSONo.Text), New SqlParameter("@Status", "COMPLETED"))
        ' Status is also updated here, so a second Post is refused by the FOR PICKING check.
        Status = "COMPLETED"
        txtStatus.Text = Status
        MsgBox("Successfully Posted", vbInformation)
    End Sub
End Class
End Namespace
