' Lets a user apply one payment amount, by cheque or as EWT, across invoices shown in grid d, and
' then post that allocation to the database. LoadTbl fills d with one customer's invoices.
' LoadTblMulti fills it with several customers, each as a blue header row followed by its invoice
' rows. Clicks on the grid's tick columns go to ApplyTbl or ApplyEWT, which write Amount, EWTAmt
' and Balance into the rows and keep txtBal and txtTotalAmt in step. Amounts live as two-decimal
' text that CDbl parses back at each step, and vEWTRunBal carries the unallocated EWT between
' clicks.
Namespace InventorySystem
Public Class frmAOP

    ''' <summary>
    ''' vFind is set before the modal customer dialog opens, with a _Multi suffix when
    ''' chkMulCardcode is ticked, so the value is already in place while the dialog runs.
    ''' </summary>
    Private Sub btnFindCustomer_Click(sender As Object, e As EventArgs) Handles btnFindCustomer.Click
        If chkMulCardcode.Checked = True Then
            vFind = Me.Name & "_Multi"
        Else
            vFind = Me.Name
        End If

        frmViewCust.ShowDialog()
    End Sub

    ''' <summary>
    ''' Clears only the entry boxes; grid rows, txtTotalAmt, txtBal and vEWTRunBal keep their
    ''' values.
    ''' </summary>
    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        txtCheckNumber.Text = ""
        txtAmount.Text = ""
        cboBank.Text = ""
        cboCurr.Text = ""
    End Sub

    ''' <summary>
    ''' Outside EWT mode, typing a cheque number enables txtAmount, which cboAppType disables in
    ''' Cheque mode; clearing the number again does not disable it.
    ''' </summary>
    Private Sub txtCheckNumber_TextChanged(sender As Object, e As EventArgs) Handles txtCheckNumber.TextChanged
        If cboAppType.Text <> "EWT" Then
            If txtCheckNumber.Text <> "" Then
                txtAmount.Enabled = True
            End If
        End If
    End Sub

    Private Sub pbclose_Click(sender As Object, e As EventArgs) Handles pbclose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Seeds the amount boxes with zero as two-decimal text such as 0.00; txtAmount_GotFocus and
    ''' LoadTblMulti compare against the same FormatNumber(0, 2) text to tell that no amount was
    ''' entered.
    ''' </summary>
    Private Sub frmAOP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtAmount.Text = FormatNumber(0, 2)
        txtTotalAmt.Text = FormatNumber(0, 2)
        txtBal.Text = FormatNumber(0, 2)
    End Sub

    ''' <summary>
    ''' Fills d with several customers at once. Each customer gets a header row whose CustomerName
    ''' is set and whose TotalAmt is the sum of its invoices, followed by its invoice rows, whose
    ''' CustomerName stays empty and whose Groupcode holds the customer code. ApplyTbl and
    ''' chkHdrOnly rely on that empty-name test to tell the two kinds apart.
    ''' </summary>
    Public Sub LoadTblMulti(ByVal CustIDs As String)
        ' CustIDs arrives as a quoted list such as 'C1','C2', and the two trims drop the first
        ' quote and then the trailing quote and comma: Right leaves C1','C2', and Left leaves
        ' C1','C2, which the split below turns into C1 and C2. A string shorter than three
        ' characters gives a negative length and throws.
        CustIDs = Microsoft.VisualBasic.Right(CustIDs, Len(CustIDs) - 1)
        CustIDs = Microsoft.VisualBasic.Left(CustIDs, Len(CustIDs) - 2)

        Dim icn As New SqlClient.SqlConnection(cnStrLive)
        If icn.State = ConnectionState.Closed Then
            icn.Open()
        End If

        ' Each id gets its own placeholder, so two ids give @CustID0,@CustID1; AddCustIDParams
        ' binds them by the same index, so both loops must number alike.
        Dim vIds As String() = CustIDs.Split(New String() {"','"}, StringSplitOptions.None)
        Dim vInList As String = ""
        For n As Integer = 0 To vIds.Length - 1
            If n > 0 Then vInList = vInList & ","
            vInList = vInList & "@CustID" & n
        Next

        Dim strpara As String

        strpara = "Select 2 no,t0.Docentry SalesID,t0.Docdate SalesDate,        t0.CustomerCode,t1.CustomerName,        t0.doctotal TotalAmt,t0.CreatedBy,        t2.GroupName into #tmp " & _
                        "From InvoiceHdr t0 (nolock) inner join [CustMasterHdr] t1 (nolock) on t0.CustomerCode = t1.docentry " & _
                        "Left join [Grpcode] t2 (nolock) on t1.Groupcode = t2.Groupcode Where t1.docentry in (" & vInList & ") "

        Dim ocmd As New SqlClient.SqlCommand(strpara, icn)
        ocmd.CommandTimeout = 0

        ' The union adds one row per customer tagged 1, with a null SalesID and its invoice totals
        ' summed from #tmp. "order by 4,1" sorts by CustomerCode and then by the tag, so each
        ' customer row comes just before its invoices. Both selects must keep the same 8 columns
        ' in the same order. A parameterised command runs in its own scope, so #tmp is made and
        ' read in the same command.
        strpara = strpara & "Select * From #tmp union all " & _
                       "Select 1,null,null,t1.DocEntry,t1.Customername,isnull((Select Sum(TotalAmt) From #tmp a where a.customercode = t1.Docentry),0),null,        t2.GroupName " & _
                       "From [CustMasterHdr] t1 (nolock) Left join [Grpcode] t2 (nolock) on t1.Groupcode = t2.Groupcode Where t1.docentry in (" & vInList & ") order by 4,1"
        ocmd = New SqlClient.SqlCommand(strpara, icn)
        AddCustIDParams(ocmd, vIds)
        Dim odr As SqlClient.SqlDataReader
        odr = ocmd.ExecuteReader

        Dim r As Integer
        r = 0
        ' The grid is cleared only when rows come back, so a query that matches nothing leaves the
        ' previous rows on screen.
        If odr.HasRows = True Then
            d.Rows.Clear()
            While odr.Read
                d.Rows.Add()
                ' A null SalesID marks the tag-1 customer row from the union. Its SalesID and
                ' SalesDate become empty strings, so TotalAppAmt and btnPost pass over it, and the
                ' blue back colour sets it apart.
                If IsDBNull(odr("SalesID")) = True Then
                    d.Item("Groupcode", r).Value = odr("CustomerCode")
                    d.Item("CustomerCode", r).Value = odr("CustomerCode")
                    d.Item("CustomerName", r).Value = odr("CustomerName")
                    d.Rows(r).DefaultCellStyle.BackColor = Color.LightBlue
                    d.Item("SalesID", r).Value = ""
                    d.Item("SalesDate", r).Value = ""
                    d.Item("TotalAmt", r).Value = FormatNumber(odr("TotalAmt"), 2)
                Else
                    ' Invoice rows leave CustomerCode and CustomerName unset. A Nothing cell
                    ' compares equal to "" in Visual Basic, so later tests read these as invoice
                    ' rows, and Groupcode alone ties them to their customer.
                    d.Item("Groupcode", r).Value = odr("CustomerCode")
                    d.Item("SalesID", r).Value = odr("SalesID")
                    d.Item("SalesDate", r).Value = FormatDateTime(odr("SalesDate"), DateFormat.ShortDate)
                    d.Item("TotalAmt", r).Value = FormatNumber(odr("TotalAmt"), 2)
                    d.Item("EWTAmt", r).Value = FormatNumber(0, 2)
                End If

                r = r + 1
            End While
        End If

        ' When an amount was entered before loading, the balance restarts from the full amount for
        ' the new rows.
        If txtAmount.Text <> FormatNumber(0, 2) Then txtBal.Text = txtAmount.Text

        ocmd.Dispose()
        icn.Dispose()
    End Sub

    Private Sub AddCustIDParams(ByVal cmd As SqlClient.SqlCommand, ByVal ids As String())
        For n As Integer = 0 To ids.Length - 1
            cmd.Parameters.AddWithValue("@CustID" & n, ids(n))
        Next
    End Sub

    ''' <summary>
    ''' Fills d with the invoices of the single customer in txtCustID. Each row gets CustomerName,
    ''' so ApplyTbl handles these rows in its named-row branch. EWTAmt and Groupcode stay unset, and
    ''' CDbl reads the unset EWTAmt as 0.
    ''' </summary>
    Public Sub LoadTbl()
        Dim icn As New SqlClient.SqlConnection(cnStrLive)
        If icn.State = ConnectionState.Closed Then
            icn.Open()
        End If

        Dim strpara As String

        strpara = "Select t0.Docentry SalesID,t0.Docdate SalesDate,        t0.CustomerCode,t1.CustomerName,t0.doctotal TotalAmt,t0.CreatedBy " & _
                        "From InvoiceHdr t0 (nolock) inner join [CustMasterHdr] t1 (nolock) on t0.CustomerCode = t1.docentry " & _
                        "Where CustomerCode = @CustID "

        Dim ocmd As New SqlClient.SqlCommand(strpara, icn)
        ocmd.Parameters.AddWithValue("@CustID", txtCustID.Text)
        Dim odr As SqlClient.SqlDataReader
        odr = ocmd.ExecuteReader

        Dim r As Integer
        r = 0
        ' Cleared before the row check, so an unknown customer leaves an empty grid.
        d.Rows.Clear()
        If odr.HasRows = True Then
            While odr.Read
                d.Rows.Add()
                d.Item("SalesID", r).Value = odr("SalesID")
                d.Item("SalesDate", r).Value = FormatDateTime(odr("SalesDate"), DateFormat.ShortDate)
                d.Item("TotalAmt", r).Value = FormatNumber(odr("TotalAmt"), 2)

                d.Item("CustomerCode", r).Value = odr("CustomerCode")
                d.Item("CustomerName", r).Value = odr("CustomerName")
                r = r + 1
            End While
        End If

        ocmd.Dispose()
        icn.Dispose()
    End Sub

    ''' <summary>
    ''' Commits the pending edit first so the ticked box's new value is in the cell before ApplyTbl
    ''' or ApplyEWT reads it.
    ''' </summary>
    Private Sub d_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles d.CellContentClick
        d.CommitEdit(DataGridViewDataErrorContexts.Commit)
        If cboAppType.Text = "EWT" Then
            If e.ColumnIndex = AppEWT.Index Then   'Apply EWT
                ApplyEWT()
            End If
        Else
            ' In EWT mode only clicks on the AppEWT column act.
            If e.ColumnIndex = Chk.Index Then   'Apply Cheque
                ApplyTbl()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles a tick or untick on the Chk column of the current row. Invoice rows from
    ''' LoadTblMulti, which have an empty CustomerName, are priced against txtAmount less the
    ''' invoice totals already ticked. Named rows are priced against the running txtBal. With
    ''' chkMulCardcode ticked, a header row ticks or clears every invoice that shares its Groupcode.
    ''' </summary>
    Public Sub ApplyTbl()
        ' A zero amount stops the allocation before any cell changes.
        If CDbl(txtAmount.Text) = 0 Then
            MsgBox("Enter Amount.")
            Exit Sub
        End If

        ' ComputeTotalAmt skips the clicked row here because its CheckNumber is still blank.
        ' Example with txtAmount 1,000 and no EWT: ticking a 400 invoice gives Amount 400, Balance
        ' 600 and txtBal 600. Ticking an 800 invoice next finds 600 left, so it gets Amount 600
        ' and Balance 0, and txtBal becomes 1,000 - 1,200 = -200, because ComputeTotalAmt adds
        ' invoice totals, not Amount cells.
        If d.Item("CustomerName", d.CurrentRow.Index).Value = "" Then
            txtTotalAmt.Text = ComputeTotalAmt()
            Dim vBalLeft As Double

            txtBal.Text = CDbl(txtAmount.Text) - CDbl(txtTotalAmt.Text)
            vBalLeft = CDbl(txtBal.Text)

            If d.Item("Chk", d.CurrentRow.Index).Value = True Then
                d.Item("CheckNumber", d.CurrentRow.Index).Value = txtCheckNumber.Text
                d.Item("BankCode", d.CurrentRow.Index).Value = cboBank.Text
                ' Amount is the invoice total less its EWT when that total fits in the balance,
                ' otherwise the whole remaining balance. Balance is 0 when the balance is negative
                ' or short of the total.
                d.Item("Amount", d.CurrentRow.Index).Value = IIf(d.Item("TotalAmt", d.CurrentRow.Index).Value < vBalLeft, FormatNumber(d.Item("TotalAmt", d.CurrentRow.Index).Value - d.Item("EWTAmt", d.CurrentRow.Index).Value, 2), FormatNumber(vBalLeft, 2))
                d.Item("Balance", d.CurrentRow.Index).Value = IIf(vBalLeft < 0, FormatNumber(0, 2), IIf(d.Item("TotalAmt", d.CurrentRow.Index).Value > vBalLeft, FormatNumber(0, 2), FormatNumber(vBalLeft - d.Item("TotalAmt", d.CurrentRow.Index).Value, 2)))
            End If

            ' Clearing CheckNumber drops the row from ComputeTotalAmt, which only counts rows that
            ' have a cheque number.
            If d.Item("Chk", d.CurrentRow.Index).Value = False Then
                d.Item("CheckNumber", d.CurrentRow.Index).Value = ""
                d.Item("Amount", d.CurrentRow.Index).Value = ""
                d.Item("Balance", d.CurrentRow.Index).Value = ""
            End If

            txtTotalAmt.Text = ComputeTotalAmt()
            txtBal.Text = CDbl(txtAmount.Text) - CDbl(txtTotalAmt.Text)
        Else    'customer name
            ' Rows with a CustomerName land here: invoice rows loaded by LoadTbl and customer
            ' header rows loaded by LoadTblMulti.
            Dim vCust As String
            vCust = d.Item("CustomerCode", d.CurrentRow.Index).Value

            If chkMulCardcode.Checked = False Then  'walay customer filter
                Dim vBalLeft As Double
                vBalLeft = CDbl(txtBal.Text)

                ' Unticking gives the row's amount and EWT back to the balance and clears the row.
                If d.Item("Chk", d.CurrentRow.Index).Value = False Then
                    txtBal.Text = FormatNumber(vBalLeft + CDbl(d.Item("Amount", d.CurrentRow.Index).Value) + CDbl(d.Item("EWTAmt", d.CurrentRow.Index).Value), 2)
                    d.Item("CheckNumber", d.CurrentRow.Index).Value = ""
                    d.Item("Amount", d.CurrentRow.Index).Value = ""
                    d.Item("Balance", d.CurrentRow.Index).Value = ""
                    Exit Sub
                End If

                d.Item("CheckNumber", d.CurrentRow.Index).Value = txtCheckNumber.Text
                d.Item("BankCode", d.CurrentRow.Index).Value = cboBank.Text
                ' Example with txtBal 1,000: ticking a 400 invoice with EWT 50 gives Amount 400
                ' and Balance 1,000 - 450 = 550, which becomes the new txtBal. A 900 invoice with
                ' no EWT then gets Amount 550 and Balance 0.
                d.Item("Amount", d.CurrentRow.Index).Value = IIf(d.Item("TotalAmt", d.CurrentRow.Index).Value < vBalLeft, FormatNumber(CDbl(d.Item("TotalAmt", d.CurrentRow.Index).Value), 2), FormatNumber(vBalLeft, 2))
                d.Item("Balance", d.CurrentRow.Index).Value = IIf(vBalLeft < 0, FormatNumber(0, 2), FormatNumber(vBalLeft - (CDbl(d.Item("Amount", d.CurrentRow.Index).Value) + CDbl(d.Item("EWTAmt", d.CurrentRow.Index).Value)), 2))

                txtBal.Text = FormatNumber(CDbl(d.Item("Balance", d.CurrentRow.Index).Value), 2)
            Else
                ' The grid is walked top to bottom, and the query sorts each header row before its
                ' invoices. The header's Amount therefore records the txtBal available before its
                ' invoices draw it down. Example: txtBal 1,000 and a header total of 700 give the
                ' header Amount 1,000.00 and Balance 300.00; each invoice then takes from txtBal
                ' in turn, as in single mode.
                If d.Item("Chk", d.CurrentRow.Index).Value = True Then
                    Dim x As Integer
                    For x = 0 To d.Rows.Count - 1
                        ' The header row also has Groupcode equal to vCust, so the empty-name test
                        ' is what keeps it out of this branch.
                        If d.Item("Groupcode", x).Value = vCust And d.Item("CustomerName", x).Value = "" Then
                            d.Item("Chk", x).Value = True
                            d.Item("CheckNumber", x).Value = txtCheckNumber.Text
                            d.Item("BankCode", x).Value = cboBank.Text

                            Dim vBalLeft As Double
                            vBalLeft = CDbl(txtBal.Text)

                            d.Item("Amount", x).Value = IIf(d.Item("TotalAmt", x).Value < vBalLeft, FormatNumber(CDbl(d.Item("TotalAmt", x).Value), 2), FormatNumber(vBalLeft, 2))
                            d.Item("Balance", x).Value = IIf(vBalLeft < 0, FormatNumber(0, 2), FormatNumber(vBalLeft - (CDbl(d.Item("Amount", x).Value) + CDbl(d.Item("EWTAmt", x).Value)), 2))

                            txtBal.Text = FormatNumber(CDbl(d.Item("Balance", x).Value), 2)
                        ElseIf d.Item("CustomerCode", x).Value = vCust And d.Item("CustomerName", x).Value <> "" Then
                            d.Item("Amount", x).Value = FormatNumber(txtBal.Text, 2)
                            If CDbl(FormatNumber(CDbl(d.Item("Amount", x).Value - d.Item("TotalAmt", x).Value), 2)) > 0 Then
                                d.Item("Balance", x).Value = FormatNumber(CDbl(d.Item("Amount", x).Value - d.Item("TotalAmt", x).Value), 2)
                            Else
                                'zero balance
                                d.Item("Balance", x).Value = FormatNumber(0, 2)
                            End If
                        End If
                    Next
                Else
                    ' Unticking the header clears the header and each invoice sharing its
                    ' Groupcode, and recomputes txtTotalAmt and txtBal after each cleared row.
                    Dim x As Integer
                    For x = 0 To d.Rows.Count - 1
                        If d.Item("Groupcode", x).Value = vCust Then
                            d.Item("Chk", x).Value = False
                            d.Item("CheckNumber", x).Value = ""
                            d.Item("BankCode", x).Value = ""
                            d.Item("Amount", x).Value = ""
                            d.Item("Balance", x).Value = ""

                            txtTotalAmt.Text = ComputeTotalAmt()
                            txtBal.Text = CDbl(txtAmount.Text) - CDbl(txtTotalAmt.Text)
                        End If
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the current row's EWTAmt from the form-level pool vEWTRunBal when AppEWT is ticked.
    ''' Outside EWT mode it changes nothing.
    ''' </summary>
    Public Sub ApplyEWT()
        If cboAppType.Text = "EWT" Then
            'fist two lines of code will execute when apply is triggered
            'last line executes when apply is un-triggered
            If d.Item("AppEWT", d.CurrentRow.Index).Value = True Then
                ' vEWTRunBal is reduced by each tick and reseeded only when txtAmount loses focus
                ' in EWT mode. For example, with 1,000 left, a 400 invoice takes 400 of EWT and
                ' leaves 600; a later 800 invoice takes the 600 and leaves 0.
                If vEWTRunBal > d.Item("TotalAmt", d.CurrentRow.Index).Value Then
                    d.Item("EWTAmt", d.CurrentRow.Index).Value = d.Item("TotalAmt", d.CurrentRow.Index).Value

                    vEWTRunBal = vEWTRunBal - d.Item("TotalAmt", d.CurrentRow.Index).Value
                Else
                    d.Item("EWTAmt", d.CurrentRow.Index).Value = FormatNumber(vEWTRunBal, 2)

                    vEWTRunBal = 0
                End If
            Else
                d.Item("EWTAmt", d.CurrentRow.Index).Value = FormatNumber(0, 2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Commits a checkbox change as soon as the cell turns dirty, so later handlers read the new
    ''' tick state instead of waiting for the cell to lose focus.
    ''' </summary>
    Private Sub d_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles d.CurrentCellDirtyStateChanged
        If d.IsCurrentCellDirty = True Then
            d.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' Returns txtAmount less the TotalAmt of each ticked invoice row, as an untyped Object holding
    ''' a Double. Blank Balance cells on those rows are set to 0 along the way. Example: amount
    ''' 1,000 with ticked invoices of 400 and 250 returns 350.
    ''' </summary>
    Public Function ComputeRemainingAmt()
        Dim TotalAllocated As Double = 0
        For i = 0 To d.Rows.Count - 1
            If d.Item("Chk", i).Value = True And d.Item("CustomerName", i).Value = "" Then
                If IsDBNull(d.Item("Balance", i).Value) = True Or d.Item("Balance", i).Value = "" Then
                    d.Item("Balance", i).Value = 0
                End If

                TotalAllocated = TotalAllocated + CDbl(FormatNumber(CDbl(d.Item("TotalAmt", i).Value), 2))
            End If
        Next
        TotalAllocated = CDbl(txtAmount.Text) - TotalAllocated
        Return TotalAllocated
    End Function

    ''' <summary>
    ''' Sums TotalAmt less EWTAmt over ticked invoice rows that already hold a cheque number, which
    ''' ApplyTbl writes only on a tick. Example: ticked invoices of 400 with EWT 40 and 800 with EWT
    ''' 0 sum to 1,160.
    ''' </summary>
    Public Function ComputeTotalAmt()
        Dim TotalAllocated As Double = 0
        For i = 0 To d.Rows.Count - 1
            If d.Item("Chk", i).Value = True Then
                If d.Item("CustomerName", i).Value = "" Then
                    If IsDBNull(d.Item("TotalAmt", i).Value) = False And d.Item("CheckNumber", i).Value <> "" Then
                        TotalAllocated = TotalAllocated + (d.Item("TotalAmt", i).Value - d.Item("EWTAmt", i).Value)
                    End If
                End If
            End If
        Next
        Return TotalAllocated
    End Function

    ''' <summary>
    ''' Sums the Amount cells of ticked invoice rows, and counts DBNull, empty or non-numeric values
    ''' as 0.
    ''' </summary>
    Public Function ComputeAppBal()
        Dim TotalAllocated As Double = 0
        For i = 0 To d.Rows.Count - 1
            If d.Item("Chk", i).Value = True Then
                If d.Item("CustomerName", i).Value = "" Then
                    If IsDBNull(d.Item("Amount", i).Value) = False Then
                        If IsNumeric(d.Item("Amount", i).Value) = True Then
                            TotalAllocated = TotalAllocated + d.Item("Amount", i).Value
                        Else
                            TotalAllocated = TotalAllocated + 0
                        End If
                    Else
                        TotalAllocated = TotalAllocated + 0
                    End If

                End If
            End If
        Next

        Return TotalAllocated
    End Function

    ''' <summary>
    ''' Hides every row, then shows again the rows that have a CustomerName. After LoadTblMulti this
    ''' leaves just the customer header rows; LoadTbl rows carry a name and stay visible.
    ''' </summary>
    Private Sub chkHdrOnly_CheckedChanged(sender As Object, e As EventArgs) Handles chkHdrOnly.CheckedChanged
        If chkHdrOnly.Checked = True Then    'header only
            Dim x As Integer
            For x = 0 To d.Rows.Count - 1
                d.Rows(x).Visible = False
            Next

            For X1 = 0 To d.Rows.Count - 1
                If d.Item("CustomerName", X1).Value <> "" Then
                    d.Rows(X1).Visible = True
                End If
            Next
        Else
            Dim x As Integer
            For x = 0 To d.Rows.Count - 1
                d.Rows(x).Visible = True
            Next
        End If
    End Sub

    ''' <summary>
    ''' Clears the 0.00 placeholder so typing starts in an empty box; any other amount is kept for
    ''' editing.
    ''' </summary>
    Private Sub txtAmount_GotFocus(sender As Object, e As EventArgs) Handles txtAmount.GotFocus
        If txtAmount.Text = FormatNumber(0, 2) Then
            txtAmount.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Normalises txtAmount to two-decimal text when it loses focus and restarts txtBal from it,
    ''' which sets aside the running balance of rows already ticked. Non-numeric input falls back to
    ''' 0.00 without touching txtBal.
    ''' </summary>
    Private Sub txtAmount_LostFocus(sender As Object, e As EventArgs) Handles txtAmount.LostFocus
        If txtAmount.Text <> "" And IsNumeric(txtAmount.Text) = False Then
            MsgBox("Numbers only")
            txtAmount.Text = FormatNumber(0, 2)
        ElseIf txtAmount.Text = "" Then
            txtAmount.Text = FormatNumber(0, 2)
            txtBal.Text = txtAmount.Text
        ElseIf txtAmount.Text <> "" Then
            ' Example: 1500 becomes 1,500.00 where the locale groups thousands with commas, and
            ' CDbl parses that grouped text back elsewhere in the form.
            txtAmount.Text = FormatNumber(CDbl(txtAmount.Text), 2)
            txtBal.Text = txtAmount.Text

            If cboAppType.Text = "EWT" Then
                vEWTRunBal = CDbl(txtAmount.Text)
            End If
        End If
    End Sub

    Private Sub txtAmount_TextChanged(sender As Object, e As EventArgs) Handles txtAmount.TextChanged

    End Sub

    ''' <summary>
    ''' Any type other than Cheque, such as EWT, makes the cheque number read-only, disables the
    ''' bank and opens txtAmount for direct entry. Cheque mode locks txtAmount until
    ''' txtCheckNumber_TextChanged sees a cheque number.
    ''' </summary>
    Private Sub cboAppType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAppType.SelectedIndexChanged
        If cboAppType.Text <> "Cheque" Then
            txtCheckNumber.ReadOnly = True
            cboBank.Enabled = False
            txtAmount.Enabled = True
        Else
            txtCheckNumber.ReadOnly = False
            cboBank.Enabled = True
            txtAmount.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Handling the event, even with an empty body, stops the grid from showing its default error
    ''' dialog when a cell value cannot be converted or shown.
    ''' </summary>
    Private Sub d_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles d.DataError

    End Sub

    ''' <summary>
    ''' Only hides rows whose SalesID differs from txtSInv and never shows any, so repeated searches
    ''' narrow the view until btnClear shows every row again. Header rows have an empty SalesID and
    ''' are hidden by any non-empty search.
    ''' </summary>
    Private Sub btnFInv_Click(sender As Object, e As EventArgs) Handles btnFInv.Click
        For i = 0 To d.Rows.Count - 1
            If d.Item("SalesID", i).Value <> txtSInv.Text Then
                d.Rows(i).Visible = False
            End If
        Next
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        txtSInv.Text = ""
        For i = 0 To d.Rows.Count - 1
            d.Rows(i).Visible = True
        Next
    End Sub

    ''' <summary>
    ''' Enter in the search box runs the same search as the button.
    ''' </summary>
    Private Sub txtSInv_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSInv.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnFInv.PerformClick()
        End If
    End Sub

    Private Sub txtSInv_TextChanged(sender As Object, e As EventArgs) Handles txtSInv.TextChanged

    End Sub

    ''' <summary>
    ''' Writes the allocation as one AOP_Hdr row and its AOP_Dtl lines. Begin Tran, the inserts and
    ''' Commit Tran run as separate commands on one open connection, so they share its session and
    ''' transaction. Any failure runs Rollback Tran on that connection and shows the error message.
    ''' </summary>
    Private Sub btnPost_Click(sender As Object, e As EventArgs) Handles btnPost.Click
        If d.Rows.Count = 0 Then
            Exit Sub
        End If

        If MsgBox("Are you sure to apply?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim icn As New SqlClient.SqlConnection(cnStrLive)
        If icn.State = ConnectionState.Closed Then
            icn.Open()
        End If

        Dim strpara As String
        strpara = ""

        Dim ocmd As New SqlClient.SqlCommand(strpara, icn)

        Try
            strpara = "Begin Tran"
            ocmd.CommandTimeout = 0
            ocmd = New SqlClient.SqlCommand(strpara, icn)
            ocmd.ExecuteNonQuery()

            strpara = "Insert into AOP_Hdr(AppAmt,Curr,PostedBy) values(@AppAmt,@Curr,@PostedBy)"
            ocmd.CommandTimeout = 0
            ocmd = New SqlClient.SqlCommand(strpara, icn)
            ' The header amount is TotalAppAmt, the Amount plus EWT of ticked invoice rows. The
            ' currency goes in as the selected index as text, so no selection gives -1.
            ocmd.Parameters.AddWithValue("@AppAmt", TotalAppAmt())
            ocmd.Parameters.AddWithValue("@Curr", CStr(cboCurr.SelectedIndex))
            ocmd.Parameters.AddWithValue("@PostedBy", UserAccountModule.UserName & "")
            ocmd.ExecuteNonQuery()

            ' The new header key is read back as the identity this session's insert made.
            strpara = "Select @@IDENTITY"
            ocmd.CommandTimeout = 0
            ocmd = New SqlClient.SqlCommand(strpara, icn)
            Dim vDocEntry As String
            vDocEntry = ocmd.ExecuteScalar()

            Dim LNum As Integer
            LNum = 1
            ' Every ticked invoice row writes a cheque line with TransType 1. A row with a non-zero
            ' EWT writes a TransType 0 line first, and both lines share the same LineNum. Customer
            ' rows carry no SalesID and write nothing.
            For i = 0 To d.Rows.Count - 1
                If d.Item("SalesID", i).Value & "" = "" Then Continue For
                'transactiontype = 0 (Ewt),1(cheque)
                If CDbl(d.Item("EWTAmt", i).Value) <> 0 Then
                    strpara = "Insert into AOP_Dtl(Docentry,Linenum,BaseEntry,TransType,ChNo,BankCode,AppAmt) values(@DocEntry,@LineNum,@BaseEntry,'0',null,null,@AppAmt)"
                    ocmd.CommandTimeout = 0
                    ocmd = New SqlClient.SqlCommand(strpara, icn)
                    ocmd.Parameters.AddWithValue("@DocEntry", vDocEntry)
                    ocmd.Parameters.AddWithValue("@LineNum", CStr(LNum))
                    ocmd.Parameters.AddWithValue("@BaseEntry", d.Item("SalesID", i).Value & "")
                    ocmd.Parameters.AddWithValue("@AppAmt", CDbl(FormatNumber(CDbl(d.Item("EWTAmt", i).Value), 2)))
                    ocmd.ExecuteNonQuery()
                End If

                If d.Item("Chk", i).Value = True Then
                    strpara = "Insert into AOP_Dtl(Docentry,Linenum,BaseEntry,TransType,ChNo,BankCode,AppAmt) values(@DocEntry,@LineNum,@BaseEntry,'1',@ChNo,@BankCode,@AppAmt)"
                    ocmd.CommandTimeout = 0
                    ocmd = New SqlClient.SqlCommand(strpara, icn)
                    ocmd.Parameters.AddWithValue("@DocEntry", vDocEntry)
                    ocmd.Parameters.AddWithValue("@LineNum", CStr(LNum))
                    ocmd.Parameters.AddWithValue("@BaseEntry", d.Item("SalesID", i).Value & "")
                    ocmd.Parameters.AddWithValue("@ChNo", d.Item("CheckNumber", i).Value & "")
                    ocmd.Parameters.AddWithValue("@BankCode", d.Item("BankCode", i).Value & "")
                    ocmd.Parameters.AddWithValue("@AppAmt", CDbl(FormatNumber(CDbl(d.Item("Amount", i).Value), 2)))
                    ocmd.ExecuteNonQuery()
                End If

                LNum = LNum + 1
            Next

            strpara = "Commit Tran"
            ocmd.CommandTimeout = 0
            ocmd = New SqlClient.SqlCommand(strpara, icn)
            ocmd.ExecuteNonQuery()
        Catch ex As Exception
            strpara = "Rollback Tran"
            ocmd.CommandTimeout = 0
            ocmd = New SqlClient.SqlCommand(strpara, icn)
            ocmd.ExecuteNonQuery()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

        ocmd.Dispose()
        icn.Dispose()
    End Sub

    ''' <summary>
    ''' Sums Amount plus EWTAmt over ticked rows that carry a SalesID, which leaves out LoadTblMulti
    ''' header rows. Example: ticked invoices with Amount 400 and EWT 40, and Amount 600 and EWT 0,
    ''' give 1,040.
    ''' </summary>
    Public Function TotalAppAmt()
        Dim TotalAllocated As Double = 0
        For i = 0 To d.Rows.Count - 1
            If d.Item("Chk", i).Value = True And d.Item("SalesID", i).Value & "" <> "" Then
                TotalAllocated = TotalAllocated + (CDbl(d.Item("Amount", i).Value) + CDbl(d.Item("EWTAmt", i).Value))
            End If
        Next
        Return TotalAllocated
    End Function

    ''' <summary>
    ''' Form-level pool of EWT still to hand out; txtAmount_LostFocus sets it in EWT mode, and
    ''' ApplyEWT draws it down.
    ''' </summary>
    Dim vEWTRunBal As Double = 0
End Class
End Namespace
