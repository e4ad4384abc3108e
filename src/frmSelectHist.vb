Imports System.Data.SqlClient
Namespace InventorySystem
''' <summary>
''' Lists the purchase orders, sales orders or sales invoices dated within the chosen period. A
''' sales invoice is OPEN while any of its lines still has the status 'O'.
''' </summary>
Public Class frmSelectHist

    ''' <summary>
    ''' The form opens with a period starting one month back and the first transaction type
    ''' selected. btnFind chooses one of three SQL texts by the combo's text, runs it for the period
    ''' and fills grid d. Every query aliases its columns to DocNo, DocDate, Party, Total and
    ''' Status, so one loop fills the grid for all three types.
    ''' </summary>
    Private Sub frmSelectHist_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sdate.Value = Date.Now.AddMonths(-1).Date
        cboTransType.SelectedIndex = 0
    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Dim str As String = ""
        ' The combo text must match one of these strings exactly; any other text leaves str empty.
        Select Case cboTransType.Text
            Case "PURCHASE ORDER"
                ' Purchase orders without a po number are left out. The upper bound is exclusive
                ' at the day after edate, so all of edate counts.
                str = "SELECT po DocNo, docdate DocDate, ISNULL(cardName, '') Party, net Total, status Status FROM OPOR " & _
                      "WHERE ISNULL(po, '') <> '' AND docdate >= @sdate AND docdate < DATEADD(DAY, 1, @edate) ORDER BY docEntry"
            Case "SALES ORDER"
                ' The LEFT JOINs keep orders whose customer code has no address or header row, and
                ' Party then shows ''.
                str = "SELECT h.SONo DocNo, h.Docdate DocDate, ISNULL(m.CustomerName, '') Party, h.Doctotal Total, h.Status Status " & _
                      "FROM SalesOrderHdr h LEFT JOIN CustMasterDtl c ON c.CustomerCode = h.CustomerCode " & _
                      "LEFT JOIN CustMasterHdr m ON m.Docentry = c.BaseEntry " & _
                      "WHERE h.Docdate >= @sdate AND h.Docdate < DATEADD(DAY, 1, @edate) ORDER BY h.SONo"
            Case "SALES INVOICE"
                ' Here CustomerCode joins straight to CustMasterHdr.Docentry, not through the
                ' address table as for sales orders. A single line with Stat 'O' is enough to mark
                ' the invoice OPEN.
                str = "SELECT h.InvoiceNo DocNo, h.Docdate DocDate, ISNULL(m.CustomerName, '') Party, h.DocTotal Total, " & _
                      "CASE WHEN EXISTS (SELECT 1 FROM InvoiceDtl l WHERE l.Docentry = h.Docentry AND l.Stat = 'O') THEN 'OPEN' ELSE 'CLOSED' END Status " & _
                      "FROM InvoiceHdr h LEFT JOIN CustMasterHdr m ON m.Docentry = h.CustomerCode " & _
                      "WHERE h.Docdate >= @sdate AND h.Docdate < DATEADD(DAY, 1, @edate) ORDER BY h.Docentry"
        End Select

        Dim cn As New SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then cn.Open()
        Dim cmd As New SqlCommand(str, cn)
        cmd.CommandTimeout = 0
        cmd.Parameters.AddWithValue("@sdate", sdate.Value.Date)
        cmd.Parameters.AddWithValue("@edate", edate.Value.Date)
        Dim dt As New DataTable
        dt.Load(cmd.ExecuteReader)
        cmd.Dispose()
        cn.Dispose()

        d.Rows.Clear()
        For Each row As DataRow In dt.Rows
            d.Rows.Add()
            Dim cnt As Integer = d.RowCount - 1
            d.Item("No", cnt).Value = cnt + 1
            d.Item("DocNo", cnt).Value = row.Item("DocNo")
            ' The date is shown as a short date string, so the grid holds text rather than dates.
            d.Item("DocDate", cnt).Value = Convert.ToDateTime(row.Item("DocDate")).ToShortDateString
            d.Item("Party", cnt).Value = row.Item("Party")
            ' Totals are shown with two decimals.
            d.Item("Total", cnt).Value = FormatNumber(row.Item("Total"), 2)
            d.Item("dStatus", cnt).Value = row.Item("Status")
        Next
    End Sub
End Class
End Namespace
