Imports System.Globalization

''' <summary>
''' Sales orders, approval, picking, sales invoices and applications of payment, through the
''' program's own forms and stored procedures.
''' </summary>
Public Class SalesTests


    ''' <summary>
    ''' Takes the first 8 hex digits of a fresh GUID. Tests append the result to every customer name
    ''' and item code so that searches, filters and row lookups match only the rows this test
    ''' created.
    ''' </summary>
    Private Shared Function Unique() As String
        Return Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    ''' <summary>A customer with one address; returns (customer Docentry, address CustomerCode).</summary>
    Private Shared Function MakeCustomer(ByVal name As String) As Tuple(Of Integer, Integer)
        ' The new Docentry is computed in the insert as max+1, with 1 on an empty table. It is
        ' then read back by name, so the name must be unique; Unique() in each caller keeps it
        ' that way.
        Rows("insert into CustMasterHdr(Docentry,CustomerName,isActive) values((select isnull(max(Docentry),0)+1 from CustMasterHdr),@p0,1)", name)
        Dim hdr = CInt(Rows("select Docentry from CustMasterHdr where CustomerName = @p0", name).Rows(0)(0))
        Rows("insert into CustMasterDtl(CustomerCode,BaseEntry,Branch,Address,EmailAddress,Mobile,isActive) " &
          "values((select isnull(max(CustomerCode),0)+1 from CustMasterDtl),@p0,@p1,@p2,@p3,'0917 555',1)", hdr, name & " Main", "1 Rizal St", name & "@mail.test")
        ' Item1 is the header Docentry, which invoices and AOP use. Item2 is the address
        ' CustomerCode, which sales orders use. Only one address exists, so the lookup by
        ' BaseEntry finds exactly this row.
        Return Tuple.Create(hdr, CInt(Rows("select CustomerCode from CustMasterDtl where BaseEntry = @p0", hdr).Rows(0)(0)))
    End Function

    ''' <summary>
    ''' SKU is always "SKU" plus the code. The classification defaults to COMMERCIAL; OrderFormRules
    ''' passes "CLASS C" to check that the item search filters by classification.
    ''' </summary>
    Private Shared Function MakeItem(ByVal code As String, ByVal srp As Decimal, Optional ByVal cls As String = "COMMERCIAL") As String
        Rows("insert into ItemMaster(itemcode,itemname,SKUCODE,SRP,stockClassification) values(@p0,@p1,@p2,@p3,@p4)", code, "Item " & code, "SKU" & code, srp, cls)
        Return code
    End Function

    ''' <summary>An order posted through spSalesOrder as frmSalesOrder posts it, then set to status.</summary>
    Private Shared Function MakeOrder(ByVal custCode As Integer, ByVal status As String, ParamArray lines() As Tuple(Of String, Decimal, Decimal)) As Integer
        ' Runs the same three-step sequence for the order: upsert the header, insert each line,
        ' then set the status. The header is always created as CREATED, and the requested status
        ' is applied only in the last step.
        Using s As New sqlHelper
            ' "@SoNo" of "0" makes the upsert create a header, and the scalar it returns is the
            ' Docentry the lines attach to. Doctotal is the sum of price times quantity: lines
            ' (10,5) and (4,3) give 50 + 12 = 62. Month 1 matches the January the approval form is
            ' expected to show.
            Dim entry = s.ExecScalar("spSalesOrder", New SqlParameter("@param", "upsert-hdr"), New SqlParameter("@SoNo", "0"),
                                     New SqlParameter("@CustomerCode", custCode.ToString()), New SqlParameter("@Doctotal", CDbl(lines.Sum(Function(l) l.Item2 * l.Item3))),
                                     New SqlParameter("@Status", "CREATED"), New SqlParameter("@EncoderID", "E1"), New SqlParameter("@Monthofsale", 1), New SqlParameter("@Yrofsale", "2026"))
            ' The SO number comes only from the insert-dtl scalar, so at least one line is
            ' required. With none, sono stays empty and CInt fails.
            Dim sono As String = ""
            For Each l In lines
                ' Each line insert returns the order's SO number, and the value from the last line
                ' is kept. SKU and LineTotal follow the same rules MakeItem and the header total
                ' use.
                sono = s.ExecScalar("spSalesOrder", New SqlParameter("@param", "insert-dtl"), New SqlParameter("@Docentry", entry), New SqlParameter("@Itemcode", l.Item1),
                                    New SqlParameter("@SKUCode", "SKU" & l.Item1), New SqlParameter("@SRP", CDbl(l.Item2)), New SqlParameter("@Qty", CDbl(l.Item3)),
                                    New SqlParameter("@LineTotal", CDbl(l.Item2 * l.Item3)), New SqlParameter("@LnStatus", "O"))
            Next
            ' The status update is keyed by SO number, not Docentry. This is why the number from
            ' the line inserts is needed before the status can change.
            s.ExecNonQry("spSalesOrder", New SqlParameter("@param", "update-status"), New SqlParameter("@SONo", sono), New SqlParameter("@Status", status))
            Return CInt(sono)
        End Using
    End Function

    ''' <summary>
    ''' Item2 is the unit price (SRP) and Item3 is the quantity, matching how MakeOrder reads the
    ''' tuple.
    ''' </summary>
    Private Shared Function Line(ByVal item As String, ByVal srp As Decimal, ByVal qty As Decimal) As Tuple(Of String, Decimal, Decimal)
        Return Tuple.Create(item, srp, qty)
    End Function

    Private Shared Function Hdr(ByVal sono As Integer) As DataRow
        ' Takes the first row, so it fails with an index error if no order has this SO number.
        Return Rows("select * from SalesOrderHdr where SONo = @p0", sono).Rows(0)
    End Function

    Private Shared Function Dtl(ByVal sono As Integer) As DataTable
        ' Lines are sorted by Itemcode. Tests build codes with letter prefixes (A before B, Y
        ' before Z) so that expected arrays follow that order.
        Return Rows("select d.* from SalesOrderDtl d inner join SalesOrderHdr h on h.Docentry = d.Docentry where h.SONo = @p0 order by d.Itemcode", sono)
    End Function

    ''' <summary>
    ''' Setting a cell's Value from code does not raise CellEndEdit. The form's own d_CellEndEdit
    ''' handler is therefore invoked by name with that cell's column index and row, so totals and
    ''' database updates run as they would after a user edit.
    ''' </summary>
    Private Shared Sub EndEdit(ByVal f As Form, ByVal g As DataGridView, ByVal col As String, ByVal row As Integer, ByVal value As Object)
        g(col, row).Value = value
        UI.Invoke(f, "d_CellEndEdit", g, New DataGridViewCellEventArgs(g.Columns(col).Index, row))
    End Sub

    ''' <summary>
    ''' Compares as strings, so an Integer SO number matches a text cell. An empty cell reads as "".
    ''' Returns -1 when no row matches, and using that result as a row index then fails.
    ''' </summary>
    Private Shared Function RowOf(ByVal g As DataGridView, ByVal col As String, ByVal value As Object) As Integer
        For Each r As DataGridViewRow In g.Rows
            If CStr(r.Cells(col).Value) = CStr(value) Then Return r.Index
        Next
        Return -1
    End Function

    ' ---- Sales orders ----

    <Fact>
    Public Sub SalesOrderPostsCustomerAndTwoLines()
        ' Two items are ordered at 12.5 and 3. The encoder ID and name set here are what the
        ' header's PreparedBy is later checked against.
        Dim u = Unique()
        Dim cust = MakeCustomer("SO Cust " & u)
        MakeItem("A" & u, 12.5D)
        MakeItem("B" & u, 3D)
        UserAccountModule.UserID = "E1"
        ModUser.EmployeeName = "Encoder One"
        UI.Run(Sub()
                   Dim f = My.Forms.frmSalesOrder
                   f.Show()
                   f.btnNew.PerformClick()
                   ' Registered before btnFindCustomer is clicked. The callback searches the
                   ' customer dialog for this test's suffix and picks the single customer
                   ' MakeCustomer created.
                   UI.OnShow("frmSearchCustomer", Sub(p)
                                                       Dim c = DirectCast(p, frmSearchCustomer)
                                                       c.txtSearch.Text = u
                                                       c.btnLoad.PerformClick()
                                                       c.btnSelect.PerformClick()
                                                   End Sub)
                   f.btnFindCustomer.PerformClick()
                   Assert.Equal(cust.Item2.ToString(), f.txtCustomerID.Text)
                   Assert.Equal("SO Cust " & u & "@mail.test", f.txtEmail.Text)
                   Assert.Equal("0917 555", f.txtContactNumber.Text)
                   ' Each pass opens the item search through btnaddItem and selects the first
                   ' found row with quantity 2. Setting CurrentCell is what tells btnSelect which
                   ' row to take.
                   For Each code In {"A" & u, "B" & u}
                       f.btnaddItem.PerformClick()
                       Dim s = My.Forms.frmSearchItem
                       s.txtSearch.Text = code
                       s.btnLoad.PerformClick()
                       s.d.CurrentCell = s.d(0, 0)
                       s.txtQty.Text = "2"
                       s.btnSelect.PerformClick()
                   Next
                   Assert.Equal(2, f.d.RowCount)
                   ' Editing row 0 (item A) to quantity 4 gives 12.5 × 4 + 3 × 2 = 50 + 6, which
                   ' is the 56.00 checked next.
                   EndEdit(f, f.d, "Qty", 0, "4")
                   Assert.Equal("56.00", f.txtTotalPrice.Text)
                   f.btnPost.PerformClick()
                   Assert.Contains("Successfully Posted", UI.Messages)
                   ' After a successful post the button caption turns to Update. The second post
                   ' then updates the same order rather than creating another, and the line count
                   ' stays at 2.
                   Assert.Equal("&Update (F8)", f.btnPost.Text)
                   Dim sono = CInt(f.txtSOR.Text)
                   Assert.Equal("CREATED", Hdr(sono)("Status"))
                   Assert.Equal(56D, CDec(Hdr(sono)("Doctotal")))
                   Assert.Equal("Encoder One", Hdr(sono)("PreparedBy"))
                   Assert.Equal(New Decimal() {4D, 2D}, Dtl(sono).Rows.Cast(Of DataRow).Select(Function(r) CDec(r("Qty"))).ToArray())
                   f.txtRemarks.Text = "rush"
                   f.btnPost.PerformClick()
                   Assert.Equal("rush", Hdr(sono)("Remarks"))
                   Assert.Equal(2, Dtl(sono).Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub FindSORLoadsAnOrderAndCancelRequestCancelsIt()
        Dim u = Unique()
        ' A one-line CREATED order, so the list shows exactly one row for this customer and the
        ' loaded form reports a total count of 1.
        Dim sono = MakeOrder(MakeCustomer("Cancel " & u).Item2, "CREATED", Line(MakeItem("C" & u, 5D), 5D, 1D))
        UI.Run(Sub()
                   Dim f = My.Forms.frmSalesOrder
                   f.Show()
                   UI.OnShow("frmCancelOrder", Sub(p)
                                                    Dim c = DirectCast(p, frmCancelOrder)
                                                    Assert.Equal(sono.ToString(), c.txtSONo.Text)
                                                    ' The cancel click is posted through BeginInvoke
                                                    ' instead of being run inside the handler. This lets
                                                    ' the dialog finish showing before its button is
                                                    ' pressed.
                                                    c.BeginInvoke(New Action(AddressOf c.btnCancelOrder.PerformClick))
                                                End Sub)
                   ' With no order loaded, Cancel only reports a message and does not open the
                   ' cancel dialog, so the handler above is still waiting.
                   f.btnCancel.PerformClick()
                   Assert.Contains("No transaction selected.", UI.Messages)
                   ' F5 on the order form opens the order list, where the order is found by
                   ' customer name and double-clicked on column 1 of row 0 to load it back.
                   UI.Invoke(f, "frmSalesOrder_KeyUp", f, New KeyEventArgs(Keys.F5))
                   Dim l = My.Forms.frmSalesViewTransaction
                   l.txtCustomer.Text = "Cancel " & u
                   l.btnFind.PerformClick()
                   l.d.CurrentCell = l.d(1, 0)
                   UI.Invoke(l, "d_CellDoubleClick", l.d, New DataGridViewCellEventArgs(1, 0))
                   Assert.Equal({sono.ToString(), "CREATED", "1"}, {f.txtSOR.Text, f.txtStatus.Text, f.txtTotalCount.Text})
                   f.btnCancel.PerformClick()
                   Assert.Equal("CANCELLED", f.txtStatus.Text)
                   Assert.Equal("CANCELLED", Hdr(sono)("Status"))
                   ' Disposing the dialog makes the next My.Forms.frmCancelOrder access create a
                   ' fresh instance instead of reusing this one.
                   My.Forms.frmCancelOrder.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub SalesOrderListFindsOrdersAndExportsThem()
        Dim u = Unique()
        Dim cust = MakeCustomer("List " & u).Item2
        Dim item = MakeItem("L" & u, 10D)
        Dim a = MakeOrder(cust, "CREATED", Line(item, 10D, 1D))
        Dim b = MakeOrder(cust, "CONFIRMED", Line(item, 10D, 2D))
        ' The path the export is expected to write: MyDocuments, then "Export_" with today's
        ' month, day and year, then .xlsx. It is read back as tab-separated text lines.
        Dim file = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Export_" & Format(Date.Now, "MM_dd_yyyy") & ".xlsx")
        UI.Run(Sub()
                   Dim f = My.Forms.frmSalesViewTransaction
                   f.Show()
                   f.txtCustomer.Text = "List " & u
                   f.btnFind.PerformClick()
                   ' Both orders for this customer are listed, a before b, until the status box
                   ' narrows the list to the CONFIRMED order b.
                   Assert.Equal({a.ToString(), b.ToString()}, f.d.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("SONo").Value)).ToArray())
                   f.cboStatus.Text = "CONFIRMED"
                   f.btnFind.PerformClick()
                   Assert.Equal(1, f.d.RowCount)
                   ' The answer queued here answers the prompt the export raises. The file's
                   ' header must start with SONO and CustomerName, and exactly one data line must
                   ' belong to order b.
                   UI.Answers.Enqueue(DialogResult.No)
                   f.btnGenerate.PerformClick()
                   Dim text = IO.File.ReadAllLines(file)
                   Assert.StartsWith("SONO" & vbTab & "CustomerName", text(0))
                   Assert.Single(text.Skip(1).Where(Function(l) l.StartsWith(b & vbTab & "List " & u)))
               End Sub)
    End Sub

    <Fact>
    Public Sub ApprovalConfirmsChangedQuantityAndTagsForPicking()
        Dim u = Unique()
        ' Lines P: 10 × 5 and Q: 4 × 3. Approving P with 2 gives 10 × 2 + 4 × 3 = 20 + 12 = 32,
        ' which is the total checked both on screen and in the header.
        Dim sono = MakeOrder(MakeCustomer("Appr " & u).Item2, "CREATED", Line(MakeItem("P" & u, 10D), 10D, 5D), Line(MakeItem("Q" & u, 4D), 4D, 3D))
        UserAccountModule.UserID = "E7"
        UI.Run(Sub()
                   Dim f = My.Forms.frmSalesViewTransaction
                   f.Show()
                   f.txtCustomer.Text = "Appr " & u
                   f.btnFind.PerformClick()
                   ' The approval dialog opens from a double-click on the list. Its month box must
                   ' show January, taken from the order's month of sale 1.
                   UI.OnShow("frmSalesApproval", Sub(p)
                                                      Dim a = DirectCast(p, frmSalesApproval)
                                                      Assert.Equal("CREATED", a.txtStatus.Text)
                                                      Assert.Equal(CultureInfo.CurrentCulture.DateTimeFormat.MonthNames(0), a.cboMonth.Text)
                                                      EndEdit(a, a.d, "AppQty", 0, "2")
                                                      Assert.Equal("32.00", a.txtTotalPrice.Text)
                                                      ' Posting is deferred with BeginInvoke so it runs
                                                      ' once the dialog is up. It then checks the FOR
                                                      ' PICKING status and closes the dialog, which
                                                      ' returns control to the double-click.
                                                      a.BeginInvoke(Sub()
                                                                        a.btnPost.PerformClick()
                                                                        Assert.Equal("FOR PICKING", a.txtStatus.Text)
                                                                        a.Close()
                                                                    End Sub)
                                                  End Sub)
                   UI.Invoke(f, "d_CellDoubleClick", f.d, New DataGridViewCellEventArgs(1, 0))
                   Assert.Contains("Successfully Approved.", UI.Messages)
                   My.Forms.frmSalesApproval.Dispose()
               End Sub)
        ' The stored lines keep their own approved quantities: P has 2 with total 20, and Q, not
        ' edited, has 3 with total 12. The user ID set before approval must be unchanged.
        Assert.Equal("FOR PICKING", Hdr(sono)("Status"))
        Assert.Equal("E7", UserAccountModule.UserID)
        Assert.Equal(32D, CDec(Hdr(sono)("Doctotal")))
        Dim lines = Dtl(sono)
        Assert.Equal({2D, 3D}, lines.Rows.Cast(Of DataRow).Select(Function(r) CDec(r("AppQty"))).ToArray())
        Assert.Equal({20D, 12D}, lines.Rows.Cast(Of DataRow).Select(Function(r) CDec(r("LineTotal"))).ToArray())
    End Sub

    <Fact>
    Public Sub LineDeleteAndApprovalActOnOneLineAndAddedLinesAreSaved()
        Dim u = Unique()
        Dim x = MakeItem("X" & u, 2D), y = MakeItem("Y" & u, 3D), z = MakeItem("Z" & u, 7D)
        Dim sono = MakeOrder(MakeCustomer("Lines " & u).Item2, "CREATED", Line(x, 2D, 1D), Line(y, 3D, 1D))
        UI.Run(Sub()
                   ' The approval form is filled by hand rather than loaded: order number, CREATED
                   ' status, and one grid row per order line, with values in column order.
                   Dim a = My.Forms.frmSalesApproval
                   a.txtSOR.Text = sono.ToString()
                   a.txtStatus.Text = "CREATED"
                   a.d.Rows.Add(1, x, "Item", "SKU", 2D, 1D, 1D, 2D)
                   a.d.Rows.Add(2, y, "Item", "SKU", 3D, 1D, 1D, 3D)
                   a.Show()
                   ' Clicking the Action cell of row 0 removes item X from the stored order
                   ' immediately. Only Y remains, and Doctotal drops to its 3 × 1.
                   UI.Invoke(a, "d_CellContentClick", a.d, New DataGridViewCellEventArgs(a.d.Columns("Action").Index, 0))
                   Assert.Equal({y}, Dtl(sono).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Itemcode"))).ToArray())
                   Assert.Equal(3D, CDec(Hdr(sono)("Doctotal")))
                   ' No OnShow handler is registered for the item search, so its appearance is
                   ' recorded as an unhandled dialog. AddtoCart is then called directly to add Z
                   ' at 7 with quantity 2.
                   a.btnaddItem.PerformClick()
                   Assert.Contains("unhandled dialog frmSearchItem", UI.Messages)
                   a.AddtoCart(z, "Item", "SKUZ", "", "", 7D, "", 1, 2D)
                   ' 3 × 1 for Y plus 7 × 2 for Z gives 17.00.
                   Assert.Equal("17.00", a.txtTotalPrice.Text)
                   ' Clearing Y's approved quantity counts it as 0, and 2.5 for Z gives 7 × 2.5 =
                   ' 17.5, the Doctotal expected after posting. The lines sort as Y then Z, hence
                   ' {0, 2.5}.
                   EndEdit(a, a.d, "AppQty", 0, DBNull.Value)
                   EndEdit(a, a.d, "AppQty", 1, "2.5")
                   ' Three answers are queued in order for the prompts btnPost raises during this
                   ' post. The post ends with the order CONFIRMED, not FOR PICKING.
                   UI.Answers.Enqueue(DialogResult.Yes)
                   UI.Answers.Enqueue(DialogResult.OK)
                   UI.Answers.Enqueue(DialogResult.No)
                   a.btnPost.PerformClick()
               End Sub)
        Assert.Equal("CONFIRMED", Hdr(sono)("Status"))
        Assert.Equal(17.5D, CDec(Hdr(sono)("Doctotal")))
        Assert.Equal({0D, 2.5D}, Dtl(sono).Rows.Cast(Of DataRow).Select(Function(r) CDec(r("AppQty"))).ToArray())
    End Sub

    <Fact>
    Public Sub ApprovalOfAnOrderInAnotherStatusListsMonthsFromJanuary()
        UI.Run(Sub()
                   Dim a = My.Forms.frmSalesApproval
                   ' With a status other than CREATED, the month list still starts at January, but
                   ' the selected month is the current one, found at index Month - 1.
                   a.txtStatus.Text = "FOR PICKING"
                   a.Show()
                   Assert.Equal(CultureInfo.CurrentCulture.DateTimeFormat.MonthNames(0), a.cboMonth.Items(0))
                   Assert.Equal(CultureInfo.CurrentCulture.DateTimeFormat.MonthNames(Now.Month - 1), a.cboMonth.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub OrderFormRules()
        Dim u = Unique()
        MakeItem("M" & u, 1D, "CLASS C")
        MakeItem("N" & u, 1D)
        UI.Run(Sub()
                   Dim f = My.Forms.frmSalesOrder
                   f.Show()
                   ' A fresh order form lists months from January, selects the current month, and
                   ' leaves the SO box empty until F1 starts a new order, shown as "(New)".
                   Assert.Equal(CultureInfo.CurrentCulture.DateTimeFormat.MonthNames(0), f.cboMonth.Items(0))
                   Assert.Equal(CultureInfo.CurrentCulture.DateTimeFormat.MonthNames(Now.Month - 1), f.cboMonth.Text)
                   Assert.Equal("", f.txtSOR.Text)
                   UI.Invoke(f, "frmSalesOrder_KeyUp", f, New KeyEventArgs(Keys.F1))
                   Assert.Equal("(New)", f.txtSOR.Text)
                   f.cboClassification.Text = "CLASS C"
                   ' Ctrl+A opens the item search. With classification "CLASS C" chosen, only item
                   ' M appears, even though N shares the same suffix.
                   UI.Invoke(f, "frmSalesOrder_KeyUp", f, New KeyEventArgs(Keys.Control Or Keys.A))
                   Dim s = My.Forms.frmSearchItem
                   s.txtSearch.Text = u
                   s.btnLoad.PerformClick()
                   Assert.Equal({"M" & u}, s.d.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("ItemCode").Value)).ToArray())
                   s.d.CurrentCell = s.d(0, 0)
                   ' A quantity of 0 is refused with a message. The following select with quantity
                   ' 1 adds the row.
                   s.txtQty.Text = "0"
                   s.btnSelect.PerformClick()
                   s.txtQty.Text = "1"
                   s.btnSelect.PerformClick()
                   Assert.Equal(1, f.d.RowCount)
                   ' Selecting M again gives "Item is already in the order." and leaves the grid
                   ' at one row.
                   f.btnaddItem.PerformClick()
                   My.Forms.frmSearchItem.txtSearch.Text = u
                   My.Forms.frmSearchItem.btnLoad.PerformClick()
                   My.Forms.frmSearchItem.d.CurrentCell = My.Forms.frmSearchItem.d(0, 0)
                   My.Forms.frmSearchItem.btnSelect.PerformClick()
                   Assert.Equal(1, f.d.RowCount)
                   Assert.Contains("Please enter a valid quantity.", UI.Messages)
                   Assert.Contains("Item is already in the order.", UI.Messages)
                   ' Quantity 2.5 at price 1 gives 2.50. Clearing the quantity afterwards makes
                   ' the total zero, so posting is refused even with a customer ID filled in.
                   EndEdit(f, f.d, "Qty", 0, "2.5")
                   Assert.Equal("2.50", f.txtTotalPrice.Text)
                   EndEdit(f, f.d, "Qty", 0, DBNull.Value)
                   f.txtCustomerID.Text = "1"
                   f.btnPost.PerformClick()
                   Assert.Contains("Unable to post due to zero value in total", UI.Messages)
                   ' F7 resets the form: it clears the customer and the lines and hides the post
                   ' button.
                   UI.Invoke(f, "frmSalesOrder_KeyUp", f, New KeyEventArgs(Keys.F7))
                   Assert.Equal("", f.txtCustomerID.Text)
                   Assert.Equal(0, f.d.RowCount)
                   Assert.False(f.btnPost.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub DuplicatePostsANewOrder()
        Dim u = Unique()
        Dim cust = MakeCustomer("Dup " & u).Item2
        Dim item = MakeItem("D" & u, 6D)
        UI.Run(Sub()
                   Dim f = My.Forms.frmSalesOrder
                   f.Show()
                   f.btnNew.PerformClick()
                   f.txtCustomerID.Text = cust.ToString()
                   ' The line is put straight into the grid, so getTotal must be called to compute
                   ' the 6 × 2 = 12 total before posting.
                   f.d.Rows.Add(1, item, "Item", "SKU", 6D, 2D, 12D)
                   f.getTotal()
                   f.btnPost.PerformClick()
                   Dim first = CInt(f.txtSOR.Text)
                   ' Duplicate keeps the lines but turns the button back to Post. The next post
                   ' therefore creates a new SO number, with the same 12 total, and leaves the
                   ' first order's single line unchanged.
                   f.btnDuplicate.PerformClick()
                   Assert.Equal("&Post (F8)", f.btnPost.Text)
                   f.btnPost.PerformClick()
                   Dim second = CInt(f.txtSOR.Text)
                   Assert.NotEqual(first, second)
                   Assert.Equal(12D, CDec(Hdr(second)("Doctotal")))
                   Assert.Equal(1, Dtl(first).Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub OrderSearchOpensAnOrderInTheOrderForm()
        Dim u = Unique()
        Dim cust = MakeCustomer("Search " & u).Item2
        Dim sono = MakeOrder(cust, "CREATED", Line(MakeItem("S" & u, 5D), 5D, 2D))
        UI.Run(Sub()
                   Dim f = My.Forms.frmSalesOrder
                   f.Show()
                   Dim s = My.Forms.frmSearchSalesOrder
                   s.Show()
                   ' Only the SO number is put in the search grid. Double-clicking it loads the
                   ' whole order into the open order form, including customer, address, item and
                   ' the total 5 × 2 = 10.00.
                   s.d.Rows.Add(sono.ToString())
                   UI.Invoke(s, "d_CellDoubleClick", s.d, New DataGridViewCellEventArgs(0, 0))
                   Assert.Equal({cust.ToString(), "1 Rizal St", "S" & u, "10.00"}, {f.txtCustomerID.Text, f.txtAddress.Text, CStr(f.d("ItemCode", 0).Value), f.txtTotalPrice.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub OrderListFiltersByCustomerEncoderDatesAndStatus()
        Dim u = Unique()
        Dim cust = MakeCustomer("Filter " & u).Item2
        Dim item = MakeItem("F" & u, 1D)
        Dim recent = MakeOrder(cust, "CREATED", Line(item, 1D, 1D))
        Dim old = MakeOrder(cust, "CREATED", Line(item, 1D, 1D))
        ' The second order is moved three months back and given encoder E9, so that the date
        ' window and the encoder filter each separate it from the recent order.
        Rows("update SalesOrderHdr set Docdate = @p0, EncoderID = 'E9' where SONo = @p1", Date.Today.AddMonths(-3), old)
        Using s As New sqlHelper
            ' Each call searches this customer's orders from sdate up to today, with an optional
            ' encoder and status. DBNull for the status means no status filter, and the encoder
            ' value is also passed as the salesperson.
            Dim find = Function(encoder As String, sdate As Date, status As Object) s.getdt("spSelectSO", New SqlParameter("@param", "select"),
                            New SqlParameter("@Customer", "Filter " & u), New SqlParameter("@Encoder", encoder), New SqlParameter("@sdate", sdate.ToShortDateString),
                            New SqlParameter("@edate", Date.Today.ToShortDateString), New SqlParameter("@Status", status), New SqlParameter("@Branch", ""),
                            New SqlParameter("@SalesPerson", encoder)).Rows.Cast(Of DataRow).Select(Function(r) CInt(r("SONO"))).ToArray()
            ' A one-month window sees only the recent order, while four months catch both. E9
            ' isolates the old one, and CONFIRMED matches neither because both are CREATED.
            Assert.Equal({recent}, find("", Date.Today.AddMonths(-1), DBNull.Value))
            Assert.Equal({recent, old}, find("", Date.Today.AddMonths(-4), DBNull.Value))
            Assert.Equal({old}, find("E9", Date.Today.AddMonths(-4), DBNull.Value))
            Assert.Empty(find("", Date.Today.AddMonths(-4), "CONFIRMED"))
        End Using
    End Sub

    ' ---- Picking, sales invoices, applications of payment ----

    <Fact>
    Public Sub PickOrderCompletesTheOrder()
        Dim u = Unique()
        Dim sono = MakeOrder(MakeCustomer("Pick " & u).Item2, "FOR PICKING", Line(MakeItem("K" & u, 8D), 8D, 3D))
        UI.Run(Sub()
                   Dim f = My.Forms.frmTransfer
                   f.Show()
                   ' btnFind on the transfer form opens the order list. The callback finds this
                   ' order's row by SO number and double-clicks it to load the order into the
                   ' transfer form.
                   UI.OnShow("frmSalesViewTransaction", Sub(p)
                                                             Dim l = DirectCast(p, frmSalesViewTransaction)
                                                             l.d.CurrentCell = l.d(1, RowOf(l.d, "SONo", sono))
                                                             UI.Invoke(l, "d_CellDoubleClick", l.d, New DataGridViewCellEventArgs(1, l.d.CurrentRow.Index))
                                                         End Sub)
                   f.btnFind.PerformClick()
                   Assert.Equal(sono.ToString(), f.txtSONo.Text)
                   Assert.Equal("Pick " & u, f.txtCustomer.Text)
                   Assert.Equal(1, f.d.RowCount)
                   ' Posting the pick turns the FOR PICKING order to COMPLETED, both on the form
                   ' and in the stored header.
                   f.btnPost.PerformClick()
                   Assert.Equal("COMPLETED", f.txtStatus.Text)
               End Sub)
        Assert.Equal("COMPLETED", Hdr(sono)("Status"))
    End Sub

    <Fact>
    Public Sub SalesInvoicePostsNetAmountsAfterMargin()
        Dim u = Unique()
        Dim cust = MakeCustomer("Inv " & u)
        ' Lines I: 100 × 10 = 1000 and J: 50 × 2 = 100 give the 1,100.00 shown once the order is
        ' loaded.
        Dim sono = MakeOrder(cust.Item2, "COMPLETED", Line(MakeItem("I" & u, 100D), 100D, 10D), Line(MakeItem("J" & u, 50D), 50D, 2D))
        UI.Run(Sub()
                   Dim f = My.Forms.frmSalesInvoice
                   f.Show()
                   f.btnfindSOR.PerformClick()
                   Dim l = My.Forms.frmSalesViewTransaction
                   ' The invoice form fills its customer code from the header Docentry (Item1),
                   ' not from the address code the order was made with.
                   UI.Invoke(l, "d_CellDoubleClick", l.d, New DataGridViewCellEventArgs(1, RowOf(l.d, "SONo", sono)))
                   Assert.Equal(cust.Item1.ToString(), f.txtCustomerCode.Text)
                   Assert.Equal("1,100.00", f.lblTotal.Text)
                   ' A 10% margin and then 5% more on line I: 1000 × 0.9 = 900, then 900 × 0.95 =
                   ' 855. Adding J's 100 gives 955.
                   EndEdit(f, f.d, "DealerMargin", 0, "10")
                   EndEdit(f, f.d, "AdditionalPercentage", 0, "5")
                   Assert.Equal("955.00", f.lblTotal.Text)
                   ' A non-numeric margin on line J stops the post, and no invoice header exists
                   ' yet. After setting it back to 0, the post goes through.
                   f.d("DealerMargin", 1).Value = "x"
                   f.btnPost.PerformClick()
                   Assert.Empty(Rows("select * from InvoiceHdr where CustomerCode = @p0", cust.Item1).Rows)
                   f.d("DealerMargin", 1).Value = "0"
                   f.btnPost.PerformClick()
               End Sub)
        Dim h = Rows("select * from InvoiceHdr where CustomerCode = @p0", cust.Item1).Rows(0)
        Assert.Equal(955D, CDec(h("DocTotal")))
        ' The invoice number is four digits, then the customer's Docentry, then four more digits.
        Assert.Matches("^\d{4}" & cust.Item1 & "\d{4}$", CStr(h("InvoiceNo")))
        Assert.Equal({855D, 100D}, Rows("select LnNetAmt from InvoiceDtl where Docentry = @p0 order by ItemCode", h("Docentry")).Rows.Cast(Of DataRow).Select(Function(r) CDec(r(0))).ToArray())
    End Sub

    ''' <summary>
    ''' Inserts a header with only customer and total. It returns the highest Docentry, which is
    ''' this row as long as nothing else inserts in between.
    ''' </summary>
    Private Shared Function MakeInvoice(ByVal custId As Integer, ByVal total As Decimal) As Integer
        Rows("insert into InvoiceHdr(CustomerCode,DocTotal) values(@p0,@p1)", custId, total)
        Return CInt(Rows("select max(Docentry) from InvoiceHdr").Rows(0)(0))
    End Function

    <Fact>
    Public Sub AOPAppliesAChequeToACustomersInvoices()
        Dim u = Unique()
        Dim cust = MakeCustomer("AOP " & u).Item1
        ' Invoices of 300 and 500.5 against a cheque of 700.25. The first is paid in full, and the
        ' second takes the remaining 400.25.
        Dim inv1 = MakeInvoice(cust, 300D), inv2 = MakeInvoice(cust, 500.5D)
        UserAccountModule.UserName = "Poster " & u
        UI.Run(Sub()
                   Dim f = My.Forms.frmAOP
                   f.Show()
                   UI.OnShow("frmViewCust", Sub(p)
                                                 Dim c = DirectCast(p, frmViewCust)
                                                 c.txtSearch.Text = "AOP " & u
                                                 c.btnLoad.PerformClick()
                                                 c.btnSelect.PerformClick()
                                             End Sub)
                   f.btnFindCustomer.PerformClick()
                   Assert.Equal(2, f.d.RowCount)
                   f.txtCheckNumber.Text = "CHK" & u
                   f.txtAmount.Text = "700.25"
                   ' The LostFocus handler is called directly, because setting Text does not move
                   ' focus. This is the step where the form takes up the amount.
                   UI.Invoke(f, "txtAmount_LostFocus", f.txtAmount, EventArgs.Empty)
                   ' Row 0 is toggled three times, ending ticked, and row 1 once. Each toggle is
                   ' followed by the content-click handler, which is where the amounts are shared
                   ' out.
                   For Each r In {0, 0, 0, 1}
                       f.d.CurrentCell = f.d("Chk", r)
                       f.d("Chk", r).Value = Not CBool(f.d("Chk", r).Value)
                       UI.Invoke(f, "d_CellContentClick", f.d, New DataGridViewCellEventArgs(0, r))
                   Next
                   Assert.Equal({"300.00", "400.25"}, {f.d("Amount", 0).Value, f.d("Amount", 1).Value})
                   Assert.Equal("0.00", f.txtBal.Text)
                   ' Blanking row 1's amount makes the post fail without saving; by then two
                   ' messages are expected. Restoring 400.25 lets the second post save the header
                   ' and both lines.
                   f.d("Amount", 1).Value = ""
                   f.btnPost.PerformClick()
                   Assert.Equal(2, UI.Messages.Count)
                   f.d("Amount", 1).Value = "400.25"
                   f.btnPost.PerformClick()
               End Sub)
        Dim h = Rows("select * from AOP_Hdr where PostedBy = @p0", "Poster " & u).Rows(0)
        Assert.Equal(700.25D, CDec(h("AppAmt")))
        Dim lines = Rows("select BaseEntry,TransType,ChNo,AppAmt from AOP_Dtl where Docentry = @p0 order by Linenum", h("DocEntry"))
        ' Each line links to its invoice through BaseEntry and carries TransType 1, the cheque
        ' number and the amount applied.
        Assert.Equal({inv1 & "|1|CHK" & u & "|300.00", inv2 & "|1|CHK" & u & "|400.25"},
                     lines.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r("BaseEntry"), r("TransType"), r("ChNo"), CDec(r("AppAmt")).ToString("0.00"))).ToArray())
    End Sub

    <Fact>
    Public Sub AOPListsSeveralCustomersAndAppliesAChequeToTicksClickedInTheList()
        Dim u = Unique()
        Dim c1 = MakeCustomer("Multi1 " & u).Item1, c2 = MakeCustomer("Multi2 " & u).Item1
        Dim inv1 = MakeInvoice(c1, 10D), inv2 = MakeInvoice(c2, 20D)
        ' Customer 2 gets two invoices (20 and 30), so the grid shows each customer as a total row
        ' followed by its invoice rows: 10 | 10, then 50 | 20, 30.
        MakeInvoice(c2, 30D)
        UserAccountModule.UserName = "Multi " & u
        UI.Run(Sub()
                   Dim f = My.Forms.frmAOP
                   f.Show()
                   f.chkMulCardcode.Checked = True
                   UI.OnShow("frmViewCust", Sub(p)
                                                 Dim c = DirectCast(p, frmViewCust)
                                                 c.txtSearch.Text = u
                                                 c.btnLoad.PerformClick()
                                                 ' In multi-customer mode, selecting with nothing
                                                 ' ticked leaves the dialog open. Every customer is
                                                 ' then ticked and selected.
                                                 c.btnSelect.PerformClick()
                                                 Assert.False(c.IsDisposed)
                                                 For Each r As DataGridViewRow In c.d.Rows
                                                     r.Cells("chk").Value = True
                                                 Next
                                                 c.btnSelect.PerformClick()
                                             End Sub)
                   f.btnFindCustomer.PerformClick()
                   Assert.Equal({"Multi1 " & u, "", "Multi2 " & u, "", ""}, f.d.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("CustomerName").Value & "").ToArray())
                   Assert.Equal({"10.00", "10.00", "50.00", "20.00", "30.00"}, f.d.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("TotalAmt").Value)).ToArray())
                   f.txtCheckNumber.Text = "CHK" & u
                   f.txtAmount.Text = "25"
                   UI.Invoke(f, "txtAmount_LostFocus", f.txtAmount, EventArgs.Empty)
                   ' Real mouse clicks are simulated at the centre of column 0 on rows 1 and 3,
                   ' the invoices of 10 and 20, through the grid's own OnMouseDown and
                   ' OnMouseClick.
                   For Each r In {1, 3}
                       Dim cell = f.d.GetCellDisplayRectangle(0, r, False)
                       Dim click As New MouseEventArgs(MouseButtons.Left, 1, cell.X + cell.Width \ 2, cell.Y + cell.Height \ 2, 0)
                       UI.Invoke(f.d, "OnMouseDown", click)
                       UI.Invoke(f.d, "OnMouseClick", click)
                   Next
                   ' The 25 cheque pays 10 on the first invoice and 15 on the second. Balance
                   ' shows what remains of the cheque after each row: 25 - 10 = 15, then 15 - 15 =
                   ' 0.
                   Assert.Equal({"10.00", "15.00"}, {f.d("Amount", 1).Value, f.d("Amount", 3).Value})
                   Assert.Equal({"15.00", "0.00"}, {f.d("Balance", 1).Value, f.d("Balance", 3).Value})
                   f.btnPost.PerformClick()
               End Sub)
        Dim h = Rows("select DocEntry from AOP_Hdr where PostedBy = @p0", "Multi " & u).Rows(0)
        Assert.Equal({inv1 & "|CHK" & u & "|10.00", inv2 & "|CHK" & u & "|15.00"},
                     Rows("select BaseEntry,ChNo,AppAmt from AOP_Dtl where Docentry = @p0 order by Linenum", h("DocEntry")).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r("BaseEntry"), r("ChNo"), CDec(r("AppAmt")).ToString("0.00"))).ToArray())
    End Sub

    <Fact>
    Public Sub AOPSharesTheEWTAmountAmongTheTickedInvoices()
        Dim u = Unique()
        Dim cust = MakeCustomer("EWT " & u).Item1
        MakeInvoice(cust, 300D)
        MakeInvoice(cust, 500D)
        UI.Run(Sub()
                   Dim f = My.Forms.frmAOP
                   f.Show()
                   UI.OnShow("frmViewCust", Sub(p)
                                                 Dim c = DirectCast(p, frmViewCust)
                                                 c.txtSearch.Text = "EWT " & u
                                                 c.btnLoad.PerformClick()
                                                 c.btnSelect.PerformClick()
                                             End Sub)
                   f.btnFindCustomer.PerformClick()
                   ' Application type index 0 and an amount of 100, with the EWT box ticked on
                   ' both invoices through the same content-click handler.
                   f.cboAppType.SelectedIndex = 0
                   f.txtAmount.Text = "100"
                   UI.Invoke(f, "txtAmount_LostFocus", f.txtAmount, EventArgs.Empty)
                   For Each r In {0, 1}
                       f.d.CurrentCell = f.d("AppEWT", r)
                       f.d("AppEWT", r).Value = True
                       UI.Invoke(f, "d_CellContentClick", f.d, New DataGridViewCellEventArgs(f.AppEWT.Index, r))
                   Next
                   ' The whole 100 goes to the first ticked invoice, and nothing is left for the
                   ' second, which shows 0.00.
                   Assert.Equal({"100.00", "0.00"}, {f.d("EWTAmt", 0).Value, f.d("EWTAmt", 1).Value})
               End Sub)
    End Sub
End Class
