' Searches sales orders by customer, encoder and date range and lists them in grid d.
' Double-clicking a listed row loads that order into frmSalesOrder and then disposes this form.
' Both handlers query through sqlHelper.getdt, and the @param value picks the action inside each
' stored procedure.
Imports InventorySystem.sqlHelper
Imports System.Data.SqlClient
Namespace InventorySystem
Public Class frmSearchSalesOrder

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Dim sh As New sqlHelper
        Dim dt As New DataTable
        ' Clearing the grid first stops results from an earlier search from staying listed.
        d.Rows.Clear()
        ' The dates go as short-date strings, so only the day part of each picker is sent.
        dt = sh.getdt("spSelectSO", New SqlParameter("@param", "select-hdr-dtl"), _
                                    New SqlParameter("@Customer", txtcustomer.Text), _
                                    New SqlParameter("@Encoder", txtEncoder.Text), _
                                    New SqlParameter("@sdate", sdate.Value.ToShortDateString), _
                                    New SqlParameter("@edate", edate.Value.ToShortDateString))

        For Each r As DataRow In dt.Rows

            d.Rows.Add()
            ' The row just added is addressed as the last index, RowCount minus one.
            Dim i As Integer = d.RowCount - 1

            d("SONO", i).Value = r("SONO")
            d("Customer", i).Value = r("CustomerName")
            d("Warehouse", i).Value = r("Warehouse")
            d("Encoder", i).Value = r("Encoder")
            d("DateEncoded", i).Value = Convert.ToDateTime(r("Docdate")).ToShortDateString
        Next
    End Sub


    Private Sub d_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles d.CellContentClick

    End Sub

    Private Sub d_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles d.CellDoubleClick
        ' An index of -1 means a header cell was double-clicked, so there is no order to open.
        If e.ColumnIndex = -1 Then
            Exit Sub
        End If
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        Dim dt As New DataTable
        Dim sh As New sqlHelper
        ' Header fields are read from the first returned row, while every returned row becomes a
        ' line item.
        dt = sh.getdt("spSalesOrder", New SqlParameter("@param", "select"), New SqlParameter("@SONo", d("SONO", e.RowIndex).Value))
        If dt.Rows.Count > 0 Then
            With frmSalesOrder
                .txtCustomerID.Text = dt.Rows(0)("CustomerCode")
                .txtCustomerName.Text = dt.Rows(0)("CustomerName")
                .txtAddress.Text = dt.Rows(0)("Address")
                ' This pads the order number to six digits, so 42 becomes "000042".
                .txtSOR.Text = Microsoft.VisualBasic.Right("00000" & dt.Rows(0)("SONO"), 6)
                .txtRemarks.Text = dt.Rows(0)("Remarks")
                .txtEncodeDate.Text = Convert.ToDateTime(dt.Rows(0)("Docdate")).ToShortDateString
                .txtStatus.Text = dt.Rows(0)("Status")

                ' The post and cancel buttons are only shown for FOR EDIT orders. For any other
                ' status they are left as they were.
                If .txtStatus.Text = "FOR EDIT" Then
                    .btnPost.Visible = True
                    .btnCancelCreation.Visible = True
                End If

                .d.Rows.Clear()
                For Each r As DataRow In dt.Rows

                    .d.Rows.Add()
                    Dim i As Integer = .d.RowCount - 1

                    .d("ItemCode", i).Value = r("itemcode")
                    .d("ItemName", i).Value = r("itemname")
                    .d("SKUCode", i).Value = r("SKUCode")
                    ' Lines are numbered from 1 using the grid index.
                    .d("No", i).Value = i + 1
                    .d("SRP", i).Value = r("SRP")
                    .d("LineTotal", i).Value = r("LineTotal")
                    .d("Qty", i).Value = r("Qty")
                    .d("Action", i).Value = "Delete"
                    .d.Columns("Action").Visible = False
                    .d.Columns("Qty").ReadOnly = True
                    ' The total is recomputed after each line is added, so the last call covers
                    ' all lines.
                    .getTotal()
                Next

            End With

        End If
        ' The search form is disposed even when no order was found.
        Me.Dispose()
    End Sub
End Class
End Namespace
