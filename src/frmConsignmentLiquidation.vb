Imports System.Data.SqlClient
Namespace InventorySystem
''' <summary>
''' Lists, for one customer and period, the lines of the sales orders placed for its addresses whose
''' order type is a consignment one (an OrdrHdr name containing CONSIGNMENT). Cancelled orders are
''' left out.
''' </summary>
Public Class frmConsignmentLiquidation
    ''' <summary>
    ''' Builds a consignment report for one customer. The load handler fills the customer combo with
    ''' customers that have at least one address whose order type is a consignment one. The Find
    ''' handler then reads that customer's non-cancelled order lines in the period, copies them into
    ''' grid d and sums their line totals into txtTotal. This constant subquery is spliced as text
    ''' into both SQL statements, so the combo and the report use the same test for a consignment
    ''' type.
    ''' </summary>
    Private Const consignmentTypes As String = "SELECT OrdrName FROM OrdrHdr WHERE UPPER(OrdrName) LIKE '%CONSIGNMENT%'"

    Private Sub frmConsignmentLiquidation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the start of the period is set here, at midnight one month back; the end date keeps
        ' its control value.
        sdate.Value = Date.Now.AddMonths(-1).Date
        Dim cn As New SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then cn.Open()
        Dim cmd As New SqlCommand("SELECT Docentry, CustomerName FROM CustMasterHdr WHERE Docentry IN " & _
                                  "(SELECT BaseEntry FROM CustMasterDtl WHERE OrderType IN (" & consignmentTypes & ")) ORDER BY CustomerName", cn)
        Dim dt As New DataTable
        dt.Load(cmd.ExecuteReader)
        cboCustomer.DataSource = dt
        cboCustomer.DisplayMember = "CustomerName"
        cboCustomer.ValueMember = "Docentry"
        ' No customer is preselected, so btnFind's SelectedIndex check forces the user to choose
        ' one.
        cboCustomer.SelectedIndex = -1
        cmd.Dispose()
        cn.Dispose()
    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        If cboCustomer.SelectedIndex = -1 Then
            MsgBox("Please select customer.", vbInformation)
            Exit Sub
        End If
        Dim cn As New SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then cn.Open()
        ' The join on CustomerCode plus the BaseEntry filter keeps only orders placed for the
        ' chosen customer's own addresses whose order type is a consignment one. The upper bound
        ' is exclusive at the day after edate, so every time on edate counts: for edate 31 Mar the
        ' test is Docdate < 1 Apr 00:00. The LEFT JOIN with ISNULL keeps lines whose item has no
        ' ItemMaster row, with an empty name.
        Dim str As String = "SELECT h.SONo, h.Docdate, c.Branch, c.OrderType, h.Status, d.Itemcode, ISNULL(i.itemname, '') Itemname, " & _
            "d.Qty, d.AppQty, d.SRP, d.LineTotal " & _
            "FROM SalesOrderHdr h INNER JOIN SalesOrderDtl d ON d.Docentry = h.Docentry " & _
            "INNER JOIN CustMasterDtl c ON c.CustomerCode = h.CustomerCode " & _
            "LEFT JOIN ItemMaster i ON i.itemcode = d.Itemcode " & _
            "WHERE c.BaseEntry = @CustID AND c.OrderType IN (" & consignmentTypes & ") AND h.Status <> 'CANCELLED' " & _
            "AND h.Docdate >= @sdate AND h.Docdate < DATEADD(DAY, 1, @edate) ORDER BY h.SONo, d.Itemcode"
        Dim cmd As New SqlCommand(str, cn)
        ' A timeout of 0 waits without a limit.
        cmd.CommandTimeout = 0
        ' SelectedValue is the customer's Docentry because the load handler set ValueMember to
        ' that column.
        cmd.Parameters.AddWithValue("@CustID", cboCustomer.SelectedValue)
        cmd.Parameters.AddWithValue("@sdate", sdate.Value.Date)
        cmd.Parameters.AddWithValue("@edate", edate.Value.Date)
        Dim dt As New DataTable
        dt.Load(cmd.ExecuteReader)
        cmd.Dispose()
        cn.Dispose()

        Dim tot As Double = 0
        d.Rows.Clear()
        For Each row As DataRow In dt.Rows
            d.Rows.Add()
            ' cnt is taken as the index of the row just added, and No shows it 1-based.
            Dim cnt As Integer = d.RowCount - 1
            d.Item("No", cnt).Value = cnt + 1
            d.Item("SONo", cnt).Value = row.Item("SONo")
            d.Item("Docdate", cnt).Value = Convert.ToDateTime(row.Item("Docdate")).ToShortDateString
            d.Item("Branch", cnt).Value = row.Item("Branch")
            d.Item("OrderType", cnt).Value = row.Item("OrderType")
            d.Item("dStatus", cnt).Value = row.Item("Status")
            d.Item("Itemcode", cnt).Value = row.Item("Itemcode")
            d.Item("Itemname", cnt).Value = row.Item("Itemname")
            d.Item("Qty", cnt).Value = row.Item("Qty")
            d.Item("AppQty", cnt).Value = row.Item("AppQty")
            d.Item("SRP", cnt).Value = FormatNumber(row.Item("SRP"), 2)
            d.Item("LineTotal", cnt).Value = FormatNumber(row.Item("LineTotal"), 2)
            ' The sum uses the raw LineTotal value, not the formatted text put into the grid.
            tot += row.Item("LineTotal")
        Next
        txtTotal.Text = FormatNumber(tot, 2)
    End Sub
End Class
End Namespace
