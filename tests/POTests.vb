''' <summary>
''' Runs the purchase-order form FRMpo end to end: choosing a vendor and lines through F5 lookup
''' dialogs, posting, loading a posted PO back, duplicating, cancelling, and totals under discounts
''' and line deletion. Each test starts from Supplier, which creates a new brand with two items and
''' a vendor, so the OPOR and POR1 rows it checks belong to that test alone. Lookup dialogs are
''' answered by UI.OnShow callbacks registered just before the key event that opens them. The
''' helpers must be called in order: vendor first, then lines, then discount and post.
''' </summary>
Public Class POTests
    ''' <summary>A vendor selling a new brand with two items: Bolt at 12.25 and Nut at 100.10.</summary>
    Private Function Supplier() As String
        Dim brand = "PO" & U()
        ' Prices are kept as text; the totals checked below follow from them, for example 3 x
        ' 12.25 = 36.75 and 2 x 100.10 = 200.20.
        NewItem(brand, "PO", "Bolt " & brand, "SB" & brand, "12.25")
        NewItem(brand, "PO", "Nut " & brand, "SN" & brand, "100.10")
        NewVendor("Supplier " & brand, brand)
        Return brand
    End Function

    Private Sub ChooseVendor(ByVal f As FRMpo, ByVal brand As String)
        ' Focus is put on the vendor box first, then F5 is sent to it, as a user would.
        f.txtVenName.Focus()
        UI.OnShow("frmViewVendor", Sub(v) Pick(v, "sName", "Supplier " & brand))
        UI.Invoke(f, "txtVenName_KeyDown", f.txtVenName, New KeyEventArgs(Keys.F5))
        ' Brand and stock class are chosen only after the vendor is loaded; the brand list holds
        ' just this vendor's brand.
        f.cboBrand.SelectedItem = brand
        f.cboStockClass.SelectedItem = "COMMERCIAL"
    End Sub

    Private Sub AddLine(ByVal f As FRMpo, ByVal item As String, ByVal qty As String)
        UI.OnShow("frmViewItem", Sub(v) Pick(v, "itemname", item))
        UI.Invoke(f, "txtItemName1_KeyDown", f.txtItemName1, New KeyEventArgs(Keys.F5))
        f.txtQty1.Text = qty
        ' Enter in the quantity box commits the picked item as a row of d1.
        UI.Invoke(f, "txtQty1_KeyDown", f.txtQty1, New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>Posts Bolt x3 and Nut x2 with discount 5 through FRMpo and returns the PO number.</summary>
    Private Function PostPO(ByVal f As FRMpo, ByVal brand As String) As String
        ChooseVendor(f, brand)
        AddLine(f, "Bolt " & brand, "3")
        AddLine(f, "Nut " & brand, "2")
        ' With gross 236.95 and discount 5, the net is 231.95. The LostFocus handler is what
        ' recalculates it.
        f.txtDiscount.Text = "5"
        UI.Invoke(f, "txtDiscount_LostFocus", f.txtDiscount, EventArgs.Empty)
        f.btnPost.PerformClick()
        ' Posting writes the new PO number into txtdocEntry, which is returned.
        Return f.txtdocEntry.Text
    End Function

    Private Sub LoadPO(ByVal f As FRMpo, ByVal po As String)
        ' The F5 lookup for posted POs is used from the view tab, so that tab is selected first.
        f.TabControl1.SelectedTab = f.viewPOTab
        UI.OnShow("frmViewPostedPO", Sub(v) Pick(v, "po", po))
        UI.Invoke(f, "txtPoNumber_KeyDown", f.txtPoNumber, New KeyEventArgs(Keys.F5))
    End Sub

    <Fact>
    Public Sub PoWithTwoLinesPostsAndShowsItsNumber()
        Dim brand = Supplier()
        Dim signer = NewUser("Signer " & brand, "Purchasing")
        UI.Run(Sub()
                   Dim f = My.Forms.FRMpo
                   f.Show()
                   ChooseVendor(f, brand)
                   Assert.Equal("Supplier " & brand & " street", f.txtVenAdd.Text)
                   Assert.Equal({brand}, f.cboBrand.Items.Cast(Of String))
                   Assert.Equal({"COMMERCIAL", "CLASS B", "CLASS C", "QUARANTINE"}, f.cboStockClass.Items.Cast(Of String))
                   AddLine(f, "Bolt " & brand, "3")
                   AddLine(f, "Nut " & brand, "2")
                   ' The first line total is 3 x 12.25 = 36.75. With no discount the net equals
                   ' the gross 36.75 + 200.20 = 236.95.
                   Assert.Equal("36.75", f.d1("tPrice", 0).Value)
                   Assert.Equal("236.95", f.txtNet.Text)
                   f.cboPrepBy.SelectedItem = signer
                   ' Choosing the signer fills in the position in upper case: "Purchasing" becomes
                   ' "PURCHASING".
                   Assert.Equal("PURCHASING", f.txtPrepBy.Text)
                   f.btnPost.PerformClick()

                   Dim po = f.txtdocEntry.Text
                   Assert.Contains("PO successfully posted. PO number: " & po, UI.Messages)
                   Dim hdr = Rows("SELECT cardName, gross, net, prepBy, prepByPosition, status FROM OPOR WHERE po = @p0", po).Rows(0)
                   Assert.Equal({"Supplier " & brand, "236.95", "236.95", signer, "PURCHASING", "OPEN"},
                                hdr.ItemArray.Select(Function(v) Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)))
                   Dim lines = Rows("SELECT itemName, u_Qty, openQty, U_price, lineTotal FROM POR1 WHERE docentry = @p0 ORDER BY lineNum", po)
                   ' Rows(1) is the Nut line because of ORDER BY lineNum: quantity 2 and open
                   ' quantity 2 at 100.10 give 200.20.
                   Assert.Equal({"Nut " & brand, "2", "2", "100.10", "200.20"},
                                lines.Rows(1).ItemArray.Select(Function(v) Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)))
                   ' After posting, the lines grid is empty and the discount is back to "0", ready
                   ' for the next PO.
                   Assert.Equal(0, f.d1.Rows.Count)
                   Assert.Equal("0", f.txtDiscount.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub PostedPoLoadsBackThroughF5()
        Dim brand = Supplier()
        UI.Run(Sub()
                   Dim f = My.Forms.FRMpo
                   f.Show()
                   Dim po = PostPO(f, brand)
                   LoadPO(f, po)
                   Assert.Equal(po, f.txtPoNumber.Text)
                   Assert.Equal("OPEN", f.txtStatus.Text)
                   Assert.Equal("Supplier " & brand, f.txtVenName1.Text)
                   ' Gross 236.95 less discount 5.00 gives net 231.95, shown with two decimals.
                   Assert.Equal({"236.95", "5.00", "231.95"}, {f.txtGross1.Text, f.txtDiscount1.Text, f.txtNet1.Text})
                   Assert.Equal(2, f.d2.Rows.Count)
                   Assert.Equal({"Bolt " & brand, "SB" & brand, "3", "12.25", "36.75"},
                                {"itemname2", "skucode2", "qty2", "srp2", "linetotal2"}.Select(Function(c) CStr(f.d2(c, 0).Value)))
                   f.btnClear1.PerformClick()
                   Assert.Equal(0, f.d2.Rows.Count)
                   Assert.Equal("", f.txtPoNumber.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub PostedPoIsDuplicatedThenCancelled()
        Dim brand = Supplier()
        UI.Run(Sub()
                   Dim f = My.Forms.FRMpo
                   f.Show()
                   Dim po = PostPO(f, brand)
                   LoadPO(f, po)
                   Dim report = ""
                   UI.OnShow("frmReport", Sub(r)
                                              report = CType(r, frmReport).CrystalReportViewer1.Description
                                              r.Close()
                                          End Sub)
                   f.btnDuplicate.PerformClick()
                   Assert.Contains("P.O. successfully duplicated.", UI.Messages)
                   ' The copy is the one other PO for this supplier.
                   Dim copy = CStr(Rows("SELECT po FROM OPOR WHERE cardName = @p0 AND po <> @p1", "Supplier " & brand, po).Rows(0)(0))
                   Dim sql = "SELECT itemCode, u_Qty, openQty, U_price, lineTotal FROM POR1 WHERE docentry = @p0 ORDER BY lineNum"
                   ' The copy's lines must equal the original's field for field, in line order.
                   Assert.Equal(Rows(sql, po).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)),
                                Rows(sql, copy).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
                   ' The report printed after duplicating is rptPO for the copy's docEntry, not
                   ' the original's.
                   Assert.Equal({"Report: " & Application.StartupPath & "\Report\rptPO.rpt", "@function = printPO", "@docEntry = " & copy}, report.Split({Environment.NewLine}, StringSplitOptions.None))

                   ' Cancel acts on the PO loaded into the view tab, which is the original, and
                   ' clears the PO number.
                   f.btnCancel.PerformClick()
                   Assert.Contains("P.O. successfully canceled.", UI.Messages)
                   Assert.Equal("", f.txtPoNumber.Text)
                   UI.Messages.Clear()
                   ' With no PO loaded, Cancel only asks for one; the message list was cleared
                   ' just before so this can be checked exactly.
                   f.btnCancel.PerformClick()
                   Assert.Equal({"Please select PO."}, UI.Messages)
                   Assert.Equal("CANCELLED", Rows("SELECT status FROM OPOR WHERE po = @p0", po).Rows(0)(0))
                   Assert.Equal("OPEN", Rows("SELECT status FROM OPOR WHERE po = @p0", copy).Rows(0)(0))
                   f.Button2.PerformClick()
                   Assert.Contains("Printing is not yet available due to machine compatibility.", UI.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub TotalsFollowLinesAndDiscount()
        Dim brand = Supplier()
        UI.Run(Sub()
                   Dim f = My.Forms.FRMpo
                   f.Show()
                   ChooseVendor(f, brand)
                   AddLine(f, "Bolt " & brand, "3")
                   AddLine(f, "Nut " & brand, "2")
                   ' 300 is more than the gross 236.95, so it is refused and the net stays 236.95.
                   f.txtDiscount.Text = "300"
                   UI.Invoke(f, "txtDiscount_LostFocus", f.txtDiscount, EventArgs.Empty)
                   Assert.Contains("You cannot input discount higher than the gross amount.", UI.Messages)
                   Assert.Equal("236.95", f.txtNet.Text)
                   f.txtDiscount.Text = "6"
                   UI.Invoke(f, "txtDiscount_LostFocus", f.txtDiscount, EventArgs.Empty)
                   ' Discount 6 gives 236.95 - 6 = 230.95.
                   Assert.Equal("230.95", f.txtNet.Text)

                   UI.OnShow("frmViewItem", Sub(v) Pick(v, "itemname", "Bolt " & brand))
                   UI.Invoke(f, "txtItemName1_KeyDown", f.txtItemName1, New KeyEventArgs(Keys.F5))
                   f.txtQty1.Text = "4"
                   ' Bolt is picked again with quantity 4 through the AddNewItem click. The entry
                   ' boxes clear, but the grid keeps two rows and the totals do not change.
                   UI.Invoke(f.AddNewItem, "OnClick", EventArgs.Empty)
                   Assert.Equal({"", "", "", ""}, {f.txtItemCode1.Text, f.txtItemName1.Text, f.txtSkuCode.Text, f.txtQty1.Text})
                   Assert.Equal({"2", "236.95", "230.95", "Supplier " & brand}, {CStr(f.d1.Rows.Count), f.txtGross.Text, f.txtNet.Text, f.txtVenName.Text})

                   f.d1.CurrentCell = f.d1("Ln1", 0)
                   UI.Invoke(f, "d1_KeyDown", f.d1, New KeyEventArgs(Keys.Delete))
                   Assert.Equal(1, f.d1("Ln1", 0).Value)
                   Assert.Equal({"200.20", "194.20"}, {f.txtGross.Text, f.txtNet.Text})

                   f.btnClear.PerformClick()
                   ' Clear empties the totals and vendor and resets the discount to "0".
                   Assert.Equal({"", "0", ""}, {f.txtGross.Text, f.txtDiscount.Text, f.txtVenName.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub FailedLineRollsBackThePost()
        Dim brand = Supplier()
        UI.Run(Sub()
                   Dim f = My.Forms.FRMpo
                   f.Show()
                   ChooseVendor(f, brand)
                   AddLine(f, "Bolt " & brand, "3")
                   AddLine(f, "Nut " & brand, "2")
                   ' The Nut line's quantity becomes the text "two", so saving that line fails
                   ' during the post.
                   f.d1("U_qty", 1).Value = "two"
                   f.btnPost.PerformClick()
                   Assert.Equal("", f.txtdocEntry.Text)
                   Assert.Equal(2, f.d1.Rows.Count)
                   ' No PO number, both lines kept, and no OPOR header for this supplier: the
                   ' header written before the failing line was rolled back with it.
                   Assert.Equal(0, Rows("SELECT po FROM OPOR WHERE cardName = @p0", "Supplier " & brand).Rows.Count)
               End Sub)
    End Sub
End Class
