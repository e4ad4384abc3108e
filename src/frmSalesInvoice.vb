' Builds and posts a sales invoice. A lookup window supplies completed sales orders, and editing a
' line's dealer margin or additional percentage recomputes that line's net amount and the invoice
' totals. Posting reads the customer code, the displayed total and every line, then writes one
' header and one detail record per line in a single transaction. The connection string is read
' once when the form is constructed, while the connection field is replaced on each post. The
' header total comes from lblTotal, so getTotal must have run after the last edit for the stored
' total to match the lines.
Imports System.Data.SqlClient
Imports System.Configuration

Namespace InventorySystem
Public Class frmSalesInvoice

    ''' <summary>
    ''' If the named entry is absent, the indexer returns Nothing and this initializer throws when
    ''' the form is constructed.
    ''' </summary>
    Dim _ConnectionString As String = ConfigurationManager.ConnectionStrings("BELLATIXConnection").ConnectionString
    Dim con As SqlConnection

    Private Sub pbclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Dispose()
    End Sub

    Private Sub frmSalesInvoice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub btnfindSOR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfindSOR.Click
        ' The lookup is opened already filtered: its start date is set ten days back, its status
        ' is fixed to COMPLETED, and its Find button is clicked so results appear at once.
        With frmSalesViewTransaction
            .frm = Me
            .Show()
            .BringToFront()
            .sdate.Value = (Date.Now.AddDays(-10).ToShortDateString)
            .cboStatus.Text = "COMPLETED"
            .cboStatus.Enabled = False
            .btnFind.PerformClick()
        End With
    End Sub

    Private Sub txtCustomerCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCustomerCode.TextChanged

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Dim ans As DialogResult = MessageBox.Show("Create new sales invoice?", "Sales Invoice", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If ans = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' Me.Controls holds only direct children, so text boxes nested inside panels or group
        ' boxes keep their text.
        For Each ctrl As Control In Me.Controls
            If TypeOf (ctrl) Is TextBox Then
                ctrl.Text = ""
            End If
        Next
        d.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Only the two percentage columns trigger a recompute. A valid edit reads the other percentage
    ''' from its own column, so both discounts are always applied together, and the edited value is
    ''' reformatted to two decimals after it has been used.
    ''' </summary>
    Private Sub d_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles d.CellEndEdit
        If e.ColumnIndex = d.Columns("DealerMargin").Index Then
            If IsNumeric(d.Item(e.ColumnIndex, e.RowIndex).Value) = False Then
                MsgBox("Please enter a valid value.", MsgBoxStyle.Critical)
                d.Item(e.ColumnIndex, e.RowIndex).Value = 0
            Else
                d.Item("NetAmt", e.RowIndex).Value = ComputeDiscount(d.Item("LineTotal", e.RowIndex).Value, d.Item(e.ColumnIndex, e.RowIndex).Value, d.Item("AdditionalPercentage", e.RowIndex).Value)
                d.Item(e.ColumnIndex, e.RowIndex).Value = FormatNumber(d.Item(e.ColumnIndex, e.RowIndex).Value, 2)
                getTotal()
            End If
        ElseIf e.ColumnIndex = d.Columns("AdditionalPercentage").Index Then
            If IsNumeric(d.Item(e.ColumnIndex, e.RowIndex).Value) = False Then
                MsgBox("Please enter a valid value.", MsgBoxStyle.Critical)
                d.Item(e.ColumnIndex, e.RowIndex).Value = 0
            Else
                d.Item("NetAmt", e.RowIndex).Value = ComputeDiscount(d.Item("LineTotal", e.RowIndex).Value, d.Item("DealerMargin", e.RowIndex).Value, d.Item(e.ColumnIndex, e.RowIndex).Value)
                d.Item(e.ColumnIndex, e.RowIndex).Value = FormatNumber(d.Item(e.ColumnIndex, e.RowIndex).Value, 2)
                getTotal()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Discounts compound: the additional percentage applies to the amount left after the margin.
    ''' Example: total 1000, margin 10 gives 900, then 5 percent gives 855, not 850. The result is
    ''' the FormatNumber string, e.g. "855.00".
    ''' </summary>
    Public Function ComputeDiscount(ByVal total As Double, ByVal dealerMargin As Double, ByVal additionalPercent As Double)
        Dim netAmt, afterMargin As Double

        If String.IsNullOrEmpty(dealerMargin) = True Then dealerMargin = 0
        If String.IsNullOrEmpty(additionalPercent) = True Then additionalPercent = 0

        afterMargin = total - (total * (dealerMargin * 0.01))
        netAmt = afterMargin - (afterMargin * (additionalPercent * 0.01))

        Return FormatNumber(netAmt, 2)
    End Function

    Sub getTotal()
        Dim tot As Double = 0
        Dim i As Integer = 0
        ' When the loop ends, i equals RowCount, so with 3 rows it is 3, and with no rows the loop
        ' is skipped and i stays 0.
        For i = 0 To d.RowCount - 1
            tot = tot + d.Item("NetAmt", i).Value
        Next
        txtTotalItemCount.Text = FormatNumber(i, 0)
        lblTotal.Text = FormatNumber(tot, 2)
    End Sub


    ''' <summary>
    ''' Steps run in a fixed order: the header insert yields the new key, then the invoice number is
    ''' set from it, then each line is inserted under it. Any exception rolls everything back and
    ''' shows its message.
    ''' </summary>
    Private Sub btnPost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPost.Click
        Dim ans As DialogResult = MessageBox.Show("Are you sure you want to post invoice?", "Sales Order", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If ans = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim cmd As SqlCommand
        Dim query As String = ""
        Dim docEntry As Integer

        con = New SqlConnection(_ConnectionString)
        con.Open()
        ' The header and its lines are saved together or not at all.
        Dim tran As SqlTransaction = con.BeginTransaction
        Try
            query = "Insert into InvoiceHdr(CustomerCode,DocTotal) values(@CustomerCode,@DocTotal); select scope_identity()"
            cmd = New SqlCommand(query, con, tran)
            cmd.Parameters.AddWithValue("@CustomerCode", txtCustomerCode.Text)
            ' The total shown in the label is parsed back with the current culture, so group
            ' separators such as "1,234.50" are accepted.
            cmd.Parameters.AddWithValue("@DocTotal", Convert.ToDouble(lblTotal.Text))
            cmd.CommandTimeout = 0
            ' scope_identity returns a decimal, which CInt narrows to the key used by the update
            ' and by every detail row.
            docEntry = CInt(cmd.ExecuteScalar())

            ' The invoice number joins the two-digit year, the zero-padded month, the customer
            ' code and a four-digit count of header rows. The count already includes the row just
            ' inserted, since it is the same transaction. Counts above 9999 keep only their last
            ' four digits.
            query = "Update InvoiceHdr set InvoiceNo = right(year(getdate()),2) + right('0' + cast(month(getdate()) as varchar(2)),2) + @CustomerCode + " + _
            "right('0000' + cast((Select count(1) from InvoiceHdr) as varchar(10)),4) from InvoiceHdr where Docentry = " & docEntry
            cmd = New SqlCommand(query, con, tran)
            cmd.Parameters.AddWithValue("@CustomerCode", txtCustomerCode.Text)
            cmd.CommandTimeout = 0
            cmd.ExecuteNonQuery()

            For i = 0 To d.RowCount - 1
                query = "insert into InvoiceDtl(Docentry,SORNo,ItemCode,ItemName,SkuCode,Qty,SRP,DealerMargin,AdditionalPercent,LineTotal,LnNetAmt,Stat) " & _
                "Values(" & docEntry & ",@SORNo,@ItemCode,@ItemName,@SkuCode,@Qty,@SRP,@DealerMargin,@AdditionalPercent,@LineTotal,@LnNetAmt,'O')"
                cmd = New SqlCommand(query, con, tran)
                cmd.Parameters.AddWithValue("@SORNo", d.Item("SORNumber", i).Value)
                cmd.Parameters.AddWithValue("@ItemCode", d.Item("ItemCode", i).Value)
                cmd.Parameters.AddWithValue("@ItemName", Convert.ToString(d.Item("ItemName", i).Value))
                cmd.Parameters.AddWithValue("@SkuCode", Convert.ToString(d.Item("SKUCode", i).Value))
                cmd.Parameters.AddWithValue("@Qty", Convert.ToDouble(d.Item("Qty", i).Value))
                cmd.Parameters.AddWithValue("@SRP", Convert.ToDouble(d.Item("SRP", i).Value))
                cmd.Parameters.AddWithValue("@DealerMargin", Convert.ToDouble(d.Item("DealerMargin", i).Value))
                cmd.Parameters.AddWithValue("@AdditionalPercent", Convert.ToDouble(d.Item("AdditionalPercentage", i).Value))
                cmd.Parameters.AddWithValue("@LineTotal", Convert.ToDouble(d.Item("LineTotal", i).Value))
                cmd.Parameters.AddWithValue("@LnNetAmt", Convert.ToDouble(d.Item("NetAmt", i).Value))
                cmd.CommandTimeout = 0
                cmd.ExecuteNonQuery()
            Next
            ' Commit happens only after every line has been inserted.
            tran.Commit()

            MsgBox("Sales Invoice successfully posted.", MsgBoxStyle.Information)
        Catch ex As Exception
            tran.Rollback()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' Disposing the connection closes it on both the success path and the failure path.
            con.Dispose()
        End Try
    End Sub

End Class
End Namespace
