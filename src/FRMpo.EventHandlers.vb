' Handles the purchase order screen's events, which fall into two halves. The entry half builds
' order lines in d1 from a picked item and a typed quantity, keeps gross and net in step, and
' posts the header and lines through the spPO stored procedure inside one server transaction. The
' lookup half fills a header and d2 from the loadPostedPO result, and btnPrev pages d1 backwards
' through posted entries via sp_po. InitialLoad fills the delivery, stock class and signatory
' lists at load and after every clear, and a vendor's brands load when the vendor box loses focus.
' The handlers share the str, cmd and dt variables declared outside these methods, but each opens
' its own connection.
Imports System.Data.SqlClient
Namespace InventorySystem
Partial Public Class FRMpo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads a posted entry into d1 and the entry header. If the entry number is blank or
    ''' non-numeric, it asks GetMaxDocEntry for the newest entry; otherwise it asks for the number
    ''' one below the shown one, so entry 15 requests 14. Only the first result row fills the header
    ''' boxes, and every row becomes a numbered line. When nothing comes back, d1 has already been
    ''' cleared and only END is shown.
    ''' </summary>
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim cn As New SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If
        str = ""

        Try
            ' Blanking non-numeric text sends it to the newest-entry branch instead of letting
            ' CInt throw.
            If Not IsNumeric(txtdocEntry.Text) Then
                txtdocEntry.Text = ""
            End If
            Dim maxDocEntry As Integer
            If txtdocEntry.Text = "" Then
                str = "EXEC SP_PO @FUNCTION ='GetMaxDocEntry'"
                cmd = New SqlCommand(str, cn)
                cmd.CommandTimeout = 0
                ' ExecuteScalar returns the first column of the first row.
                maxDocEntry = cmd.ExecuteScalar
            Else
                maxDocEntry = CInt(txtdocEntry.Text) - 1
            End If
            str = "exec sp_po @function='GetPostedPO',@docEntry='" & maxDocEntry & "' "
            cmd = New SqlCommand(str, cn)
            cmd.CommandTimeout = 0
            Dim rd As SqlDataReader
            rd = cmd.ExecuteReader
            d1.Rows.Clear()
            i = 0
            If rd.HasRows Then
                Do While rd.Read
                    If i = 0 Then
                        txtdocEntry.Text = rd("docEntry")
                        txtVenCode.Text = rd("cardCode")
                        txtVenName.Text = rd("cardName")
                        txtVenAdd.Text = rd("contact")
                        cboDeliver.Text = rd("whsCode")
                        txtRemarks.Text = rd("comments")
                    End If
                    d1.Rows.Add()
                    d1.Item("ln1", i).Value = i + 1
                    d1.Item("itemcode", i).Value = rd("itemCode")
                    d1.Item("itemname", i).Value = rd("itemName")
                    d1.Item("UOM", i).Value = rd("UOM")
                    d1.Item("CONV", i).Value = rd("CONV")
                    d1.Item("U_qty", i).Value = rd("U_qty")
                    ' The unit price is reformatted to two decimals, while lineTotal is shown as
                    ' returned.
                    d1.Item("uPrice", i).Value = CDbl(rd("U_price")).ToString("N2")
                    d1.Item("tPrice", i).Value = rd("lineTotal")
                    d1.Item("remarks", i).Value = rd("remarks")
                    i += 1
                Loop
            Else
                MsgBox("END", vbInformation)
            End If

            cmd.Dispose()
            cn.Dispose()

        Catch ex As Exception
            cn.Dispose()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Both New handlers reuse btnClear's handler through PerformClick, so a new order starts
        ' from the same reset state.
        btnClear.PerformClick()
    End Sub

    Private Sub btnNew_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        btnClear.PerformClick()

    End Sub

    Private Sub cboDeliver_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDeliver.SelectedIndexChanged

    End Sub

    Private Sub txtVenName_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVenName.TextChanged

    End Sub

    Private Sub txtItemName1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtItemName1.TextChanged

    End Sub
    ''' <summary>
    ''' Empties only the item-entry boxes and leaves the header, lines and totals alone. It runs
    ''' before keying a new item and after each line is added.
    ''' </summary>
    Private Sub ClearFields()
        txtItemCode1.Text = ""
        txtItemName1.Text = ""
        txtSkuCode.Text = ""
        txtQty1.Text = ""
    End Sub

    Private Sub AddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewItem.Click
        ClearFields()
        txtItemName1.Focus()
    End Sub

    Private Sub txtQty1_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtQty1.TextChanged

    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub d1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles d1.CellContentClick

    End Sub
    ''' <summary>
    ''' F5 opens frmViewItem modally, but only after both a brand and a stock classification are
    ''' chosen. Both values are set on frmViewItem before it shows, and focus moves to quantity once
    ''' it closes.
    ''' </summary>
    Private Sub txtItemName1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtItemName1.KeyDown
        If e.KeyCode = Keys.F5 Then
            If cboBrand.Text = "" Then
                MsgBox("Please select brand.", vbInformation)
                Exit Sub
            ElseIf cboStockClass.Text = "" Then
                MsgBox("Please select classification.", vbInformation)
                Exit Sub
            Else
                frmViewItem.brand = cboBrand.Text
                frmViewItem.stockClassification = cboStockClass.Text
            End If
            FrmName = "FRMpo"
            frmViewItem.ShowDialog()
            txtQty1.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Posts the order in a fixed order on one connection: BEGIN TRAN, then the header insert,
    ''' whose scalar result is the new entry. Next, updatePONumber takes that entry and returns the
    ''' PO number, and one insertPOR1 call per row of d1 uses that PO number. COMMIT comes last. If
    ''' anything fails part-way, the catch rolls back, so this method leaves no header without its
    ''' lines; on success the form is reset.
    ''' </summary>
    Private Sub btnPost_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPost.Click
        If MsgBox("Are you sure you want to post this transaction ?", vbYesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim cn As New SqlConnection(cnStrLive)

        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If

        Try
            ' The transaction is opened as plain SQL on cn rather than as a SqlTransaction object,
            ' so every later command must run on this same connection to be inside it.
            str = "BEGIN TRAN"
            cmd = New SqlCommand(str, cn)
            cmd.CommandTimeout = 0
            cmd.ExecuteNonQuery()

            ' CDbl then CStr strip the display formatting, so a gross shown as 1,250.00 is sent as
            ' 1250 under comma grouping. An empty box throws here, after BEGIN TRAN, and the catch
            ' rolls back.
            Dim gross As String = CStr(CDbl(txtGross.Text))
            Dim discount As String = CStr(CDbl(txtDiscount.Text))
            Dim net As String = CStr(CDbl(txtNet.Text))

            str = "EXEC spPO @function='inserOPOR', @cardcode = @cardcode, " & _
                    "@cardName = @cardName, " & _
                    "@whsCode = @whsCode, " & _
                    "@gross = @gross, " & _
                    "@discount = @discount, " & _
                    "@net = @net, " & _
                    "@encodeBy = 'BETA TESTING', " & _
                    "@_address = @_address, " & _
                    "@person = @person, " & _
                    "@number = @number, " & _
                    "@prepBy = @prepBy, " & _
                    "@prepByPosition = @prepByPosition, " & _
                    "@notedBy = @notedBy, " & _
                    "@notedByPosition = @notedByPosition, " & _
                    "@notedBy1 = @notedBy1, " & _
                    "@notedBy1Position = @notedBy1Position, " & _
                    "@appby = @appby, " & _
                    "@appbyPosition = @appbyPosition, " & _
                    "@remarks = @remarks "

            cmd = New SqlCommand(str, cn)
            cmd.CommandTimeout = 0
            cmd.Parameters.AddWithValue("@cardcode", txtVenCode.Text)
            cmd.Parameters.AddWithValue("@cardName", txtVenName.Text)
            cmd.Parameters.AddWithValue("@whsCode", Me.cboDeliver.Text)
            cmd.Parameters.AddWithValue("@gross", gross)
            cmd.Parameters.AddWithValue("@discount", discount)
            cmd.Parameters.AddWithValue("@net", net)
            cmd.Parameters.AddWithValue("@_address", Convert.ToString(removeSQoute(txtVenAdd.Text)))
            cmd.Parameters.AddWithValue("@person", txtVenConPerson.Text)
            cmd.Parameters.AddWithValue("@number", VenConNum.Text)
            cmd.Parameters.AddWithValue("@prepBy", cboPrepBy.Text)
            cmd.Parameters.AddWithValue("@prepByPosition", txtPrepBy.Text)
            cmd.Parameters.AddWithValue("@notedBy", cboNotedBy.Text)
            cmd.Parameters.AddWithValue("@notedByPosition", txtNotedBy.Text)
            cmd.Parameters.AddWithValue("@notedBy1", cboNotedBy1.Text)
            cmd.Parameters.AddWithValue("@notedBy1Position", txtNotedBy1.Text)
            cmd.Parameters.AddWithValue("@appby", cboApprovedBy.Text)
            cmd.Parameters.AddWithValue("@appbyPosition", txtApprovedBy.Text)
            cmd.Parameters.AddWithValue("@remarks", If(Replace(Me.txtRemarks.Text, "'", ""), ""))
            ' The first column of the first returned row is taken as the new header's entry.
            docEntry = cmd.ExecuteScalar

            str = "EXEC spPO @function ='updatePONumber', @docentry = @docentry "
            cmd = New SqlCommand(str, cn)
            cmd.CommandTimeout = 0
            ' If() sends an empty string when no entry came back.
            cmd.Parameters.AddWithValue("@docentry", If(docEntry, ""))
            Dim PoNo As String = cmd.ExecuteScalar

            ' Each row of d1 becomes one detail insert. openQty, u_Qty and Quantity all carry the
            ' row's U_qty value, and UOM is fixed at PC.
            For i = 0 To d1.Rows.Count - 1
                str = "EXEC spPO @function='insertPOR1', @docentry = @docentry, " & _
                        "@itemCode = @itemCode, " & _
                        "@itemName = @itemName, " & _
                        "@UOM = 'PC', " & _
                        "@openQty = @openQty, " & _
                        "@u_Qty = @u_Qty, " & _
                        "@U_price = @U_price, " & _
                        "@Quantity = @Quantity, " & _
                        "@lineTotal = @lineTotal, " & _
                        "@remarks = @remarks"
                cmd = New SqlCommand(str, cn)
                cmd.CommandTimeout = 0
                ' Lines are keyed by the PO number from updatePONumber, not by the header entry
                ' value.
                cmd.Parameters.AddWithValue("@docentry", If(PoNo, ""))
                cmd.Parameters.AddWithValue("@itemCode", Convert.ToString(d1.Item("Itemcode", i).Value))
                cmd.Parameters.AddWithValue("@itemName", Convert.ToString(d1.Item("itemname", i).Value))
                cmd.Parameters.AddWithValue("@openQty", CStr(CInt(d1.Item("U_qty", i).Value)))
                cmd.Parameters.AddWithValue("@u_Qty", CStr(CInt(d1.Item("U_qty", i).Value)))
                ' uPrice and tPrice hold formatted text from line entry, so CDbl turns them back
                ' into numbers before CStr.
                cmd.Parameters.AddWithValue("@U_price", CStr(CDbl(d1.Item("uPrice", i).Value)))
                cmd.Parameters.AddWithValue("@Quantity", CStr(CInt(d1.Item("U_qty", i).Value)))
                cmd.Parameters.AddWithValue("@lineTotal", CStr(CDbl(d1.Item("tPrice", i).Value)))
                cmd.Parameters.AddWithValue("@remarks", Convert.ToString(d1.Item("remarks", i).Value))
                cmd.ExecuteNonQuery()
                str = ""
            Next

            ' The @@TRANCOUNT guard keeps COMMIT, and ROLLBACK in the catch, from raising an error
            ' when no transaction is still open on the connection.
            str = "IF @@TRANCOUNT > 0 COMMIT TRAN"
            cmd = New SqlCommand(str, cn)
            cmd.CommandTimeout = 0
            cmd.ExecuteNonQuery()


            ' The new PO number is shown before btnClear resets the entry side.
            txtdocEntry.Text = PoNo
            MsgBox("PO successfully posted. PO number: " & PoNo, vbInformation)
            MsgBox("Printing is not yet available due to machine compatibility.", vbInformation)
            btnClear.PerformClick()
            cmd.Dispose()
            cn.Dispose()
        Catch ex As Exception
            ' This runs on the same cn, so it undoes the header and any lines inserted before the
            ' failure.
            str = "IF @@TRANCOUNT > 0 ROLLBACK TRAN"
            cmd = New SqlCommand(str, cn)
            cmd.CommandTimeout = 0
            cmd.ExecuteNonQuery()
            cn.Dispose()
            MsgBox(ex.Message, vbExclamation)
        End Try

    End Sub


    Private Sub d1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles d1.KeyDown
        If e.KeyCode = Keys.Delete Then
            If d1.CurrentRow Is Nothing Then Exit Sub
            Dim selectedLine As Object = d1.Item("Ln1", d1.CurrentRow.Index).Value
            Dim x As Integer
            For x = 0 To d1.Rows.Count - 1
                ' Matching on Ln1 finds the current row, because line numbers are rewritten as
                ' 1..n after every add and delete.
                If selectedLine = d1.Item("Ln1", x).Value Then
                    d1.Rows.Remove(d1.Rows(x))
                    Exit For
                End If
            Next

            For y As Integer = 0 To d1.Rows.Count - 1
                d1.Item("Ln1", y).Value = y + 1
            Next
            ' Gross and net are recomputed from the remaining rows.
            computeTotal()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        MsgBox("Printing is not yet available due to machine compatibility.", vbInformation)
    End Sub





    Private Sub TextBox8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVenAdd1.TextChanged

    End Sub

    Private Sub txtPoNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPoNumber.TextChanged

    End Sub

    Private Sub txtVenName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVenName.LostFocus
        Using cn As New SqlConnection(cnStrLive)
            If cn.State = ConnectionState.Closed Then cn.Open()

            Try
                str = "EXEC spPO @function ='select-Brand',@brand = @brand  "
                cmd = New SqlCommand(str, cn)
                cmd.CommandTimeout = 0
                cmd.Parameters.AddWithValue("@brand", txtVenCode.Text)
                Dim rd As SqlDataReader = cmd.ExecuteReader()

                ' The list is cleared only after the query succeeds, so a failing query keeps the
                ' earlier brand list.
                cboBrand.Items.Clear()
                If rd.HasRows Then
                    While rd.Read
                        cboBrand.Items.Add(rd("brand"))

                    End While
                End If
                rd.Close()

            Catch ex As Exception
                MsgBox(ex.Message, vbExclamation)
            End Try
        End Using
    End Sub

    Private Sub txtDiscount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDiscount.TextChanged

    End Sub

    ''' <summary>
    ''' F5 opens frmViewPostedPO modally, so loadData runs with po only after that dialog closes.
    ''' </summary>
    Private Sub txtPoNumber_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPoNumber.KeyDown
        If e.KeyCode = Keys.F5 Then
            frmViewPostedPO.frmName = "FRMpo"
            frmViewPostedPO.ShowDialog()
            loadData(po)
        End If
    End Sub

    ''' <summary>
    ''' Fills the lookup header from the first returned row and adds one numbered row to d2 for each
    ''' returned row. A null PO number is sent as an empty string.
    ''' </summary>
    Private Sub loadData(ByVal PoNo As String)
        Dim cn As New SqlConnection(cnStrLive)
        Try
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If
            str = "EXEC spPO @function ='loadPostedPO',@PO = @PO  "
            cmd = New SqlCommand(str, cn)
            cmd.CommandTimeout = 0
            cmd.Parameters.AddWithValue("@PO", If(PoNo, ""))

            Dim dt As New DataTable
            ' DataTable.Load reads the whole result and closes the reader before any control is
            ' touched.
            dt.Load(cmd.ExecuteReader)
            ' d2 is cleared first, so an empty result leaves it empty while the header boxes keep
            ' their earlier values.
            d2.Rows.Clear()
            If dt.Rows.Count > 0 Then

                For i = 0 To dt.Rows.Count - 1
                    If i = 0 Then
                        txtPoNumber.Text = dt.Rows(i)("po")
                        txtStatus.Text = dt.Rows(i)("status")
                        txtVenCode1.Text = dt.Rows(i)("cardcode")
                        txtVenName1.Text = dt.Rows(i)("cardname")
                        txtVenAdd1.Text = dt.Rows(i)("_address")
                        txtConPerson.Text = dt.Rows(i)("person")
                        txtConNumber.Text = dt.Rows(i)("number")
                        cboWarehouse.Text = dt.Rows(i)("warehouse")
                        txtRemarks1.Text = dt.Rows(i)("remarksHdr")
                        txtPostedby.Text = dt.Rows(i)("encodeBy")
                        txtEncodedDate.Text = dt.Rows(i)("docdate")
                        ' FormatNumber shows amounts with two decimals, so 1250 appears as
                        ' 1,250.00.
                        txtGross1.Text = FormatNumber(dt.Rows(i)("gross"), 2)
                        txtDiscount1.Text = FormatNumber(dt.Rows(i)("discount"), 2)
                        txtNet1.Text = FormatNumber(dt.Rows(i)("net"), 2)
                    End If
                    d2.Rows.Add()
                    d2.Item("ln2", i).Value = i + 1
                    d2.Item("itemcode2", i).Value = dt.Rows(i)("itemcode")
                    d2.Item("itemname2", i).Value = dt.Rows(i)("itemname")
                    d2.Item("skucode2", i).Value = dt.Rows(i)("skuCode")
                    d2.Item("qty2", i).Value = dt.Rows(i)("u_qty")
                    d2.Item("srp2", i).Value = FormatNumber(dt.Rows(i)("poCost"), 2)
                    d2.Item("linetotal2", i).Value = FormatNumber(dt.Rows(i)("linetotal"), 2)
                    d2.Item("remarks2", i).Value = dt.Rows(i)("remarksdtl")
                Next
            Else
                MsgBox("No data found", vbExclamation)
            End If

            cmd.Dispose()
            cn.Dispose()
        Catch ex As Exception
            cn.Dispose()
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the entry side. The discount becomes 0 rather than blank so that later CDbl and Val
    ''' reads of it succeed. InitialLoad then refills the combo lists, and cboBrand stays empty
    ''' until a vendor is chosen again.
    ''' </summary>
    Private Sub btnClear_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtVenCode.Text = ""
        txtVenName.Text = ""
        txtVenAdd.Text = ""
        txtVenConPerson.Text = ""
        VenConNum.Text = ""
        cboDeliver.Text = ""
        txtRemarks.Text = ""
        cboBrand.Text = ""
        txtItemCode1.Text = ""
        txtItemName1.Text = ""
        txtSkuCode.Text = ""
        txtQty1.Text = ""
        d1.Rows.Clear()
        txtGross.Text = ""
        txtDiscount.Text = "0"
        txtNet.Text = ""
        cboStockClass.Text = ""

        cboPrepBy.Text = ""
        cboNotedBy.Text = ""
        cboNotedBy1.Text = ""
        cboApprovedBy.Text = ""
        txtPrepBy.Text = ""
        txtNotedBy.Text = ""
        txtNotedBy1.Text = ""
        txtApprovedBy.Text = ""

        cboDeliver.Text = ""
        InitialLoad()
    End Sub

    Private Sub txtVenName1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVenName1.TextChanged

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("This function is not yet working.", vbInformation)
    End Sub

    ''' <summary>
    ''' Resets only the lookup side filled by loadData; the entry side is untouched.
    ''' </summary>
    Private Sub btnClear1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear1.Click
        txtPoNumber.Text = ""
        txtStatus.Text = ""
        txtVenCode1.Text = ""
        txtVenName1.Text = ""
        txtVenAdd1.Text = ""
        txtConPerson.Text = ""
        txtConNumber.Text = ""
        cboWarehouse.Text = ""
        txtRemarks1.Text = ""
        txtPostedby.Text = ""
        txtEncodedDate.Text = ""
        txtGross1.Text = ""
        txtDiscount1.Text = ""
        txtNet1.Text = ""
        d2.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Checks the discount against gross, then rewrites net and discount with two decimals. With
    ''' gross 500.00, a discount of 50 gives net 450.00 and a discount shown as 50.00. A discount of
    ''' 600 is rejected, and net falls back to 500.00.
    ''' </summary>
    Private Sub txtDiscount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscount.LostFocus
        Try
            ' Empty or non-numeric gross or discount text throws into the catch, which resets the
            ' discount to 0.
            If CDbl(txtDiscount.Text) > CDbl(txtGross.Text) Then
                MsgBox("You cannot input discount higher than the gross amount.", vbInformation)
                txtDiscount.Text = 0
                txtNet.Text = FormatNumber(txtGross.Text, 2)
                Exit Sub
            End If


            ' Net is worked out from both boxes before either one is reformatted.
            txtNet.Text = CDbl(txtGross.Text) - CDbl(txtDiscount.Text)
            txtNet.Text = FormatNumber(txtNet.Text, 2)
            txtDiscount.Text = FormatNumber(txtDiscount.Text, 2)

        Catch ex As Exception
            MsgBox("Characters are invalid as discount.", vbInformation)
            txtDiscount.Text = 0
        End Try
    End Sub

    ''' <summary>
    ''' Typed keys are limited to digits and control keys such as Backspace, so the box holds a
    ''' whole number for CInt.
    ''' </summary>
    Private Sub txtQty1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQty1.KeyPress
        If Not Char.IsDigit(e.KeyChar) And (Not Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The same digit-only filter applies here. A decimal point cannot be typed, so a discount is
    ''' keyed in whole units and shows .00 after leaving the box.
    ''' </summary>
    Private Sub txtDiscount_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiscount.KeyPress
        If Not Char.IsDigit(e.KeyChar) And (Not Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub



    Private Sub FRMpo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub



    ''' <summary>
    ''' Skips the event when nothing is selected, as after the list is cleared. Otherwise it looks
    ''' up the chosen name with Tools.getUsers and shows the first row's dept in upper case. The
    ''' next three handlers work the same way for their own pair of boxes.
    ''' </summary>
    Private Sub cboPrepBy_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPrepBy.SelectedIndexChanged
        If cboPrepBy.SelectedIndex = -1 Then Exit Sub
        dt = New DataTable
        dt = Tools.getUsers(cboPrepBy.Text)
        txtPrepBy.Text = dt.Rows(0).Item("dept").ToString.ToUpper
    End Sub

    Private Sub cboNotedBy_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNotedBy.SelectedIndexChanged
        If cboNotedBy.SelectedIndex = -1 Then Exit Sub
        dt = New DataTable
        dt = Tools.getUsers(cboNotedBy.Text)
        txtNotedBy.Text = dt.Rows(0).Item("dept").ToString.ToUpper
    End Sub

    Private Sub cboNotedBy1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNotedBy1.SelectedIndexChanged
        If cboNotedBy1.SelectedIndex = -1 Then Exit Sub
        dt = New DataTable
        dt = Tools.getUsers(cboNotedBy1.Text)
        txtNotedBy1.Text = dt.Rows(0).Item("dept").ToString.ToUpper
    End Sub


    Private Sub cboApprovedBy_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboApprovedBy.SelectedIndexChanged
        If cboApprovedBy.SelectedIndex = -1 Then Exit Sub
        dt = New DataTable
        dt = Tools.getUsers(cboApprovedBy.Text)
        txtApprovedBy.Text = dt.Rows(0).Item("dept").ToString.ToUpper
    End Sub
    ''' <summary>
    ''' Refills the delivery destinations, stock classifications and four signatory lists; a Nothing
    ''' result from a Tools lookup leaves that list empty. All four signatory lists get the same
    ''' names from one getUsers call with an empty filter. cboBrand is emptied here and refilled
    ''' only by the vendor lookup.
    ''' </summary>
    Private Sub InitialLoad()
        cboBrand.Items.Clear()
        cboDeliver.Items.Clear()
        dt = Tools.getDeliveryTo
        If dt IsNot Nothing Then
            For i = 0 To dt.Rows.Count - 1
                cboDeliver.Items.Add(dt.Rows(i)("DestinationDesc"))
            Next
        End If
        cboStockClass.Items.Clear()
        dt = Tools.getStockClassification
        If dt IsNot Nothing Then
            For i = 0 To dt.Rows.Count - 1
                cboStockClass.Items.Add(dt.Rows(i)("stockClassification"))
            Next
        End If
        cboPrepBy.Items.Clear()
        cboNotedBy.Items.Clear()
        cboNotedBy1.Items.Clear()
        cboApprovedBy.Items.Clear()
        dt = Tools.getUsers("")
        If dt IsNot Nothing Then
            For i = 0 To dt.Rows.Count - 1
                cboPrepBy.Items.Add(dt.Rows(i)("empname"))
                cboNotedBy.Items.Add(dt.Rows(i)("empname"))
                cboNotedBy1.Items.Add(dt.Rows(i)("empname"))
                cboApprovedBy.Items.Add(dt.Rows(i)("empname"))
            Next
        End If
    End Sub

    Private Sub FRMpo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        InitialLoad()
    End Sub

    Private Sub txtVenName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVenName.KeyDown
        If e.KeyCode = Keys.F5 Then
            FrmName = "FRMpo"
            frmViewVendor.ShowDialog()
            ' Loads the chosen vendor's brands, as leaving the vendor box does.
            txtVenName_LostFocus(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Enter adds the picked item as a new line. It needs an item code and a quantity above zero,
    ''' numbers the line by the new row count, and takes the price from itemCost. With quantity 3
    ''' and itemCost 12.5, the line shows 12.50 and 37.50.
    ''' </summary>
    Private Sub txtQty1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' This keeps the Enter from also being passed on as a key press to the box.
            e.SuppressKeyPress = True
            If txtItemCode1.Text = "" Then
                MsgBox("Please select item.", vbInformation)
                Exit Sub
            ElseIf Val(txtQty1.Text) <= 0 Then
                MsgBox("Please input quantity.", vbInformation)
                Exit Sub
            End If
            d1.Rows.Add()
            i = d1.Rows.Count - 1
            d1.Item("Ln1", i).Value = i + 1
            d1.Item("Itemcode", i).Value = txtItemCode1.Text
            d1.Item("itemname", i).Value = txtItemName1.Text
            d1.Item("skuCode", i).Value = txtSkuCode.Text
            d1.Item("U_qty", i).Value = CInt(txtQty1.Text)
            d1.Item("uPrice", i).Value = FormatNumber(itemCost, 2)
            d1.Item("tPrice", i).Value = FormatNumber(CInt(txtQty1.Text) * itemCost, 2)
            computeTotal()
            ' Clearing the item boxes and refocusing the item name readies the next line.
            ClearFields()
            txtItemName1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Gross is Tool.getTotal over the tPrice column of d1, and net is gross minus the discount.
    ''' Commas are stripped from the discount first because Val stops at the first comma: Val of
    ''' 1,000.00 gives 1, while 1000.00 gives 1000. So a gross of 2,500.00 less that discount shows
    ''' 1,500.00.
    ''' </summary>
    Private Sub computeTotal()
        txtGross.Text = FormatNumber(New Tool().getTotal(d1, tPrice.Index), 2)
        txtNet.Text = FormatNumber(CDbl(txtGross.Text) - Val(Replace(txtDiscount.Text, ",", "")), 2)
    End Sub
End Class
End Namespace
