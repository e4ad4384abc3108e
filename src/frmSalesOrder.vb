' Runs a Windows Forms screen for entering a sales order as a header plus item lines held in the
' grid d. Load fills the classification, month and year lists and resets the form, and New unlocks
' the grid and the customer search. Items and customers are picked on other forms, which read
' vFind to learn which form called them. Editing a Qty cell recomputes that line and then the
' totals through getTotal, and the formatted total decides whether posting is allowed. Post writes
' the header and every grid line in one transaction, and then switches btnPost's caption, which
' later clicks read to choose between posting and updating; txtSOR holding "(New)" rather than a
' number marks an order not yet saved.
Imports System.Globalization
Namespace InventorySystem
Public Class frmSalesOrder
    ''' <summary>
    ''' btnPost_Click compares txtTotalPrice with this to block posting a zero total; it matches
    ''' getTotal's text only in cultures that format zero to two places as "0.00".
    ''' </summary>
    Public Const DEFAULT_NUM_VALUE As String = "0.00"
    Dim Tools As New ToolsDAL
    ''' <summary>
    ''' Used at load for the classification list and disposed there; btnCancel_Click declares its
    ''' own local dt instead.
    ''' </summary>
    Dim dt As New DataTable

    Private Sub frmSalesOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblEncoder.Text = "Encoder: " & UserAccountModule.UserName & "( " & UserAccountModule.UserID & " )"
        ' Reset runs before the classification list is loaded, so its select-first-item step only
        ' takes effect if the combo already holds items at this point.
        Reset()

        bindMonth()
        bindYr()

        ' Each row's stockClassification value becomes one combo item, in the order the table
        ' returns them.
        dt = Tools.getStockClassification
        cboClassification.Items.Clear()

        For i = 0 To dt.Rows.Count - 1
            cboClassification.Items.Add(dt.Rows(i)("stockClassification"))
        Next
        dt.Dispose()

    End Sub
    ''' <summary>
    ''' For a current year Y the list holds Y-3 through Y, four entries, and the current year is
    ''' selected.
    ''' </summary>
    Sub bindYr()
        cboYr.Items.Clear()
        Dim _YearFrom As Integer = Now.AddYears(-3).Year
        Dim _YearTo As Integer = Now.Year
        For i As Integer = _YearFrom To _YearTo Step 1
            cboYr.Items.Add(i)
        Next

        cboYr.Text = Now.Year

    End Sub
    ''' <summary>
    ''' MonthNames is a 13-slot array whose last slot is empty for 12-month calendars, so only the
    ''' first twelve names are added.
    ''' </summary>
    Sub bindMonth()
        cboMonth.Items.Clear()

        For ix As Integer = 1 To 12 Step 1
            cboMonth.Items.Add(CultureInfo.CurrentCulture.DateTimeFormat.MonthNames(ix - 1))
        Next

        ' The array is zero-based, so month 3 reads index 2, the culture's name for March.
        cboMonth.Text = CultureInfo.CurrentCulture.DateTimeFormat.MonthNames(Now.Month - 1)
    End Sub
    ''' <summary>
    ''' Puts the form back into browse mode: clears the grid, enables the record buttons and
    ''' disables or hides the editing ones.
    ''' </summary>
    Private Sub Reset()
        d.Rows.Clear()
        btnNew.Enabled = True
        btnCancel.Enabled = True
        btnDuplicate.Enabled = True
        btnPrint.Enabled = True

        btnaddItem.Enabled = False
        btnFindCustomer.Enabled = False
        btnaddItem.Enabled = False
        btnCancelCreation.Visible = False
        btnPost.Visible = False

        ' Text boxes and rich text boxes on the form and inside its group boxes are blanked.
        For Each c As Control In Me.Controls
            If TypeOf c Is TextBoxBase Then
                c.Text = String.Empty
            End If
            ' Only one level of nesting is scanned, so a text box inside a panel inside a group
            ' box keeps its text.
            For Each g As Control In c.Controls
                If TypeOf g Is TextBoxBase Then g.Text = String.Empty
            Next
        Next
        If cboClassification.Items.Count > 0 Then cboClassification.SelectedIndex = 0
        ' These two fields are refilled after the blanking loop; moving the loop below them would
        ' erase them.
        txtEncodeDate.Text = Date.Now.ToShortDateString
        txtPreparedBy.Text = ModUser.EmployeeName

    End Sub

    ''' <summary>
    ''' vFind carries this form's name so the search form knows where to return the picked item, and
    ''' _class passes the classification chosen here; the search form is shown modelessly.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnaddItem.Click
        vFind = Me.Name
        frmSearchItem._class = Me.cboClassification.Text
        frmSearchItem.BringToFront()
        frmSearchItem.Show()

    End Sub
    ''' <summary>
    ''' Sums SRP times Qty over every grid row, so a row with SRP 12.5 and Qty 4 adds 50.
    ''' </summary>
    Function getLinetotal()
        Dim total As Double = 0
        For i = 0 To d.RowCount - 1
            total += CDbl(d("SRP", i).Value) * CDbl(d("Qty", i).Value)
        Next
        Return total
    End Function
    Sub CompTotal()

        Dim total As Double = 0
        For i As Integer = 0 To d.RowCount - 1
            total += CDbl(d("linetotal", i).Value)
        Next
    End Sub
    ''' <summary>
    ''' Only clicks in the Action column remove a line, and only after the user confirms.
    ''' </summary>
    Private Sub d_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles d.CellContentClick
        If d.Columns(e.ColumnIndex).Name = "Action" Then
            Dim dr = MessageBox.Show("Are you sure you want to remove '" & d("ItemName", e.RowIndex).Value & "'?", "Sales Order", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If dr = Windows.Forms.DialogResult.No Then Exit Sub

            ' A saved order has a numeric number, so its line is also deleted in the database;
            ' "(New)" or a blank number skips the database and only the grid row goes.
            If IsNumeric(txtSOR.Text) Then
                Using _sql As New sqlHelper
                    _sql.ExecNonQry("spsalesorder", New SqlClient.SqlParameter("@param", "delete-line") _
                                    , New SqlClient.SqlParameter("@SONo", txtSOR.Text) _
                                    , New SqlClient.SqlParameter("@Itemcode", d("ItemCode", e.RowIndex).Value))
                End Using
            End If

            ' The row is removed after the database call and the totals are then recomputed from
            ' the remaining rows.
            d.Rows.RemoveAt(e.RowIndex)
            getTotal()
        End If
    End Sub

    ''' <summary>
    ''' Prepares a blank order: the number shows "(New)", the grid is cleared, Qty becomes editable
    ''' and the Action column appears, and setting the Post caption makes btnPost_Click treat the
    ''' next save as an insert.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Dim dr = MessageBox.Show("Create new request?", "Sales Order", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If dr = Windows.Forms.DialogResult.No Then Exit Sub
        txtSOR.Text = "(New)"
        txtCustomerID.Clear()
        txtCustomerName.Clear()
        txtAddress.Clear()
        txtRemarks.Clear()
        txtStatus.Clear()
        txtEncodeDate.Text = Date.Now.ToShortDateString
        txtSOR.ReadOnly = True

        d.Rows.Clear()
        btnFindCustomer.Enabled = True
        btnCancel.Enabled = False
        btnPrint.Enabled = False
        btnNew.Enabled = False

        btnPost.Visible = True
        btnPost.Text = "&Post (F8)"
        btnCancelCreation.Visible = True
        btnaddItem.Visible = True
        btnaddItem.Enabled = True
        d.Columns("Action").Visible = True
        d.Columns("Qty").ReadOnly = False
    End Sub
    ''' <summary>
    ''' Opens the customer search modally, with vFind naming this form as the caller.
    ''' </summary>
    Private Sub btnFindCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindCustomer.Click
        vFind = Me.Name
        frmSearchCustomer.ShowDialog()
    End Sub
    Private Sub txtCustomerName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCustomerName.TextChanged
    End Sub
    ''' <summary>
    ''' Checks run in order (customer, at least one line, month, non-zero total), and the first
    ''' failure shows a message and stops.
    ''' </summary>
    Private Sub btnPost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPost.Click
        If String.IsNullOrEmpty(txtCustomerID.Text) Then
            MsgBox("Please selected customer")
            Exit Sub
        End If

        If d.RowCount = 0 Then
            MsgBox("Please select order.")
            Exit Sub
        End If


        If cboMonth.Text = "" Then
            MsgBox("Please select month of sale.", vbInformation)
            Exit Sub
        End If

        ' A blank total means getTotal has not run yet, and "0.00" is a zero total; both stop the
        ' post.
        If txtTotalPrice.Text = "" Or txtTotalPrice.Text = DEFAULT_NUM_VALUE Then
            MsgBox("Unable to post due to zero value in total")
            Exit Sub
        End If

        If btnPost.Text = "&Update (F8)" Then
            Dim dr = MessageBox.Show("Are you sure you want to update?", "Sales Order", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If dr = Windows.Forms.DialogResult.No Then Exit Sub
        Else
            Dim dr = MessageBox.Show("Are you sure you want to post?", "Sales Order", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If dr = Windows.Forms.DialogResult.No Then Exit Sub
        End If


        Dim sono As String, resultline As String = Nothing
        ' A new order sends "0" as its number, and a saved one sends its existing number.
        sono = If(txtSOR.Text = "(New)", "0", txtSOR.Text)

        ' The header and all lines share one transaction, and only Commit sits inside the Try, so
        ' an error from a header or line call leaves this sub before any commit.
        Using s As New sqlHelper
            s.Transaction = s.Connection.BeginTransaction
            ' The scalar returned by upsert-hdr replaces sono and becomes @Docentry for each line;
            ' the month name is parsed back with the "MMMM" format, so "March" is sent as 3.
            sono = s.ExecScalar("spSalesOrder", New SqlClient.SqlParameter("@param", "upsert-hdr") _
                                    , New SqlClient.SqlParameter("@Docentry", 0) _
                                        , New SqlClient.SqlParameter("@SoNo", sono) _
                                            , New SqlClient.SqlParameter("@CustomerCode", txtCustomerID.Text) _
                                                   , New SqlClient.SqlParameter("@Doctotal", CDbl(txtTotalPrice.Text)) _
                                                   , New SqlClient.SqlParameter("@Status", "CREATED") _
                                                   , New SqlClient.SqlParameter("@Docstatus", "OPEN") _
                                                   , New SqlClient.SqlParameter("@EncoderID", UserAccountModule.UserID) _
                                                   , New SqlClient.SqlParameter("@Remarks", txtRemarks.Text) _
                                                   , New SqlClient.SqlParameter("@DeliveryInstruction", txtDeliveryInstruction.Text) _
                                                   , New SqlClient.SqlParameter("@PreparedBy", txtPreparedBy.Text) _
                                                   , New SqlClient.SqlParameter("@NotedBy", cboNotedBy.Text) _
                                                   , New SqlClient.SqlParameter("@ApprovedBy", txtApprovedBy.Text) _
                                                   , New SqlClient.SqlParameter("@Monthofsale", DateTime.ParseExact(cboMonth.Text, "MMMM", CultureInfo.CurrentCulture).Month) _
                                                   , New SqlClient.SqlParameter("@Yrofsale", cboYr.Text))

            ' Each row is sent with "insert-dtl", and resultline keeps only the scalar from the
            ' last row's call.
            For Each dr As DataGridViewRow In d.Rows
                resultline = s.ExecScalar("spSalesOrder", New SqlClient.SqlParameter("@param", "insert-dtl") _
                                        , New SqlClient.SqlParameter("@Docentry", sono) _
                                            , New SqlClient.SqlParameter("@SKUCode", dr.Cells("SKUCode").Value) _
                                            , New SqlClient.SqlParameter("@Itemcode", dr.Cells("Itemcode").Value) _
                                            , New SqlClient.SqlParameter("@SRP", dr.Cells("SRP").Value) _
                                            , New SqlClient.SqlParameter("@Qty", dr.Cells("Qty").Value) _
                                            , New SqlClient.SqlParameter("@LineTotal", dr.Cells("Linetotal").Value) _
                                            , New SqlClient.SqlParameter("@LnStatus", "O"))
            Next
            Try
                ' If the commit fails, the message is shown and the sub returns before the form
                ' switches into update mode.
                s.Transaction.Commit()
            Catch ex As Exception
                MsgBox(ex.Message, vbExclamation)
                Exit Sub
            End Try
        End Using


        If btnPost.Text = "&Update (F8)" Then
            MsgBox("Successfully Updated", vbInformation)
        Else
            MsgBox("Successfully Posted", vbInformation)
        End If

        ' A new order displays resultline, the last line call's return value, as its number; a
        ' saved order keeps its number.
        txtSOR.Text = If(txtSOR.Text = "(New)", resultline, txtSOR.Text)
        txtStatus.Text = "CREATED"
        btnCancelCreation.Visible = True
        btnPost.Visible = True
        ' From here the caption makes the next F8 or Post click ask about updating, and that click
        ' sends the number now in txtSOR as @SoNo.
        btnPost.Text = "&Update (F8)"
        btnNew.Enabled = True
        btnCancel.Enabled = True
        btnDuplicate.Enabled = True

    End Sub

    Private Sub btnCancelCreation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelCreation.Click
        Dim dr = MessageBox.Show("Cancel creating order?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If dr = Windows.Forms.DialogResult.No Then Exit Sub
        Reset()
    End Sub
    ''' <summary>
    ''' After confirmation the form is disposed directly rather than closed.
    ''' </summary>
    Private Sub pbclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim dr = MessageBox.Show("Are you sure you want to leave in Sales Order request form?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If dr = Windows.Forms.DialogResult.No Then Exit Sub

        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Only Qty edits are handled: a blank becomes 0, and a non-numeric or negative entry resets
    ''' both Qty and LineTotal to 0, shows a message and returns before totals are recomputed.
    ''' </summary>
    Private Sub d_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles d.CellEndEdit
        If d.Columns(e.ColumnIndex).Name = "Qty" Then
            If String.IsNullOrEmpty(Convert.ToString(d(e.ColumnIndex, e.RowIndex).Value)) Then d(e.ColumnIndex, e.RowIndex).Value = 0

            If Not IsNumeric(d(e.ColumnIndex, e.RowIndex).Value) Then
                d(e.ColumnIndex, e.RowIndex).Value = 0
                d("LineTotal", e.RowIndex).Value = 0
                MsgBox("Cannot enter non numeric value.", vbInformation)
                Exit Sub
            End If

            If Convert.ToDouble(d(e.ColumnIndex, e.RowIndex).Value) < 0 Then
                d(e.ColumnIndex, e.RowIndex).Value = 0
                d("LineTotal", e.RowIndex).Value = 0
                MsgBox("Cannot enter negative value", vbInformation)
                Exit Sub
            End If
            ' LineTotal is SRP times Qty, so SRP 25 and Qty 3 gives 75, and then both totals are
            ' refreshed.
            d("LineTotal", e.RowIndex).Value = Convert.ToDouble(d("SRP", e.RowIndex).Value) *
                Convert.ToDouble(d(e.ColumnIndex, e.RowIndex).Value)
            getTotal()
        End If
    End Sub
    ''' <summary>
    ''' i is declared outside the loop, so after the loop it equals the row count: three rows run i
    ''' through 0, 1, 2 and leave it at 3, and an empty grid leaves it at 0.
    ''' </summary>
    Sub getTotal()
        Dim total As Double = 0
        Dim i As Integer = 0
        For i = 0 To d.RowCount - 1
            total += CDbl(d("LineTotal", i).Value)
        Next
        txtTotalCount.Text = FormatNumber(i, 0)
        ' Two decimals with the culture's group separators, so 1234.5 shows as "1,234.50" in a
        ' US-style culture; btnPost_Click reads this text back with CDbl.
        txtTotalPrice.Text = FormatNumber(total, 2)
    End Sub
    Private Sub btnfind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmSearchSalesOrder.ShowDialog()
    End Sub
    ''' <summary>
    ''' Requires a number and a status other than CANCELLED, and confirms that the order exists
    ''' through the "select" call before anything else happens.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If txtSOR.Text = "" Then
            MsgBox("No transaction selected.", vbInformation)
            Exit Sub
        End If

        If txtStatus.Text = "CANCELLED" Then
            MsgBox("Transaction already cancelled.", vbInformation)
            Exit Sub
        End If

        ' check if exists

        Dim dt As New DataTable
        Using sql As New sqlHelper

            dt = sql.getdt("spSalesOrder", New SqlClient.SqlParameter("@param", "select") _
                               , New SqlClient.SqlParameter("@SONO", txtSOR.Text))

            If dt.Rows.Count = 0 Then
                MsgBox("Sales order number does not exist.Make sure that you select valid transaction.", vbInformation)
                Exit Sub
            End If

            sql.ExecNonQry("")
        End Using
        With frmCancelOrder
            .txtSONo.Text = txtSOR.Text
            .txtCustomer.Text = txtCustomerName.Text
            ' The status shows CANCELLED only when the cancel dialog returns OK.
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then txtStatus.Text = "CANCELLED"
        End With

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        MsgBox("No function yet.")
    End Sub

    ''' <summary>
    ''' Keeps the customer, header fields and grid lines, and only resets the number, status,
    ''' caption and date, so the next post inserts a new header carrying the same lines.
    ''' </summary>
    Private Sub btnDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDuplicate.Click
        If Not IsNumeric(txtSOR.Text) Then
            MsgBox("Unable to duplicate.Please select a record first.")
            Exit Sub
        End If
        Dim dr = MessageBox.Show("Duplicate record?", "Duplicate", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If dr = Windows.Forms.DialogResult.No Then Exit Sub
        txtStatus.Text = ""
        txtSOR.Text = "(New)"
        btnPost.Text = "&Post (F8)"
        txtEncodeDate.Text = DateTime.Now.ToShortDateString

    End Sub

    ''' <summary>
    ''' Maps function keys to toolbar buttons through PerformClick, which also respects each
    ''' button's enabled state; F6 has no mapping.
    ''' </summary>
    Private Sub frmSalesOrder_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F1 Then
            btnNew.PerformClick()
        ElseIf e.KeyCode = Keys.F2 Then
            btnCancel.PerformClick()
        ElseIf e.KeyCode = Keys.F3 Then
            btnDuplicate.PerformClick()
        ElseIf e.KeyCode = Keys.F4 Then
            btnPrint.PerformClick()
        ElseIf e.KeyCode = Keys.F5 Then
            btnFindSOR.PerformClick()
        ElseIf e.KeyCode = Keys.F7 Then
            btnCancelCreation.PerformClick()
        ElseIf e.KeyCode = Keys.F8 Then
            btnPost.PerformClick()
        ElseIf e.Modifiers = Keys.Control And e.KeyCode = Keys.F Then
            btnFindCustomer.PerformClick()
        ElseIf e.Modifiers = Keys.Control And e.KeyCode = Keys.A Then
            btnaddItem.PerformClick()
        End If


    End Sub

    Private Sub pnlSalesOrder_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlSalesOrder.Paint

    End Sub

    ''' <summary>
    ''' Opens the transaction viewer modelessly, limited to CREATED orders with the status filter
    ''' locked.
    ''' </summary>
    Private Sub btnFindSOR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindSOR.Click
        With frmSalesViewTransaction
            .Show()
            .isfrmApproval = False
            .BringToFront()
            .StartPosition = FormStartPosition.CenterParent
            .cboStatus.Text = "CREATED"
            .cboStatus.Enabled = False
        End With


    End Sub


    Private Sub frmSalesOrder_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' FormClosing runs before FormClosed, and both handlers dispose the form.
    ''' </summary>
    Private Sub frmSalesOrder_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
End Class
End Namespace
