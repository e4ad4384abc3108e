' A Windows Forms screen for approving a sales order: the lines sit in grid d, the user can change
' each approved quantity, and the order moves through its statuses by calls to the stored
' procedure spSalesOrder through sqlHelper. The text of txtStatus decides which buttons are
' enabled, both when the form loads and after each action. Editing AppQty recomputes that row's
' LineTotal, and getTotal then sums all line totals into the count and total fields. Posting
' writes every line with "Approve-dtl", then marks the header CONFIRMED, then fires the print
' button, which asks again before tagging the order FOR PICKING.
Imports System.Data.SqlClient

Namespace InventorySystem
Public Class frmSalesApproval
    Public Const DEFAULT_NUM_VALUE As String = "0.00"
    ''' <summary>
    ''' txtStatus must already hold the order's status before the form loads. CREATED allows posting
    ''' and cancelling, and CONFIRMED allows only printing. Any other value, including an empty one,
    ''' disables all three buttons and is the only case that fills the month list.
    ''' </summary>
    Private Sub frmSalesApproval_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Select Case txtStatus.Text

            Case "CREATED"
                btnPrint.Enabled = False
                btnPost.Enabled = True
                btnCancel.Enabled = True

            Case "CONFIRMED"
                btnPrint.Enabled = True
                btnPost.Enabled = False
                btnCancel.Enabled = False

            Case Else
                btnPrint.Enabled = False
                btnPost.Enabled = False
                btnCancel.Enabled = False
                bindMonth()
        End Select

        bindYr()

    End Sub

    Sub bindYr()
        cboYr.Items.Clear()
        ' Gives four entries, the current year and the three before it.
        Dim fromYear = Now.AddYears(-3).Year
        Dim toYear = Now.Year
        For i As Integer = fromYear To toYear
            cboYr.Items.Add(i)
        Next
        cboYr.Text = Now.Year
    End Sub
    Sub bindMonth()
        cboMonth.Items.Clear()
        For _month As Integer = 1 To 12
            ' MonthNames is zero-based, so months 1 to 12 read indices 0 to 11. Its thirteenth
            ' entry is never read.
            cboMonth.Items.Add(Globalization.CultureInfo.CurrentCulture.DateTimeFormat.MonthNames(_month - 1))
        Next
        cboMonth.Text = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.MonthNames(Now.Month - 1)
    End Sub


    ''' <summary>
    ''' Opens the item search modally, with vFind holding this form's name while the dialog is open.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnaddItem.Click
        vFind = Me.Name
        frmSearchItem.ShowDialog()
    End Sub

    ''' <summary>
    ''' Returns the sum of UnitPrice times Qty over all rows, which is 0 for an empty grid. For
    ''' example, rows of 150 x 20 and 10 x 3 give 3030. It reads UnitPrice, while the other totals
    ''' here read LineTotal.
    ''' </summary>
    Public Function getLinetotal()
        Dim total As Double = 0
        For i = 0 To d.RowCount - 1
            total = total + CDbl(d.Item("UnitPrice", i).Value) * CDbl(d.Item("Qty", i).Value)
        Next
        Return total
    End Function
    ''' <summary>
    ''' Appends one grid row. Qty fills both Qty and AppQty, so by default the full requested
    ''' quantity is approved. LineTotal starts as UnitPrice x Qty, for example 150 x 20 = 3000, and
    ''' getTotal then refreshes the totals.
    ''' </summary>
    Public Sub AddtoCart(ByVal itemcode As String, ByVal itemname As String, ByVal SKU_code As String, ByVal itemgrp As String, ByVal color As String, ByVal UnitPrice As Double, ByVal UOM As String, ByVal Conv As Integer, ByVal Qty As Double)
        With d
            d.Rows.Add()
            Dim y As Integer = d.RowCount - 1
            ' The row number is the 1-based position at the moment the row is added.
            d.Item("No", y).Value = y + 1
            d.Item("ItemCode", y).Value = itemcode
            d.Item("ItemName", y).Value = itemname
            d.Item("SKUCode", y).Value = SKU_code
            d.Item("SRP", y).Value = UnitPrice
            d.Item("Qty", y).Value = Qty
            d.Item("AppQty", y).Value = Qty
            d.Item("LineTotal", y).Value = UnitPrice * Qty
            d.Item("Action", y).Value = "Delete"
            getTotal()
        End With
    End Sub

    Public Sub CompTotal()
        Dim total As Double = 0
        For i As Integer = 0 To d.RowCount - 1
            total = total + CDbl(d.Item("linetotal", i).Value)
        Next
    End Sub

    ''' <summary>
    ''' Only clicks on the Action column act. Each confirmed delete removes the grid row whether or
    ''' not a database call was made, and then recomputes the totals.
    ''' </summary>
    Private Sub d_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles d.CellContentClick
        If d.Columns(e.ColumnIndex).Name = "Action" Then
            Dim result As DialogResult = MessageBox.Show("Are you sure you want to remove line '" & e.RowIndex + 1 & "'?", "Sales Order", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.No Then
                Exit Sub
            End If

            ' The database call runs only when the order number is numeric. The line is found by
            ' its item code.
            If IsNumeric(txtSOR.Text) Then
                Dim obj As New sqlHelper
                obj.ExecNonQry("spsalesorder", New SqlParameter("@param", "delete-line"), New SqlParameter("@SONo", txtSOR.Text), New SqlParameter("@Itemcode", d.Item("ItemCode", e.RowIndex).Value))
            End If

            ' The total is recomputed after the removal, so the deleted line no longer counts.
            d.Rows.RemoveAt(e.RowIndex)
            getTotal()
            If result = DialogResult.No Then
                Exit Sub
            End If
        End If

    End Sub

    Private Sub d_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles d.KeyDown

    End Sub

    ''' <summary>
    ''' The detail rows are written before the header, so the approved quantities are stored before
    ''' the order is marked CONFIRMED. Convert.ToInt32 throws if txtSOR does not hold a whole
    ''' number.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPost.Click
        Dim result As DialogResult = MessageBox.Show("Post transaction?", "Sales Order Approval", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.No Then
            Exit Sub
        End If
        Dim obj As New sqlHelper
        For Each itm As DataGridViewRow In d.Rows
            obj.ExecNonQry("spSalesOrder", New SqlParameter("@param", "Approve-dtl"), New SqlParameter("@AppQty", itm.Cells("AppQty").Value), New SqlParameter("SONo", Convert.ToInt32(txtSOR.Text)),
                           New SqlParameter("@Itemcode", itm.Cells("ItemCode").Value), New SqlParameter("@SKUCode", itm.Cells("SKUCode").Value), New SqlParameter("@SRP", itm.Cells("SRP").Value), New SqlParameter("@Qty", itm.Cells("Qty").Value))
        Next

        obj.ExecNonQry("spSalesOrder", New SqlParameter("@param", "Approve-hdr"), New SqlParameter("@Status", "CONFIRMED"), New SqlParameter("SONo", Convert.ToInt32(txtSOR.Text)))
        MsgBox("Successfully Approved.", MsgBoxStyle.Information)
        btnPost.Enabled = False
        btnCancel.Enabled = False
        ' PerformClick raises Click only on an enabled button, so btnPrint has to be enabled
        ' before it is fired below.
        btnPrint.Enabled = True
        txtStatus.Text = "CONFIRMED"
        ' This runs the FOR PICKING prompt at once, and the status is already CONFIRMED when it
        ' does.
        btnPrint.PerformClick()

    End Sub

    Private Sub btnFindCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindCustomer.Click
        vFind = Me.Name
        frmSearchCustomer.ShowDialog()
    End Sub

    Private Sub txtCustomerName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCustomerName.TextChanged

    End Sub

    ''' <summary>
    ''' Checks for a customer and at least one line, and stops after showing a message if either is
    ''' missing. It then creates the header with SONo 0 and uses the scalar result as the new order
    ''' number for every detail insert. Each line is stored with lnStatus "O".
    ''' </summary>
    Private Sub btnPost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If String.IsNullOrEmpty(txtCustomerCode.Text) Then MsgBox("Please selected customer") : Exit Sub
        If d.RowCount = 0 Then MsgBox("Please select order.") : Exit Sub
        Dim result As DialogResult = MessageBox.Show("Continue to post this request?", "Sales Order", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.No Then
            Exit Sub
        End If
        Dim obj As New sqlHelper
        ' Doctotal is parsed back from lblTotal, so getTotal must have run since the last change
        ' to the grid.
        Dim SONo As String = obj.ExecScalar("spSalesOrder", New SqlParameter("@param", "upsert-hdr"), New SqlParameter("@SONo", 0), New SqlParameter("@CustomerID", txtCustomerCode.Text), New SqlParameter("@Doctotal", CDbl(lblTotal.Text)),
                                  New SqlParameter("@Status", "CREATED"), New SqlParameter("@Docstatus", "OPEN"), New SqlParameter("@EncoderID", UserID), New SqlParameter("@Remarks", txtRemarks.Text))


        For Each itm As DataGridViewRow In d.Rows
            obj.ExecNonQry("spSalesOrder", New SqlParameter("@param", "insert-dtl"), New SqlParameter("@SONo", SONo), New SqlParameter("@Itemcode", itm.Cells("Itemcode").Value),
                                  New SqlParameter("@UOM", itm.Cells("UOM").Value), New SqlParameter("@Conv", itm.Cells("Conv").Value), New SqlParameter("@UnitPrice", itm.Cells("UnitPrice").Value), New SqlParameter("@Qty", itm.Cells("Qty").Value), New SqlParameter("@LineTotal", itm.Cells("Linetotal").Value), New SqlParameter("@lnStatus", "O"))

        Next

        MsgBox("Successfully Saved", MsgBoxStyle.Information)
        ' Shows the next number padded to six digits. For example, SONo "41" becomes 42, then
        ' "00000042", and Right keeps "000042". Numbers longer than six digits keep only their
        ' last six.
        txtSOR.Text = Strings.Right("000000" & CStr(Convert.ToInt32(SONo) + 1), 6)
        txtStatus.Text = "CREATED"
        btnPost.Enabled = True
        btnPrint.Enabled = True
    End Sub


    Private Sub btnTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("Successfully Transfer", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Makes txtSOR editable and empty so that an order number can be typed and confirmed with
    ''' Enter.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtSOR.ReadOnly = False
        txtSOR.Clear()
    End Sub

    Private Sub txtSOR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSOR.TextChanged

    End Sub

    ''' <summary>
    ''' Reacts only to Enter while txtSOR is editable and not empty. It replaces the grid with ten
    ''' rows numbered 1 to 10, built from the row number with Qty 20 and UnitPrice 150. The typed
    ''' text is not used in the rows, and LineTotal is left unset.
    ''' </summary>
    Private Sub txtSOR_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSOR.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtSOR.ReadOnly = False Then
                If txtSOR.Text <> "" Then
                    d.Rows.Clear()
                    For i = 1 To 10
                        d.Rows.Add()
                        Dim y As Integer = d.RowCount - 1
                        d.Item("no", y).Value = i
                        d.Item("sku", y).Value = "SKU00000" & i
                        d.Item("itemcode", y).Value = "itemcode" & i
                        d.Item("itemname", y).Value = "itemname" & i
                        d.Item("Itemgrp", y).Value = "GROUP" & i
                        d.Item("Qty", y).Value = 20
                        d.Item("UnitPrice", y).Value = 150
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' After confirmation it resets every input field, and the encode date becomes today in the
    ''' short date format.
    ''' </summary>
    Private Sub btnCancelCreation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim result As DialogResult = MessageBox.Show("Cancel creating order?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.No Then
            Exit Sub
        End If
        btnPost.Enabled = True
        btnPrint.Enabled = True
        txtCustomerCode.Clear()
        txtCustomerName.Clear()
        txtRemarks.Clear()
        txtEncodeDate.Text = DateTime.Now.ToShortDateString
        txtSOR.Clear()
        txtStatus.Clear()
        d.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Asks before closing, then closes and disposes the form.
    ''' </summary>
    Private Sub pbclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbclose.Click
        Dim result As DialogResult = MessageBox.Show("Are you sure you want to leave in Sales Order request form?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.No Then
            Exit Sub
        End If
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Only AppQty edits are handled. An empty cell becomes 0 and passes the numeric check, which
    ''' gives a line total of 0. Non-numeric or negative input resets both AppQty and LineTotal to 0
    ''' and exits before getTotal runs.
    ''' </summary>
    Private Sub d_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles d.CellEndEdit
        If d.Columns(e.ColumnIndex).Name = "AppQty" Then
            If String.IsNullOrEmpty(Convert.ToString(d.Item(e.ColumnIndex, e.RowIndex).Value)) Then
                d.Item(e.ColumnIndex, e.RowIndex).Value = 0
            End If

            If IsNumeric(d.Item(e.ColumnIndex, e.RowIndex).Value) = False Then
                d.Item(e.ColumnIndex, e.RowIndex).Value = 0
                d.Item("LineTotal", e.RowIndex).Value = 0
                MsgBox("Cannot enter non numeric value.", MsgBoxStyle.Information)
                Exit Sub
            End If

            ' The sign check and the line total below both use the full double value.
            If (Convert.ToDouble(d.Item(e.ColumnIndex, e.RowIndex).Value) < 0) Then
                d.Item(e.ColumnIndex, e.RowIndex).Value = 0
                d.Item("LineTotal", e.RowIndex).Value = 0
                MsgBox("Cannot enter negative value", MsgBoxStyle.Information)
                Exit Sub
            End If

            ' For example, SRP 150 with AppQty 12 gives a LineTotal of 1800.
            d.Item("LineTotal", e.RowIndex).Value = Convert.ToDouble(d.Item("SRP", e.RowIndex).Value) * Convert.ToDouble(d.Item(e.ColumnIndex, e.RowIndex).Value)
            getTotal()
        End If
    End Sub

    ''' <summary>
    ''' Sums LineTotal over all rows and writes the total twice, once to lblTotal and once to
    ''' txtTotalPrice.
    ''' </summary>
    Sub getTotal()
        Dim total As Double = 0
        Dim x As Integer = 0
        For x = 0 To d.RowCount - 1
            total = total + CDbl(d.Item("LineTotal", x).Value)
        Next
        ' After the loop x equals RowCount. With 3 rows the loop leaves x at 3, and with no rows
        ' it stays 0, so this shows the number of lines.
        txtTotalCount.Text = x
        ' FormatNumber gives two decimals with digit grouping, so 3030 becomes "3,030.00" under a
        ' culture such as en-US.
        lblTotal.Text = FormatNumber(total, 2)
        txtTotalPrice.Text = lblTotal.Text
    End Sub

    ''' <summary>
    ''' Before frmCancelOrder opens, three checks must pass: an order number is present, the status
    ''' is not already CANCELLED, and a "select" call finds the order. Only an OK result from that
    ''' dialog changes the status and disables posting and cancelling.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        If txtSOR.Text = "" Then
            MsgBox("No transaction selected.", MsgBoxStyle.Information)
            Exit Sub
        End If

        If txtStatus.Text = "CANCELLED" Then
            MsgBox("Transaction already cancelled.", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim dt As New DataTable
        Dim obj As New sqlHelper
        dt = obj.getdt("spSalesOrder", New SqlParameter("@param", "select"), New SqlParameter("@SONO", txtSOR.Text))
        If dt.Rows.Count = 0 Then
            MsgBox("Sales order number does not exist.Make sure that you select valid transaction.", MsgBoxStyle.Information)
            Exit Sub
        End If
        With frmCancelOrder
            .txtSONo.Text = txtSOR.Text
            .txtCustomer.Text = txtCustomerName.Text
            If .ShowDialog() = DialogResult.OK Then
                txtStatus.Text = "CANCELLED"
                btnPost.Enabled = False
                btnCancel.Enabled = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' After Yes, only a CONFIRMED order is updated to FOR PICKING in the database and on screen.
    ''' Any other status leaves everything unchanged.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        'Picking slip
        Dim result As DialogResult = MessageBox.Show("Do you want to tag this as FOR PICKING?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.No Then
            Exit Sub
        End If

        If txtStatus.Text = "CONFIRMED" Then
            Dim obj As New sqlHelper
            obj.ExecNonQry("spSalesOrder", New SqlParameter("@param", "update-status"), New SqlParameter("@SONo", txtSOR.Text), New SqlParameter("@Status", "FOR PICKING"))
            txtStatus.Text = "FOR PICKING"
            btnPrint.Enabled = False

        End If

    End Sub

    Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.Click

    End Sub

    Private Sub txtDeliveryInstruction_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDeliveryInstruction.TextChanged

    End Sub
End Class
End Namespace
