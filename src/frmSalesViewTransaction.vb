' Searches sales orders by customer, agent, date range, status and branch through spSelectSO,
' lists them in d, and can export the same result set through Tool.ExportExcel. When the caller
' sets transaction to "transfer" before the form loads, Load calls LoadHdr, which fills d from
' spTransfer's LoadSOheader instead and locks the status to FOR PICKING. Double-clicking a row
' reloads that order through spSalesOrder. The row's status then decides where the data goes:
' frmSalesApproval, frmSalesOrder, frmSalesInvoice, or, in transfer mode, back to frmTransfer as
' SONo and Status. isfrmApproval and transaction are the public switches that steer these paths.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data
Imports System.Data.SqlClient
Namespace InventorySystem
Public Class frmSalesViewTransaction
    Public frm As Form
    ''' <summary>
    ''' For rows with status CREATED, True (the default) sends the order to frmSalesApproval and
    ''' False sends it to frmSalesOrder; CONFIRMED rows ignore this flag.
    ''' </summary>
    Public isfrmApproval As Boolean = True
    ''' <summary>
    ''' Read both in Load and in the double-click handler, so it must be set before the form is
    ''' shown; only the exact text "transfer" changes behavior.
    ''' </summary>
    Public transaction As String = ""
    ''' <summary>
    ''' Rebuilds d from scratch on every search, so earlier results never stay mixed with new ones.
    ''' </summary>
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Dim sh As New sqlHelper
        Dim dt As New DataTable
        Dim row As DataRow
        Dim cnt As Integer
        d.Rows.Clear()
        ' Status index 0 sends DBNull for @Status, and any other choice sends the combo text. The
        ' agent box feeds both @Encoder and @SalesPerson. Dates go as short date strings, so any
        ' time of day on the pickers is dropped.
        dt = sh.getdt("spSelectSO", New SqlParameter("@param", "select"), _
                                    New SqlParameter("@Customer", txtCustomer.Text), _
                                    New SqlParameter("@Encoder", txtSalesAgent.Text), _
                                    New SqlParameter("@sdate", sdate.Value.ToShortDateString), _
                                    New SqlParameter("@edate", edate.Value.ToShortDateString), _
                                    New SqlParameter("@Status", If(cboStatus.SelectedIndex = 0, DBNull.Value, cboStatus.Text)), _
                                    New SqlParameter("@Branch", txtBranch.Text), _
                                    New SqlParameter("@SalesPerson", txtSalesAgent.Text))

        For Each row In dt.Rows
            d.Rows.Add()
            ' cnt is the zero-based index of the row just added, so the No column is one-based:
            ' the third result row gets cnt 2 and No 3.
            cnt = d.RowCount - 1
            d.Item("No", cnt).Value = cnt + 1
            d.Item("SONo", cnt).Value = row.Item("SONO")
            d.Item("Customer", cnt).Value = row.Item("CustomerName")
            d.Item("EncodeBy", cnt).Value = row.Item("EncodeBy")
            ' Only the date part is kept for display, for example 2024-03-05 14:30 becomes that
            ' day's short date in the current culture.
            d.Item("EncodeDate", cnt).Value = Convert.ToDateTime(row.Item("EncodeDate")).ToShortDateString
            d.Item("dStatus", cnt).Value = row.Item("Status")
        Next

    End Sub

    Private Sub frmSalesViewTransaction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The start date defaults to one month before today; the end date keeps whatever value the
        ' designer gave it.
        sdate.Value = Date.Now.AddMonths(-1).ToShortDateString
        ' Index 0 is the choice that makes Find and Generate send DBNull for @Status.
        cboStatus.SelectedIndex = 0
        ' Runs after the status reset, so LoadHdr's forced "FOR PICKING" text and the disabled
        ' combo are what the user sees in transfer mode.
        If transaction = "transfer" Then LoadHdr()
    End Sub

    ''' <summary>
    ''' Fills d row by row from a data reader over a new connection on cnStrLive, using no search
    ''' filters.
    ''' </summary>
    Private Sub LoadHdr()
        Dim cn As New SqlConnection(cnStrLive)
        ' A newly constructed connection is always Closed, so this line always opens it.
        If cn.State = ConnectionState.Closed Then cn.Open()
        Dim dr As SqlDataReader
        Try
            cboStatus.Text = "FOR PICKING"
            cboStatus.Enabled = False
            str = "EXEC spTransfer @function='LoadSOheader'"
            cmd = New SqlCommand(str, cn)
            ' A timeout of 0 makes ADO.NET wait for the procedure without limit.
            cmd.CommandTimeout = 0
            dr = cmd.ExecuteReader
            d.Rows.Clear()
            i = 0
            ' With no rows, d is left empty after the Clear above.
            If dr.HasRows = True Then
                While dr.Read
                    d.Rows.Add()
                    d.Item("No", i).Value = i + 1
                    d.Item("SONo", i).Value = dr.Item("SONo")
                    d.Item("Customer", i).Value = dr.Item("CustomerName")
                    d.Item("EncodeBy", i).Value = dr.Item("EncodeBy")
                    ' Unlike btnFind, the encode date is stored exactly as returned, not reduced
                    ' to a short date string.
                    d.Item("EncodeDate", i).Value = dr.Item("EncodeDate")
                    d.Item("dStatus", i).Value = dr.Item("Status")
                    i += 1
                End While
            End If
            ' Disposing the connection closes it; the catch path repeats this so a failed read
            ' also releases it.
            cmd.Dispose()
            cn.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            cmd.Dispose()
            cn.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Routes the clicked order to another form according to the status shown in that row of d.
    ''' </summary>
    Private Sub d_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles d.CellDoubleClick
        ' Header clicks report -1 for the column or row index and are ignored.
        If e.ColumnIndex = -1 Then Exit Sub
        If e.RowIndex = -1 Then Exit Sub
        Dim dt As New DataTable
        Dim sh As New sqlHelper
        Try
            ' One call returns the order as line rows. Header fields are read from row 0, and
            ' every row becomes one line item in the target grid.
            dt = sh.getdt("spSalesOrder", New SqlParameter("@param", "select"), _
                                          New SqlParameter("@SONo", d.Item("SONo", e.RowIndex).Value))
            ' The branch is chosen from the status text in the grid cell, not from the status
            ' column in dt.
            If d.Item("dStatus", e.RowIndex).Value = "CREATED" Then
                If dt.Rows.Count > 0 Then
                    If isfrmApproval Then 'Approval
                        With frmSalesApproval
                            .txtSOR.Text = dt.Rows(0).Item("SONO")
                            .txtbranch.Text = dt.Rows(0).Item("Branch")
                            .txtCustomerCode.Text = dt.Rows(0).Item("CustomerCode")
                            .txtCustomerName.Text = dt.Rows(0).Item("CustomerName")
                            .txtAddress.Text = dt.Rows(0).Item("Address")
                            .txtDivision.Text = dt.Rows(0).Item("Division")
                            .txtAgent.Text = dt.Rows(0).Item("Agent")
                            .txtEmail.Text = dt.Rows(0).Item("EmailAddress")
                            .txtRemarks.Text = dt.Rows(0).Item("Remarks")
                            .txtEncodeDate.Text = Convert.ToDateTime(dt.Rows(0).Item("Docdate")).ToShortDateString
                            .txtStatus.Text = dt.Rows(0).Item("Status")
                            .txtDeliveryInstruction.Text = dt.Rows(0).Item("DeliveryInstruction")
                            .txtPreparedBy.Text = dt.Rows(0).Item("PreparedBy")
                            .cboNotedBy.Text = dt.Rows(0).Item("NotedBy")
                            .txtTotalPrice.Text = FormatNumber(dt.Rows(0).Item("Doctotal"), 2)
                            ' Monthofsale 0 gives a blank month. Any other value is treated as
                            ' 1–12 and looked up in the zero-based MonthNames array; for example,
                            ' 3 gives index 2, which is "March" under an English culture.
                            .cboMonth.Text = If(dt.Rows(0).Item("Monthofsale") = 0, "", Globalization.CultureInfo.CurrentCulture.DateTimeFormat.MonthNames(CInt(dt.Rows(0).Item("Monthofsale")) - 1))

                            .d.Rows.Clear()
                            For Each r As DataRow In dt.Rows
                                .d.Rows.Add()
                                Dim cnt As Integer = .d.RowCount - 1
                                .d.Item("No", cnt).Value = cnt + 1
                                .d.Item("ItemCode", cnt).Value = r.Item("Itemcode")
                                .d.Item("ItemName", cnt).Value = r.Item("Itemname")
                                .d.Item("SKUCode", cnt).Value = r.Item("SKUCODe")
                                .d.Item("SRP", cnt).Value = r.Item("SRP")
                                .d.Item("LineTotal", cnt).Value = r.Item("LineTotal")
                                .d.Item("Qty", cnt).Value = r.Item("Qty")
                                ' Approved quantity starts equal to the ordered quantity.
                                .d.Item("AppQty", cnt).Value = r.Item("Qty")
                                ' Each line makes its own spitemmaster call with select-allocated,
                                ' so an order with N lines costs N extra database round trips.
                                .d.Item("AvailableStocks", cnt).Value = sh.ExecScalar("spitemmaster", New SqlParameter("@param", "select-allocated"), New SqlParameter("@itemcode", r.Item("itemcode")))
                                .d.Item("StocksOnHand", cnt).Value = r.Item("onhand")
                                .d.Item("Action", cnt).Value = "Delete"
                            Next

                            ' Totals are recomputed from the freshly filled lines before the
                            ' dialog opens.
                            .getTotal()
                            ' ShowDialog blocks until the approval form closes, and this search
                            ' form stays open behind it.
                            .ShowDialog()
                        End With
                    Else 'sales order
                        With frmSalesOrder
                            .txtSOR.Text = dt.Rows(0).Item("SONO")
                            .txtBranch.Text = dt.Rows(0).Item("Branch")
                            .txtCustomerID.Text = dt.Rows(0).Item("CustomerCode")
                            .txtCustomerName.Text = dt.Rows(0).Item("CustomerName")
                            .txtAddress.Text = dt.Rows(0).Item("Address")
                            .txtDivision.Text = dt.Rows(0).Item("Division")
                            .txtAgentName.Text = dt.Rows(0).Item("Agent")
                            .txtEmail.Text = dt.Rows(0).Item("EmailAddress")
                            .txtRemarks.Text = dt.Rows(0).Item("Remarks")
                            .txtEncodeDate.Text = Convert.ToDateTime(dt.Rows(0).Item("Docdate")).ToShortDateString
                            .txtStatus.Text = dt.Rows(0).Item("Status")
                            .txtDeliveryInstruction.Text = dt.Rows(0).Item("DeliveryInstruction")
                            .cboNotedBy.Text = dt.Rows(0).Item("NotedBy")
                            .txtApprovedBy.Text = dt.Rows(0).Item("Approvedby")
                            .txtPreparedBy.Text = dt.Rows(0).Item("PreparedBy")
                            .cboMonth.Text = If(dt.Rows(0).Item("Monthofsale") = 0, "", Globalization.CultureInfo.CurrentCulture.DateTimeFormat.MonthNames(CInt(dt.Rows(0).Item("Monthofsale")) - 1))
                            ' A year of 0 is shown as blank, the same way the month is handled.
                            .cboYr.Text = If(dt.Rows(0).Item("Yrofsale") = 0, "", dt.Rows(0).Item("Yrofsale"))

                            .d.Rows.Clear()
                            For Each r As DataRow In dt.Rows
                                .d.Rows.Add()
                                Dim cnt As Integer = .d.RowCount - 1
                                .d.Item("No", cnt).Value = cnt + 1
                                .d.Item("ItemCode", cnt).Value = r.Item("Itemcode")
                                .d.Item("ItemName", cnt).Value = r.Item("Itemname")
                                .d.Item("SKUCode", cnt).Value = r.Item("SKUCODe")
                                .d.Item("SRP", cnt).Value = r.Item("SRP")
                                .d.Item("LineTotal", cnt).Value = r.Item("LineTotal")
                                .d.Item("Qty", cnt).Value = r.Item("Qty")
                            Next
                            ' Relabels the post button so the order form acts on the existing
                            ' order, and shows the cancel button alongside it.
                            .btnPost.Text = "&Update (F8)"
                            .btnPost.Visible = True
                            .btnCancelCreation.Visible = True

                            .getTotal()
                            ' The order form is filled but not shown from here; this form closes
                            ' and disposes itself right after.
                            Me.Close()
                            Me.Dispose()
                        End With
                    End If
                End If
            ElseIf d.Item("dStatus", e.RowIndex).Value = "CONFIRMED" Then
                ' CONFIRMED orders always go to the approval form, whatever isfrmApproval says,
                ' and the month field is not filled on this path.
                With frmSalesApproval
                    .txtSOR.Text = dt.Rows(0).Item("SONO")
                    .txtbranch.Text = dt.Rows(0).Item("Branch")
                    .txtCustomerCode.Text = dt.Rows(0).Item("CustomerCode")
                    .txtCustomerName.Text = dt.Rows(0).Item("CustomerName")
                    .txtAddress.Text = dt.Rows(0).Item("Address")
                    .txtDivision.Text = dt.Rows(0).Item("Division")
                    .txtAgent.Text = dt.Rows(0).Item("Agent")
                    .txtEmail.Text = dt.Rows(0).Item("EmailAddress")
                    .txtRemarks.Text = dt.Rows(0).Item("Remarks")
                    .txtEncodeDate.Text = Convert.ToDateTime(dt.Rows(0).Item("Docdate")).ToShortDateString
                    .txtStatus.Text = dt.Rows(0).Item("Status")
                    .txtDeliveryInstruction.Text = dt.Rows(0).Item("DeliveryInstruction")
                    .txtPreparedBy.Text = dt.Rows(0).Item("PreparedBy")
                    .cboNotedBy.Text = dt.Rows(0).Item("NotedBy")
                    .txtTotalPrice.Text = FormatNumber(dt.Rows(0).Item("Doctotal"), 2)

                    .d.Rows.Clear()
                    For Each r As DataRow In dt.Rows
                        .d.Rows.Add()
                        Dim cnt As Integer = .d.RowCount - 1
                        .d.Item("No", cnt).Value = cnt + 1
                        .d.Item("ItemCode", cnt).Value = r.Item("Itemcode")
                        .d.Item("ItemName", cnt).Value = r.Item("Itemname")
                        .d.Item("SKUCode", cnt).Value = r.Item("SKUCODe")
                        .d.Item("SRP", cnt).Value = r.Item("SRP")
                        .d.Item("LineTotal", cnt).Value = r.Item("LineTotal")
                        .d.Item("Qty", cnt).Value = r.Item("Qty")
                        .d.Item("AppQty", cnt).Value = r.Item("Qty")
                        .d.Item("AvailableStocks", cnt).Value = sh.ExecScalar("spitemmaster", New SqlParameter("@param", "select-allocated"), New SqlParameter("@itemcode", r.Item("itemcode")))
                        .d.Item("StocksOnHand", cnt).Value = r.Item("onhand")
                        .d.Item("Action", cnt).Value = "Delete"
                    Next
                    .getTotal()
                    .ShowDialog()
                End With
            ElseIf d.Item("dStatus", e.RowIndex).Value = "COMPLETED" Then
                ' COMPLETED orders fill the invoice form: the customer code comes from the
                ' CustomerID column, and the header SONO is set on each line's SORNumber.
                With frmSalesInvoice
                    .txtBranch.Text = dt.Rows(0).Item("Branch")
                    .txtCustomerCode.Text = dt.Rows(0).Item("CustomerID")
                    .txtCustomerName.Text = dt.Rows(0).Item("CustomerName")
                    .txtAddress.Text = dt.Rows(0).Item("Address")
                    .txtDivision.Text = dt.Rows(0).Item("Division")
                    .txtAgent.Text = dt.Rows(0).Item("Agent")
                    .txtEmail.Text = dt.Rows(0).Item("EmailAddress")
                    .txtStatus.Text = dt.Rows(0).Item("Status")
                    .d.Rows.Clear()
                    For Each r As DataRow In dt.Rows
                        .d.Rows.Add()
                        Dim cnt As Integer = .d.RowCount - 1
                        .d.Item("No", cnt).Value = cnt + 1
                        .d.Item("SORNumber", cnt).Value = dt.Rows(0).Item("SONO")
                        .d.Item("ItemCode", cnt).Value = r.Item("Itemcode")
                        .d.Item("ItemName", cnt).Value = r.Item("Itemname")
                        .d.Item("SKUCode", cnt).Value = r.Item("SKUCode")
                        .d.Item("SRP", cnt).Value = r.Item("SRP")
                        .d.Item("LineTotal", cnt).Value = r.Item("LineTotal")
                        ' The invoice quantity is the approved quantity, not the ordered one.
                        .d.Item("Qty", cnt).Value = r.Item("AppQty")
                        ' NetAmt starts equal to LineTotal, and getTotal then works from the
                        ' filled grid.
                        .d.Item("NetAmt", cnt).Value = r.Item("LineTotal")
                    Next

                    ' As with the order form, this form closes and disposes itself after filling
                    ' the invoice instead of showing it.
                    .getTotal()
                    Me.Close()
                    Me.Dispose()
                End With
            Else
                ' Any other status only does something in transfer mode; SONo and Status are taken
                ' from d's current row and handed to frmTransfer before this form closes.
                If transaction = "transfer" Then
                    frmTransfer.SONo = d.Item("SONo", d.CurrentRow.Index).Value
                    frmTransfer.Status = d.Item("dStatus", d.CurrentRow.Index).Value
                    Me.Close()
                    Me.Dispose()
                End If
            End If

        Catch ex As Exception
            ' Any failure while loading or filling a target form is shown as a message, and this
            ' form stays open.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub d_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles d.CellContentClick

    End Sub
    ''' <summary>
    ''' Has no Handles clause, so it runs only if wired up elsewhere; it disposes the form without
    ''' calling Close first.
    ''' </summary>
    Private Sub pbclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' Runs the same spSelectSO query with the same parameter rules as btnFind, but exports the
    ''' result instead of showing it, and d is left untouched.
    ''' </summary>
    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        Dim exportTool As New Tool
        Dim sh As New sqlHelper
        Dim dt As New DataTable
        dt = sh.getdt("spSelectSO", New SqlParameter("@param", "select"), _
                                     New SqlParameter("@Customer", txtCustomer.Text), _
                                     New SqlParameter("@Encoder", txtSalesAgent.Text), _
                                     New SqlParameter("@sdate", sdate.Value.ToShortDateString), _
                                     New SqlParameter("@edate", edate.Value.ToShortDateString), _
                                     New SqlParameter("@Status", If(cboStatus.SelectedIndex = 0, DBNull.Value, cboStatus.Text)), _
                                     New SqlParameter("@Branch", txtBranch.Text), _
                                     New SqlParameter("@SalesPerson", txtSalesAgent.Text))

        ' The whole DataTable is passed, so every column spSelectSO returns is exported, not only
        ' the six fields copied into d.
        exportTool.ExportExcel(dt, "")
    End Sub

    Private Sub d_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles d.MouseDoubleClick

    End Sub
End Class
End Namespace
