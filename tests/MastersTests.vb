''' <summary>
''' Drives the master-data maintenance forms (users, customers and their addresses, group codes,
''' payers, terms, divisions, order types, delivery destinations) the way a user would, then checks
''' the saved rows with direct SQL through Rows. Each test takes a fresh suffix k from Uniq and puts
''' it in every name it creates, so its rows can be found by that suffix among data left by earlier
''' runs. Form work runs inside UI.Run. Dialogs that a form opens are answered by callbacks
''' registered with UI.OnShow before the action that opens them. Message-box texts are read back
''' from UI.Messages.
''' </summary>
Public Class MastersTests
    ''' <summary>
    ''' Call counter shared by every test in the class, so two Uniq calls within the same clock tick
    ''' still give different suffixes.
    ''' </summary>
    Private Shared n As Integer = 0

    Private Shared Function Uniq() As String
        n += 1
        ' Joins the last eight or fewer digits of the tick count with the counter as text, not as
        ' a sum: ticks ending in 12345678 with n = 3 give "123456783". Tests use it both as a
        ' suffix and, with LIKE '%' & k, as the end of a name.
        Return (DateTime.Now.Ticks Mod 100000000).ToString() & n
    End Function


    ''' <summary>Double-clicks the grid row whose column holds value, as a user picks a row.</summary>
    Private Shared Sub PickRow(ByVal f As Form, ByVal grid As String, ByVal column As String, ByVal value As String)
        ' Searches child controls recursively by name. Indexing (0) throws if no control has that
        ' name.
        Dim d = CType(f.Controls.Find(grid, True)(0), DataGridView)
        ' First throws if no row matches, so a missing row fails the test here rather than at a
        ' later assertion.
        Dim row = d.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(column).Value) = value)
        ' The current cell is set first so that the double-click handler, which gets only the grid
        ' and mouse arguments, reads the chosen row.
        d.CurrentCell = row.Cells(column)
        ' The handler is reached by name, for example "d_MouseDoubleClick" for grid "d", so the
        ' grid name must match the handler's prefix.
        UI.Invoke(f, grid & "_MouseDoubleClick", d, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
    End Sub

    ''' <summary>
    ''' Compares each cell in the column, as a string, with value.
    ''' </summary>
    Private Shared Function GridHas(ByVal d As DataGridView, ByVal column As String, ByVal value As String) As Boolean
        Return d.Rows.Cast(Of DataGridViewRow).Any(Function(r) CStr(r.Cells(column).Value) = value)
    End Function

    ''' <summary>
    ''' Every combo item must be a KeyValuePair(Of String, String) or the cast throws. The match is
    ''' on Key, not on Value.
    ''' </summary>
    Private Shared Function ComboHas(ByVal c As ComboBox, ByVal text As String) As Boolean
        Return c.Items.Cast(Of KeyValuePair(Of String, String)).Any(Function(kv) kv.Key = text)
    End Function

    ''' <summary>Fills and saves one of the small name/status dialogs, then closes it, after the
    ''' dialog handler has returned so that its message boxes get answered.</summary>
    Private Shared Sub SaveNameDialog(ByVal f As Form, ByVal nameBox As String, ByVal saveButton As String, ByVal value As String)
        ' The three steps run in order in one queued call: fill, save, then close. Every dialog
        ' passed here must have a button named btnClose.
        f.BeginInvoke(New Action(Sub()
                                     f.Controls.Find(nameBox, True)(0).Text = value
                                     CType(f.Controls.Find(saveButton, True)(0), Button).PerformClick()
                                     CType(f.Controls.Find("btnClose", True)(0), Button).PerformClick()
                                 End Sub))
    End Sub

    <Fact>
    Public Sub UserAddedAndEditedInUserMaintenanceCanSignIn()
        Dim k = Uniq()
        UI.Run(Sub()
                   Dim f = My.Forms.frmUserMaintenance
                   f.Show()
                   f.txtEmpID.Text = "E" & k
                   f.txtEmpName.Text = "Emp " & k
                   f.txtUserName.Text = "u" & k
                   f.txtPassword.Text = "first"
                   f.cboUType.Text = "SALES PERSON"
                   f.txtDept.Text = "SALES"
                   f.btnSave.PerformClick()
                   ' The new user shows in the grid at once, and the ID box stays empty, so the
                   ' form is back in new-entry mode after the insert.
                   Assert.True(GridHas(f.d, "UserName", "u" & k))
                   Assert.Equal("", f.txtID.Text)

                   ' Loading the user back from the grid puts its ID in the form, so the next save
                   ' updates that user instead of adding a second one.
                   PickRow(f, "d", "UserName", "u" & k)
                   Assert.Equal("SALES", f.txtDept.Text)
                   Assert.Equal("SALES PERSON", f.cboUType.Text)
                   f.txtPassword.Text = "second"
                   f.txtEmail.Text = k & "@mail"
                   f.btnSave.PerformClick()
                   f.Close()

                   ' Exactly one row for the user name shows the edit updated the insert. Status
                   ' comes back as ACTIVE although the form never set it.
                   Dim saved = Rows("SELECT empid, emailAdd, status, uType FROM userMaster WHERE userName = @p0", "u" & k)
                   Assert.Equal(1, saved.Rows.Count)
                   Assert.Equal({"E" & k, k & "@mail", "ACTIVE", "SALES PERSON"}, saved.Rows(0).ItemArray.Select(Function(v) CStr(v)))

                   Dim l = My.Forms.FrmLogin
                   l.txtUserName.Text = "u" & k
                   l.txtPassword.Text = "second"
                   ' The main form opens during login; the callback closes it so the run can go
                   ' on.
                   UI.OnShow("FrmMain", Sub(m) m.Close())
                   ' Signing in with the second password shows the edit changed the stored
                   ' password. empName is then expected to hold the employee name.
                   l.login()
                   Assert.Equal("Emp " & k, empName)
               End Sub)
    End Sub

    <Fact>
    Public Sub CustomerAddressPicksUpEntriesAddedThroughItsLists()
        Dim k = Uniq()
        UI.Run(Sub()
                   ' The callbacks are registered before the combos are touched, because each "Add
                   ' ..." entry opens its dialog while its Text is being set.
                   UI.OnShow("frmGroupCodeMaint", Sub(gc) SaveNameDialog(gc, "txtGrpName", "btnSave", "Grp " & k))
                   UI.OnShow("frmPayersMaintenance", Sub(p) SaveNameDialog(p, "txtPayersDesc", "btnAdd", "Payer " & k))
                   UI.OnShow("frmDivisionMaintenance", Sub(d) SaveNameDialog(d, "txtDivName", "btnSave", "Div " & k))
                   UI.OnShow("frmOrderType", Sub(o) SaveNameDialog(o, "txtOrdrName", "btnSave", "Ord " & k))
                   UI.OnShow("frmTerms", Sub(t)
                                             t.Controls.Find("txtNumOfDays", True)(0).Text = "30"
                                             SaveNameDialog(t, "txtTermsName", "btnAdd", "Term " & k)
                                         End Sub)
                   UI.OnShow("frmUserMaintenance", Sub(u)
                                                       Dim um = CType(u, frmUserMaintenance)
                                                       um.txtEmpID.Text = "S" & k
                                                       um.txtUserName.Text = "s" & k
                                                       um.cboUType.Text = "SALES PERSON"
                                                       um.txtPosition.Text = "Agent"
                                                       um.txtMobile.Text = "0917" & k
                                                       ' The employee name is typed last by SaveNameDialog.
                                                       ' The fields set before it make the new user a sales
                                                       ' person with position Agent and a mobile number.
                                                       SaveNameDialog(u, "txtEmpName", "btnSave", "Sales " & k)
                                                   End Sub)
                   Dim f = My.Forms.frmCustomerMaintenance
                   f.Show()
                   f.cboGroupCode.Text = "Add Grand Father.."
                   f.cboPayerName.Text = "Add New Payer"
                   f.cboDivision.Text = "Add New Division"
                   f.cboOrdType.Text = "Add Order Type.."
                   f.cboTerms.Text = "Add New Terms"
                   f.cboSalesPerson.Text = "Add New Sales Person"
                   ' None of the six dialogs may leave a message starting with "unhandled".
                   Assert.DoesNotContain(UI.Messages, Function(m) m.StartsWith("unhandled"))

                   f.txtCUSTNAME.Text = "Cust " & k
                   f.cboGroupCode.Text = "Grp " & k
                   ' The header must be saved first: a customer ID is what lets addresses be
                   ' added, as AddressOfAnUnsavedCustomerIsRefused shows.
                   f.btnSave.PerformClick()
                   Assert.NotEqual("", f.txtCUSTID.Text)

                   f.txtAddrss.Text = "Street " & k
                   f.txtTradename.Text = "Trade " & k
                   f.cboPayerName.Text = "Payer " & k
                   f.cboDivision.Text = "Div " & k
                   f.cboOrdType.Text = "Ord " & k
                   f.cboTerms.Text = "Term " & k
                   f.cboSalesPerson.Text = "Sales " & k
                   ' The position is filled in from the chosen sales person, here the "Agent"
                   ' given in the user dialog.
                   Assert.Equal("Agent", f.txtPosName.Text)
                   f.txtCredLimit.Text = "5000.50"
                   f.btnAddAdd.PerformClick()
                   Assert.Contains("Successfully saved.", UI.Messages)
                   f.Close()

                   ' After Close, My.Forms hands back a new instance, so the following checks read
                   ' only what was saved.
                   Dim g = My.Forms.frmCustomerMaintenance
                   g.Show()
                   g.txtSearch.Text = "Cust " & k
                   g.btnSearch.PerformClick()
                   ' The search for the unique name should leave just this customer, so row 0 is
                   ' selected.
                   g.d.CurrentCell = g.d.Rows(0).Cells(0)
                   g.btnSelect.PerformClick()
                   Assert.Equal("Grp " & k, g.cboGroupCode.Text)
                   PickRow(g, "dBR", "AddName", "Trade " & k)
                   ' Every field of the address must come back as entered, including the credit
                   ' limit text "5000.50".
                   Assert.Equal({"Street " & k, "Payer " & k, "Div " & k, "Ord " & k, "Term " & k, "Sales " & k, "Agent", "0917" & k, "5000.50"},
                                {g.txtAddrss.Text, g.cboPayerName.Text, g.cboDivision.Text, g.cboOrdType.Text, g.cboTerms.Text,
                                 g.cboSalesPerson.Text, g.txtPosName.Text, g.txtMobile.Text, g.txtCredLimit.Text})
               End Sub)
        ' The detail row is joined to its header through BaseEntry = Docentry.
        Dim dtl = Rows("SELECT d.PayerDescription, d.SalesPerson, h.CustomerName FROM CustMasterDtl d JOIN CustMasterHdr h ON h.Docentry = d.BaseEntry WHERE d.TraderName = @p0", "Trade " & k)
        ' SalesPerson is stored as the employee ID "S" & k, while the combo shows the name "Sales
        ' " & k.
        Assert.Equal({"Payer " & k, "S" & k, "Cust " & k}, dtl.Rows(0).ItemArray.Select(Function(v) CStr(v)))
    End Sub

    <Fact>
    Public Sub GroupCodesAreListedSearchedAddedAndEdited()
        Dim k = Uniq()
        UI.Run(Sub()
                   Dim f = My.Forms.frmGroupCodeMaint
                   f.Show()
                   f.txtGrpName.Text = "GF " & k
                   f.btnSave.PerformClick()
                   f.txtSearch.Text = k
                   ' Search runs on Enter in the search box; filtering by k should leave exactly
                   ' one row.
                   UI.Invoke(f, "txtSearch_KeyDown", f.txtSearch, New KeyEventArgs(Keys.Enter))
                   Assert.Equal(1, f.d.Rows.Count)
                   PickRow(f, "d", "GrpName", "GF " & k)
                   f.txtGrpName.Text = "GF2 " & k
                   f.chkStat.Checked = False
                   ' The save after picking a row renames it. Unchecking chkStat marks it
                   ' inactive.
                   f.btnSave.PerformClick()
                   ' After the save the form resets and the status box goes back to checked.
                   Assert.True(f.chkStat.Checked)
                   f.Close()
                   Dim g = My.Forms.frmGroupCodeMaint
                   g.Show()
                   PickRow(g, "d", "GrpName", "GF2 " & k)
                   ' The reopened form loads the renamed row with its status still unchecked, so
                   ' the inactive state was stored.
                   Assert.False(g.chkStat.Checked)
               End Sub)
        ' One match for the suffix shows the rename updated the first row and did not insert a
        ' second one.
        Assert.Equal(1, Rows("SELECT 1 FROM GrpCode WHERE GroupName LIKE @p0", "%" & k).Rows.Count)
    End Sub

    <Fact>
    Public Sub PayersAndTermsAreListedAddedAndEdited()
        Dim k = Uniq()
        UI.Run(Sub()
                   Dim p = My.Forms.frmPayersMaintenance
                   p.Show()
                   p.txtPayersDesc.Text = "P " & k
                   p.btnAdd.PerformClick()
                   p.btnClose.PerformClick()
                   p = My.Forms.frmPayersMaintenance
                   p.Show()
                   PickRow(p, "d", "Desc", "P " & k)
                   p.txtPayersDesc.Text = "P2 " & k
                   ' btnAdd also updates: with a picked row it renames that payer.
                   p.btnAdd.PerformClick()
                   Assert.True(GridHas(p.d, "Desc", "P2 " & k))

                   Dim t = My.Forms.frmTerms
                   t.Show()
                   Assert.True(t.txtTermsName.Enabled AndAlso t.txtNumOfDays.Enabled)
                   t.txtTermsName.Text = "T " & k
                   t.txtNumOfDays.Text = "45"
                   ' The same term name is added twice, first with 45 days and then with 50. The
                   ' checks below expect one row whose days follow the last save.
                   t.btnAdd.PerformClick()
                   t.txtNumOfDays.Text = "50"
                   t.btnAdd.PerformClick()
                   t.btnClose.PerformClick()
                   t = My.Forms.frmTerms
                   t.Show()
                   Dim row = t.d.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("Desc").Value) = "T " & k)
                   t.d.CurrentCell = row.Cells("Desc")
                   ' Column index 1 with the row's index loads the picked term into the edit
                   ' boxes.
                   UI.Invoke(t, "d_CellContentClick", t.d, New DataGridViewCellEventArgs(1, row.Index))
                   Assert.Equal("50", t.txtNumOfDays.Text)
                   t.txtNumOfDays.Text = "60"
                   t.btnAdd.PerformClick()
               End Sub)
        ' Only one active payer row ends with k, so the rename replaced the original.
        Assert.Equal(1, Rows("SELECT 1 FROM PyrMaint WHERE PayerDesc LIKE @p0 AND Stat = 1", "%" & k).Rows.Count)
        Dim terms = Rows("SELECT NumOfDays FROM Terms WHERE TermsDesc = @p0", "T " & k)
        ' 60 with a single row: each save of "T " & k changed the same record.
        Assert.Equal(60, CInt(terms.Rows(0)(0)))
        Assert.Equal(1, terms.Rows.Count)
    End Sub

    <Fact>
    Public Sub TermsHelperClosesItsConnectionWhenDisposed()
        ' Creating the helper is expected to open its connection; End Using must close it. The
        ' variable stays readable after the Using block for the last check.
        Dim h As New sqlHelper
        Using h
            Assert.Equal(ConnectionState.Open, h.Connection.State)
        End Using
        Assert.Equal(ConnectionState.Closed, h.Connection.State)
    End Sub

    <Fact>
    Public Sub DivisionsAndOrderTypesAreListedAddedAndEdited()
        Dim k = Uniq()
        UI.Run(Sub()
                   Dim dv = My.Forms.frmDivisionMaintenance
                   dv.Show()
                   dv.txtDivName.Text = "D " & k
                   dv.btnSave.PerformClick()
                   PickRow(dv, "d", "DivName", "D " & k)
                   dv.txtDivName.Text = "D2 " & k
                   ' The save after PickRow renames the division instead of adding one; the
                   ' order-type steps below repeat this pattern.
                   dv.btnSave.PerformClick()
                   dv.Close()
                   dv = My.Forms.frmDivisionMaintenance
                   dv.Show()
                   Assert.True(GridHas(dv.d, "DivName", "D2 " & k))

                   Dim o = My.Forms.frmOrderType
                   o.Show()
                   o.txtOrdrName.Text = "O " & k
                   o.btnSave.PerformClick()
                   PickRow(o, "d", "OrdrName", "O " & k)
                   o.txtOrdrName.Text = "O2 " & k
                   o.btnSave.PerformClick()
                   o.Close()
                   o = My.Forms.frmOrderType
                   o.Show()
                   Assert.True(GridHas(o.d, "OrdrName", "O2 " & k))
               End Sub)
        ' One row per table for the suffix confirms both renames were updates.
        Assert.Equal(1, Rows("SELECT 1 FROM DivHdr WHERE DivName LIKE @p0", "%" & k).Rows.Count)
        Assert.Equal(1, Rows("SELECT 1 FROM OrdrHdr WHERE OrdrName LIKE @p0", "%" & k).Rows.Count)
    End Sub

    <Fact>
    Public Sub DeliveryDestinationsAreAddedSearchedEditedAndDeactivated()
        Dim k = Uniq()
        UI.Run(Sub()
                   Dim f = My.Forms.frmDeliveryDestinationMaster
                   f.Show()
                   ' btnNew puts the form in new-entry mode before the description is typed.
                   f.btnNew.PerformClick()
                   f.txtDestination.Text = "Dest " & k
                   f.btnSave.PerformClick()
                   f.txtSearch.Text = k
                   f.btnLoad.PerformClick()
                   Assert.Equal(1, f.d.Rows.Count)
                   ' Cell (2, 0) is the one row left by the search. Double-clicking it loads that
                   ' destination for editing.
                   UI.Invoke(f, "d_CellDoubleClick", f.d, New DataGridViewCellEventArgs(2, 0))
                   f.rbDeactivate.Checked = True
                   f.btnSave.PerformClick()
                   f.btnLoad.PerformClick()
                   ' With the active-only filter still on, the deactivated destination disappears
                   ' from the list.
                   Assert.Equal(0, f.d.Rows.Count)
                   f.chkFilterActiveOnly.Checked = False
                   f.btnLoad.PerformClick()
                   Assert.Equal("Deactivated", f.d.Item("Status", 0).Value)
               End Sub)
        ' Exactly two success messages: one for the insert and one for the deactivation.
        Assert.Equal(New String() {"Successfully saved.", "Successfully saved."}, UI.Messages.Where(Function(m) m.StartsWith("Success")))
        ' Deactivation is stored as IsActive = 0, not as a deleted row.
        Assert.Equal(0, CInt(Rows("SELECT IsActive FROM DeliveryDestination WHERE DestinationDesc = @p0", "Dest " & k).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub DuplicateDestinationIsRefusedButItsOwnRowMaySaveAgain()
        Dim k = Uniq()
        Dim first As New clsDeliveryDestinationMaster With {.DestinationDesc = "Dup " & k, .Status = 1}
        UI.Run(Sub()
                   ' Run inside UI.Run so that messages from isValid are recorded in UI.Messages
                   ' for the checks below.
                   Assert.True(first.isValid() AndAlso first.Save())
                   Dim id = CInt(Rows("SELECT DestinationId FROM DeliveryDestination WHERE DestinationDesc = @p0", "Dup " & k).Rows(0)(0))
                   ' A second object with the same description and no ID fails validation and
                   ' reports "Already Exist.".
                   Assert.False(New clsDeliveryDestinationMaster With {.DestinationDesc = "Dup " & k, .Status = 1}.isValid())
                   Assert.Contains("Already Exist.", UI.Messages)
                   ' The same description passes when it carries the saved row's own
                   ' DestinationId, so the duplicate check leaves out the row being edited.
                   Assert.True(New clsDeliveryDestinationMaster With {.DestinationId = id, .DestinationDesc = "Dup " & k, .Status = 0}.isValid())
               End Sub)
    End Sub

    <Fact>
    Public Sub CustomerHeaderIsUpdatedByItsEntryAndInsertedWhenNew()
        Dim k = Uniq()
        Dim bl As New CustomerBL(New CustomerDAL)
        Dim c As New CustMasterHdr With {.CustomerName = "Hdr " & k, .isActive = 1}
        ' Saving a header with no Docentry inserts it and writes the new key back into the object.
        Assert.True(bl.SaveCustomerHeader(c))
        Assert.NotEqual(0, c.Docentry)
        Dim entry = c.Docentry
        c.CustomerName = "Hdr2 " & k
        ' Saving the same object again, now carrying its Docentry, updates it: the key is
        ' unchanged.
        Assert.True(bl.SaveCustomerHeader(c))
        Assert.Equal(entry, c.Docentry)
        ' A new object with the same name is inserted as a second customer, so names do not have
        ' to be unique.
        Assert.True(bl.SaveCustomerHeader(New CustMasterHdr With {.CustomerName = "Hdr2 " & k, .isActive = 1}))
        Dim found = Rows("SELECT Docentry FROM CustMasterHdr WHERE CustomerName LIKE @p0 ORDER BY Docentry", "%" & k)
        ' Ordering by Docentry puts the first insert first. Its name now reads "Hdr2", as the
        ' update left it.
        Assert.Equal(2, found.Rows.Count)
        Assert.Equal(entry, CInt(found.Rows(0)(0)))
        Assert.Equal("Hdr2 " & k, bl.GetCustomerHeaderByCode(entry).CustomerName)
    End Sub

    <Fact>
    Public Sub DeactivatedAddressStaysDeactivatedWhenSavedAgain()
        Dim k = Uniq()
        Dim c As New CustMasterHdr With {.CustomerName = "Inact " & k, .isActive = 1}
        Assert.True(New CustomerBL(New CustomerDAL).SaveCustomerHeader(c))
        UI.Run(Sub()
                   Dim f = My.Forms.frmCustomerMaintenance
                   f.Show()
                   ' The header saved above is loaded by typing its Docentry and name into the
                   ' form directly.
                   f.txtCUSTID.Text = c.Docentry
                   f.txtCUSTNAME.Text = c.CustomerName
                   f.txtAddrss.Text = "Old " & k
                   f.chkAddStat.Checked = False
                   f.btnAddAdd.PerformClick()
                   ' Adding the address resets the status box to checked, so the unchecked state
                   ' must be confirmed by picking the row.
                   Assert.True(f.chkAddStat.Checked)
                   PickRow(f, "dBR", "DtlName", "Old " & k)
                   Assert.False(f.chkAddStat.Checked)
                   f.txtRemarks.Text = "again"
                   ' Saving the picked row again with only new remarks must not turn it active.
                   f.btnAddAdd.PerformClick()
               End Sub)
        Dim dtl = Rows("SELECT isActive, Remarks FROM CustMasterDtl WHERE BaseEntry = @p0", c.Docentry)
        Assert.Equal(1, dtl.Rows.Count)
        ' One row with isActive 0 and the new remarks: the second save updated the address and
        ' kept it inactive.
        Assert.Equal({"0", "again"}, dtl.Rows(0).ItemArray.Select(Function(v) CStr(v)))
    End Sub

    <Fact>
    Public Sub AddressMethodIsSavedAndUpdated()
        ' BaseEntry 1 is used as is; the address text carries the unique suffix so saved() finds
        ' this row.
        Dim a As New CustMasterDtl With {.BaseEntry = 1, .Address = "Method " & Uniq(), .Method = "COD", .isActive = 1}
        ' The lambda queries again on each call, so each check sees the current stored row.
        Dim saved = Function() Rows("SELECT CustomerCode, Method FROM CustMasterDtl WHERE Address = @p0", a.Address).Rows(0)
        UI.Run(Sub() Assert.True(New CustomerBL(New CustomerDAL).SaveCustomerDetail(a)))
        Assert.Equal("COD", saved()("Method"))
        ' With the stored CustomerCode set, the next save updates this row rather than inserting.
        a.CustomerCode = CInt(saved()("CustomerCode"))
        a.Method = "CHECK"
        UI.Run(Sub() Assert.True(New CustomerBL(New CustomerDAL).SaveCustomerDetail(a)))
        Assert.Equal("CHECK", saved()("Method"))
    End Sub

    <Fact>
    Public Sub AddressOfAnUnsavedCustomerIsRefused()
        Dim k = Uniq()
        UI.Run(Sub()
                   Dim f = My.Forms.frmCustomerMaintenance
                   f.Show()
                   f.txtCUSTNAME.Text = "Unsaved " & k
                   f.txtAddrss.Text = "Street " & k
                   ' No customer ID was ever set, because the header was never saved.
                   f.btnAddAdd.PerformClick()
               End Sub)
        Assert.Contains("Customer is required!", UI.Messages)
        Assert.Equal(0, Rows("SELECT 1 FROM CustMasterDtl WHERE Address = @p0", "Street " & k).Rows.Count)
    End Sub

    <Fact>
    Public Sub CustomerListsShowOnlyActiveEntries()
        Dim k = Uniq()
        ' Each list gets one active and one inactive entry, written straight to the tables. Rows
        ' is used here for inserts too.
        Rows("INSERT INTO PyrMaint (PayerDesc, Stat) VALUES (@p0, 1), (@p1, 0)", "PyOn" & k, "PyOff" & k)
        Rows("INSERT INTO DivHdr (DivName, stat) VALUES (@p0, 1), (@p1, 0)", "DvOn" & k, "DvOff" & k)
        Rows("INSERT INTO OrdrHdr (OrdrName, stat) VALUES (@p0, 1), (@p1, 0)", "OtOn" & k, "OtOff" & k)
        Rows("INSERT INTO GrpCode (GroupName, stat) VALUES (@p0, 1), (@p1, 0)", "GcOn" & k, "GcOff" & k)
        ' @p0 serves as employee ID, name and user name alike. Users mark activity with the text
        ' ACTIVE or INACTIVE; the other tables use 1 or 0.
        Rows("INSERT INTO userMaster (empid, empname, userName, userPassword, uType, status) VALUES (@p0, @p0, @p0, 'x', 'SALES PERSON', 'ACTIVE'), (@p1, @p1, @p1, 'x', 'SALES PERSON', 'INACTIVE')", "SpOn" & k, "SpOff" & k)
        Dim tb As New TermBL(New TermsDAL)
        ' Terms go through TermBL instead of raw SQL; stat 1 marks the active one.
        Assert.True(tb.SaveTerms(New Terms With {.TermsDesc = "TmOn" & k, .NumOfDays = 15, .stat = 1}))
        Assert.True(tb.SaveTerms(New Terms With {.TermsDesc = "TmOff" & k, .NumOfDays = 15, .stat = 0}))
        UI.Run(Sub()
                   Dim f = My.Forms.frmCustomerMaintenance
                   f.Show()
                   ' Each pair holds a combo and the prefix of its two entries. For example, "Py"
                   ' checks for "PyOn" & k and against "PyOff" & k.
                   For Each pair In {({f.cboPayerName, "Py"}), ({f.cboDivision, "Dv"}), ({f.cboOrdType, "Ot"}),
                                     ({f.cboGroupCode, "Gc"}), ({f.cboSalesPerson, "Sp"}), ({f.cboTerms, "Tm"})}
                       Dim cbo = CType(pair(0), ComboBox)
                       ' The combo name is passed as the failure message so a failing list can be
                       ' told apart.
                       Assert.True(ComboHas(cbo, pair(1) & "On" & k), cbo.Name)
                       Assert.False(ComboHas(cbo, pair(1) & "Off" & k), cbo.Name)
                   Next
                   f.cboPayerName.Text = "Add New Payer"
                   ' The "Add New Payer" entry is the first item of the payer list.
                   Assert.Equal(0, f.cboPayerName.SelectedIndex)
               End Sub)
    End Sub
End Class
