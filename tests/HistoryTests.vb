''' <summary>
''' Receiving a posted PO, consignment liquidation and transaction history, through their forms.
''' </summary>
Public Class HistoryTests


    ''' <summary>
    ''' Eight upper-case hex characters of a new GUID. They are appended to names so that each test
    ''' finds its own rows among those that other tests left in the same tables.
    ''' </summary>
    Private Shared Function Unique() As String
        Return Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
    End Function

    ''' <summary>A PO posted through spPO as FRMpo posts it, one line per quantity; returns its number.</summary>
    Private Shared Function PostPO(ByVal vendor As String, ParamArray qtys() As Integer) As String
        ' The header's gross and net are ten per unit ordered, so quantities 5 and 3 give 80. @p0,
        ' @p1 and so on take the following arguments in order.
        Dim entry = Rows("EXEC spPO @function='inserOPOR', @cardName=@p0, @gross=@p1, @net=@p1", vendor, qtys.Sum() * 10).Rows(0)(0)
        ' updatePONumber returns the PO number, and the lines below are stored with that number as
        ' their docentry, as OpenQty expects.
        Dim po = CStr(Rows("EXEC spPO @function='updatePONumber', @docentry=@p0", CStr(entry)).Rows(0)(0))
        For Each qty In qtys
            ' Each line's item code and name are the vendor and the quantity, for example "Vendor
            ' X-12", with openQty, u_Qty and Quantity all equal to qty at price 10.
            Rows("EXEC spPO @function='insertPOR1', @docentry=@p0, @itemCode=@p1, @itemName=@p1, @openQty=@p2, @u_Qty=@p2, @Quantity=@p2, @U_price=10, @lineTotal=@p3",
              po, vendor & "-" & qty, qty, qty * 10)
        Next
        Return po
    End Function

    ''' <summary>A customer with one address per order type; returns the customer and its address codes.</summary>
    Private Shared Function Customer(ByVal name As String, ParamArray orderTypes() As String) As Integer()
        ' Docentry is the largest so far plus one, and the next line reads it back by name, so the
        ' name must be unique.
        Rows("INSERT INTO CustMasterHdr (Docentry, CustomerName) VALUES ((SELECT ISNULL(MAX(Docentry), 0) + 1 FROM CustMasterHdr), @p0)", name)
        Dim codes As New List(Of Integer) From {CInt(Rows("SELECT Docentry FROM CustMasterHdr WHERE CustomerName = @p0", name).Rows(0)(0))}
        For Each t In orderTypes
            ' The branch is the customer name plus the order type, which the liquidation test
            ' expects in the Branch column. codes(0) is the header, and codes(1) onward are the
            ' addresses in orderTypes order.
            Rows("INSERT INTO CustMasterDtl (CustomerCode, BaseEntry, Branch, OrderType) VALUES ((SELECT ISNULL(MAX(CustomerCode), 0) + 1 FROM CustMasterDtl), @p0, @p1, @p2)", codes(0), name & " " & t, t)
            codes.Add(CInt(Rows("SELECT MAX(CustomerCode) FROM CustMasterDtl").Rows(0)(0)))
        Next
        Return codes.ToArray()
    End Function

    ''' <summary>An order of one line posted through spSalesOrder as frmSalesOrder posts it; returns its SONo.</summary>
    Private Shared Function Order(ByVal address As Integer, ByVal item As String, ByVal qty As Double, ByVal srp As Double) As Integer
        ' The doc total is qty times srp, so 4 at 12.5 gives 50, the total the liquidation test
        ' expects. The header call returns its entry and insert-dtl returns the SONo.
        Dim entry = Rows("EXEC spSalesOrder @param='upsert-hdr', @CustomerCode=@p0, @Doctotal=@p1, @Status='CREATED'", address, qty * srp).Rows(0)(0)
        Return CInt(Rows("EXEC spSalesOrder @param='insert-dtl', @Docentry=@p0, @Itemcode=@p1, @SRP=@p2, @Qty=@p3, @LineTotal=@p4", entry, item, srp, qty, qty * srp).Rows(0)(0))
    End Function

    ''' <summary>
    ''' Returns cell values as strings, with an empty string for Nothing, so IndexOf on the result
    ''' gives a row index, or -1 when the value is absent.
    ''' </summary>
    Private Shared Function Column(ByVal g As DataGridView, ByVal col As String) As List(Of String)
        Return g.Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(r.Cells(col).Value)).ToList()
    End Function

    ''' <summary>
    ''' The handler is registered before F5 is sent, so it is in place when F5 opens
    ''' frmViewPostedPO. It selects the PO's row and double-clicks it, after which the test expects
    ''' the PO loaded in frmInvoice.
    ''' </summary>
    Private Shared Function LoadPO(ByVal po As String) As frmInvoice
        Dim f = My.Forms.frmInvoice
        f.Show()
        UI.OnShow("frmViewPostedPO", Sub(v)
                                          Dim p = CType(v, frmViewPostedPO)
                                          ' CurrentCell must be set because d_MouseDoubleClick
                                          ' reads d.CurrentRow, not the mouse position.
                                          p.d.CurrentCell = p.d("po", Column(p.d, "po").IndexOf(po))
                                          UI.Invoke(p, "d_MouseDoubleClick", p.d, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
                                      End Sub)
        UI.Invoke(f, "txtPoNumber_KeyDown", f.txtPoNumber, New KeyEventArgs(Keys.F5))
        Return f
    End Function

    Private Shared Function OpenQty(ByVal po As String) As Integer()
        Return Rows("SELECT openQty FROM POR1 WHERE docentry = @p0 ORDER BY lineNum", po).Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray()
    End Function

    Private Shared Function Status(ByVal po As String) As String
        Return CStr(Rows("SELECT status FROM OPOR WHERE po = @p0", po).Rows(0)(0))
    End Function

    <Fact>
    Public Sub ChosenPoIsReceivedPartly()
        Dim po = PostPO("Vendor " & Unique(), 5, 3)
        UI.Run(Sub()
                   Dim f = LoadPO(po)
                   Assert.Equal(po, f.txtPoNumber.Text)
                   Assert.Equal("OPEN", f.txtStatus.Text)
                   Assert.Equal({"5", "3"}, Column(f.d1, "openQty"))
                   f.d1("recQty", 0).Value = "2"
                   f.d1("recQty", 1).Value = "1"
                   f.btnPost.PerformClick()
                   Assert.Contains("PO successfully received.", UI.Messages)
                   Assert.Equal({3, 2}, OpenQty(po))
                   Assert.Equal({"3", "2"}, Column(f.d1, "openQty"))
                   Assert.Equal("OPEN", f.txtStatus.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub OverReceiptIsRefusedAndPoIsReceivedOnlyWhenEveryLineIsIn()
        Dim po = PostPO("Vendor " & Unique(), 5, 3)
        UI.Run(Sub()
                   Dim f = LoadPO(po)
                   f.d1("recQty", 0).Value = "2"
                   f.d1("recQty", 1).Value = "4"
                   f.btnPost.PerformClick()
                   Assert.Equal({"Received quantity cannot be more than the open quantity."}, UI.Messages)
                   Assert.Equal({5, 3}, OpenQty(po))

                   f.d1("recQty", 0).Value = "5"
                   f.d1("recQty", 1).Value = "2"
                   f.btnPost.PerformClick()
                   Assert.Equal({0, 1}, OpenQty(po))
                   Assert.Equal("OPEN", Status(po))

                   f.d1("recQty", 1).Value = "1"
                   f.btnPost.PerformClick()
                   Assert.Equal({0, 0}, OpenQty(po))
                   Assert.Equal("RECEIVED", Status(po))
                   Assert.Equal("RECEIVED", f.txtStatus.Text)

                   f.d1("recQty", 0).Value = "1"
                   f.btnPost.PerformClick()
                   Assert.Equal("Only an open PO can be received.", UI.Messages.Last())
               End Sub)
    End Sub

    <Fact>
    Public Sub ApprovalShowsReceivedLessPickedAsStockOnHand()
        Dim u = Unique()
        Dim po = PostPO("Vendor " & u, 12)
        Dim c = Customer("Store " & u, "Regular")
        Dim picked = Order(c(1), "Vendor " & u & "-12", 4, 1)
        Rows("EXEC spSalesOrder @param='update-status', @SONo=@p0, @Status='FOR PICKING'", picked)
        Dim other = Order(c(1), "Vendor " & u & "-12", 1, 1)
        UI.Run(Sub()
                   Dim f = LoadPO(po)
                   f.d1("recQty", 0).Value = "10"
                   f.btnPost.PerformClick()
                   Dim t = My.Forms.frmTransfer
                   t.Show()
                   ' When btnFind opens the transaction list, the picked order's row is chosen by
                   ' double-click, so btnPost transfers that order.
                   UI.OnShow("frmSalesViewTransaction", Sub(p)
                                                             Dim l = CType(p, frmSalesViewTransaction)
                                                             l.d.CurrentCell = l.d(1, Column(l.d, "SONo").IndexOf(CStr(picked)))
                                                             UI.Invoke(l, "d_CellDoubleClick", l.d, New DataGridViewCellEventArgs(1, l.d.CurrentRow.Index))
                                                         End Sub)
                   t.btnFind.PerformClick()
                   t.btnPost.PerformClick()
                   Dim onHand = ""
                   ' Captures the first approval row's StocksOnHand and closes the approval form.
                   UI.OnShow("frmSalesApproval", Sub(a)
                                                      onHand = CStr(CType(a, frmSalesApproval).d("StocksOnHand", 0).Value)
                                                      a.Close()
                                                  End Sub)
                   Dim v = My.Forms.frmSalesViewTransaction
                   v.Show()
                   v.txtCustomer.Text = "Store " & u
                   v.btnFind.PerformClick()
                   UI.Invoke(v, "d_CellDoubleClick", v.d, New DataGridViewCellEventArgs(1, Column(v.d, "SONo").IndexOf(CStr(other))))
                   Assert.Equal("6", onHand)
               End Sub)
    End Sub

    <Fact>
    Public Sub LiquidationListsOnlyConsignmentOrdersOfTheCustomerInThePeriod()
        Dim u = Unique()
        Dim consignment = "Consignment " & u, regular = "Regular " & u
        Rows("INSERT INTO OrdrHdr (OrdrName) VALUES (@p0)", consignment)
        Rows("INSERT INTO OrdrHdr (OrdrName) VALUES (@p0)", regular)
        Dim a = Customer("Shop A " & u, consignment, regular)
        Dim b = Customer("Shop B " & u, consignment)
        Customer("Shop C " & u, regular)
        Dim listed = Order(a(1), "IT" & u, 4, 12.5)
        Dim regularOrder = Order(a(2), "IT" & u, 1, 1)
        Order(b(1), "IT" & u, 1, 1)
        Dim old = Order(a(1), "IT" & u, 1, 1)
        Rows("UPDATE SalesOrderHdr SET Docdate = DATEADD(DAY, -40, GETDATE()) WHERE SONo = @p0", old)
        Dim cancelled = Order(a(1), "IT" & u, 1, 1)
        Rows("EXEC spSalesOrder @param='update-status', @SONo=@p0, @Status='CANCELLED'", cancelled)

        UI.Run(Sub()
                   Dim f = My.Forms.frmConsignmentLiquidation
                   f.Show()
                   Dim names = f.cboCustomer.Items.Cast(Of DataRowView).Select(Function(r) CStr(r("CustomerName"))).ToList()
                   Assert.Contains("Shop A " & u, names)
                   Assert.Contains("Shop B " & u, names)
                   Assert.DoesNotContain("Shop C " & u, names)
                   f.cboCustomer.SelectedValue = a(0)
                   f.btnFind.PerformClick()
                   Assert.Equal({CStr(listed)}, Column(f.d, "SONo"))
                   Assert.Equal({"Shop A " & u & " " & consignment, "4.00", "50.00"}, {"Branch", "Qty", "LineTotal"}.Select(Function(c) CStr(f.d(c, 0).Value)))
                   Assert.Equal("50.00", f.txtTotal.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub HistoryListsTheDocumentsOfThePeriod()
        Dim u = Unique()
        Dim po = PostPO("Vendor " & u, 2)
        Dim oldPo = PostPO("Vendor " & u, 1)
        Rows("UPDATE OPOR SET docdate = DATEADD(DAY, -40, GETDATE()) WHERE po = @p0", oldPo)
        Dim c = Customer("Buyer " & u, "Regular")
        Dim so = Order(c(1), "IT" & u, 3, 7)
        Rows("INSERT INTO InvoiceHdr (CustomerCode, DocTotal, InvoiceNo) VALUES (@p0, 21, @p1)", c(0), "INV" & u)
        ' The invoice line points at the order through SORNo; with Stat 'O' the test expects the
        ' invoice to show as OPEN.
        Rows("INSERT INTO InvoiceDtl (Docentry, SORNo, ItemCode, Qty, Stat) VALUES ((SELECT Docentry FROM InvoiceHdr WHERE InvoiceNo = @p0), @p1, 'X', 3, 'O')", "INV" & u, so)

        UI.Run(Sub()
                   Dim f = My.Forms.frmSelectHist
                   f.Show()
                   Dim expected = {({po, "Vendor " & u, "20.00", "OPEN"}), ({CStr(so), "Buyer " & u, "21.00", "CREATED"}), ({"INV" & u, "Buyer " & u, "21.00", "OPEN"})}
                   For k = 0 To 2
                       f.cboTransType.SelectedIndex = k
                       f.btnFind.PerformClick()
                       Dim row = Column(f.d, "DocNo").IndexOf(expected(k)(0))
                       Assert.Equal(expected(k), {"DocNo", "Party", "Total", "dStatus"}.Select(Function(col) CStr(f.d(col, row).Value)))
                       Assert.Equal(Date.Today.ToShortDateString, f.d("DocDate", row).Value)
                   Next
                   ' The PO dated 40 days back must not appear in the PO list.
                   f.cboTransType.SelectedIndex = 0
                   f.btnFind.PerformClick()
                   Assert.DoesNotContain(oldPo, Column(f.d, "DocNo"))
               End Sub)
    End Sub
End Class
