''' <summary>
''' Seeds items, vendors and users through the stored procedures, DAL and tables the forms use, then
''' drives the item and vendor screens through their handlers. U gives each test a unique suffix,
''' NewItem, NewVendor and NewUser create the starting data, and Pick selects a row in a lookup
''' form's grid and double-clicks it. The tests cover saving, loading, updating, exporting and
''' duplicating items, and the SKU and MYOB check. They also cover vendor addresses with a brand
''' chosen through frmViewBrand, and VendorDAL's save and lookup, checking both the messages shown
''' and the rows left in the database.
''' </summary>
Friend Module ItemsPoDb
    ''' <summary>
    ''' Kept for the life of the test process, so every call to U gets a new count.
    ''' </summary>
    Private n As Integer = 0

    Function U() As String
        n += 1
        ' The tick count modulo 100000000 with the count appended, so ticks ending 12345678 and n
        ' = 3 give "123456783". The count keeps two calls in the same tick apart.
        Return (DateTime.Now.Ticks Mod 100000000).ToString() & n
    End Function

    ''' <summary>An item in the four stock classes, as FrmItemMaintenance saves one; returns the item codes.</summary>
    Function NewItem(ByVal brand As String, ByVal brandCode As String, ByVal name As String, ByVal sku As String, ByVal poCost As String) As List(Of String)
        Dim codes As New List(Of String)
        ' One row per stock class; each pair is split on "|" into the class name and its
        ' one-letter class code.
        For Each c In {"COMMERCIAL|A", "CLASS B|B", "CLASS C|C", "QUARANTINE|D"}
            ' The SKU is also stored as the MYOB code; the first cell returned is the new id.
            Dim id = Rows("EXEC spItemMaster @param='insert', @itemname=@p0, @SKUCODE=@p1, @MYOBCode=@p1, @brand=@p2, @brandCode=@p3, " &
                          "@stockClassification=@p4, @stockClassCode=@p5, @poCost=@p6, @SRP='0', @stockStatus='ACTIVE'",
                          name, sku, brand, brandCode, c.Split("|"c)(0), c.Split("|"c)(1), poCost).Rows(0)(0)
            ' update-itemcode gives the row its item code, which is then read back by id. The save
            ' test expects such codes to start with the brand code and end with the class code.
            Rows("EXEC spItemMaster @param='update-itemcode', @id=@p0", CStr(id))
            codes.Add(CStr(Rows("SELECT itemcode FROM ItemMaster WHERE id = @p0", id).Rows(0)(0)))
        Next
        Return codes
    End Function

    ''' <summary>A vendor with one address selling the brand, saved as frmVendorMaintenance saves one.</summary>
    Function NewVendor(ByVal name As String, ByVal brand As String) As Integer
        Dim v As New VendorMaint With {.VendorName = name, .Stat = 1}
        ' DocEntry "0" is used for the new address here, while VendorSaveIsOneTransaction uses "x"
        ' to make a save fail.
        Dim a As New VendorAdd With {.DocEntry = "0", .Addrss = name & " street", .ContN = "555-" & name, .Brand = brand}
        Assert.True(New VendorDAL().SaveVendor(v, New List(Of VendorAdd) From {a}))
        ' The code is looked up by name, so names must be unique; each caller builds them with U.
        Return CInt(Rows("SELECT VendorCode FROM VendorMaint WHERE VendorName = @p0", name).Rows(0)(0))
    End Function

    Function NewUser(ByVal name As String, ByVal dept As String) As String
        ' userName repeats the unique empid. The returned name is what the vendor grid's contact
        ' column takes.
        Rows("INSERT INTO UserMaster (empid, empname, userName, userPassword, uType, status, dept) VALUES (@p0, @p1, @p0, 'x', 'ADMIN', 'ACTIVE', @p2)", U(), name, dept)
        Return name
    End Function

    Sub Pick(ByVal f As Form, ByVal column As String, ByVal value As String)
        ' Finds the first control named d anywhere in the form, since Find searches child controls
        ' too. First fails the test when no row holds the value.
        Dim d = CType(f.Controls.Find("d", True)(0), DataGridView)
        Dim row = d.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(column).Value) = value)
        ' CurrentCell is set because the lookup forms' double-click handlers read CurrentRow.
        d.CurrentCell = row.Cells(0)
        UI.Invoke(f, "d_MouseDoubleClick", d, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
    End Sub
End Module

Public Class ItemsTests
    <Fact>
    Public Sub SavedItemHasOneRowPerStockClassAndLoadsBack()
        Dim brand = "SAVE" & U()
        UI.Run(Sub()
                   Dim f = My.Forms.FrmItemMaintenance
                   f.Show()
                   f.txtItemName.Text = "Kettle " & brand
                   f.cboBrand.Text = brand
                   f.txtBrandCode.Text = "SV"
                   f.cboStockStatus.SelectedIndex = 0
                   f.txtSKU.Text = "SKU" & brand
                   f.txtMYOB.Text = "MY" & brand
                   f.txtSrp.Text = "150"
                   f.btnSave.PerformClick()
                   Assert.Contains("Transaction successfully saved.", UI.Messages)

                   Dim saved = Rows("SELECT itemcode, stockClassification, stockClassCode FROM ItemMaster WHERE brand = @p0 ORDER BY id", brand)
                   Assert.Equal({"COMMERCIAL", "CLASS B", "CLASS C", "QUARANTINE"}, saved.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(1))))
                   Dim code = CStr(saved.Rows(0)(0))
                   Assert.StartsWith("SV", code)
                   For k = 0 To 3
                       Assert.Equal(code.Substring(0, code.Length - 1) & saved.Rows(k)(2), saved.Rows(k)(0))
                   Next

                   f.cboBrandSearch.SelectedItem = brand
                   UI.Invoke(f, "txtItemDescription_KeyDown", f.txtItemDescription, New KeyEventArgs(Keys.Enter))
                   Assert.Equal(4, f.d.Rows.Count)
                   f.d.CurrentCell = f.d("itemcode", 2)
                   UI.Invoke(f, "d_MouseDoubleClick", f.d, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
                   Assert.Equal(CStr(saved.Rows(2)(0)), f.txtItemCode.Text)
                   Assert.Equal("CLASS C", f.cboStockClassification.Text)
                   Assert.Equal("C", f.txtStockClassCode.Text)
                   Assert.Equal("SV", f.txtBrandCode.Text)
                   ' Compared as a number, so 150 passes however the box formats it.
                   Assert.Equal(150D, CDec(f.txtSrp.Text))
                   Assert.Equal("UPDATE", f.btnSave.Text)

                   f.txtItemName.Text = "Kettle XL"
                   f.btnSave.PerformClick()
                   Assert.Equal("Kettle XL", Rows("SELECT itemname FROM ItemMaster WHERE itemcode = @p0", saved.Rows(2)(0)).Rows(0)(0))
                   f.btnClear.PerformClick()
                   Assert.Equal("SAVE", f.btnSave.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExportWritesTheLoadedItemsToTheNamedFile()
        Dim brand = "EXP" & U()
        Dim codes = NewItem(brand, "EX", "Lamp " & brand, "SKU" & brand, "10")
        UI.Run(Sub()
                   Dim f = My.Forms.FrmItemMaintenance
                   f.Show()
                   f.cboBrandSearch.SelectedItem = brand
                   UI.Answers.Enqueue(DialogResult.No)
                   f.btnExport.PerformClick()
                   Dim msg = UI.Messages.Single(Function(m) m.StartsWith("Successfully Exported!"))
                   Dim path = msg.Substring(msg.IndexOf(" to ") + 4).Split(ControlChars.Cr)(0)
                   Dim lines = IO.File.ReadAllLines(path)
                   Assert.Equal(5, lines.Length)
                   Assert.StartsWith("itemcode" & vbTab & "itemname", lines(0))
                   For k = 0 To 3
                       Assert.StartsWith(codes(k) & vbTab & "Lamp " & brand, lines(k + 1))
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub FailedExportQuitsExcel()
        Dim running = Microsoft.Office.Interop.Excel.Application.Running
        UI.Run(Sub() Call New Tool().ExportExcel(New DataTable, "missing" & U() & "\export"))
        Assert.StartsWith("An error occured!", UI.Messages.Single())
        Assert.Equal(running, Microsoft.Office.Interop.Excel.Application.Running)
    End Sub

    <Fact>
    Public Sub SaveAndDuplicateRefuseAnExistingSkuOrMyobCode()
        Dim brand = "DUP" & U()
        Dim codes = NewItem(brand, "DP", "Fan " & brand, "SKU" & brand, "10")
        UI.Run(Sub()
                   Dim f = My.Forms.FrmItemMaintenance
                   f.Show()
                   f.txtItemName.Text = "Other"
                   f.cboBrand.Text = brand
                   f.txtSKU.Text = "NEW" & brand
                   f.txtMYOB.Text = "SKU" & brand
                   f.btnSave.PerformClick()
                   Assert.Contains("You cannot proceed this transaction, SKU CODE or MYOB CODE is alredy existing.", UI.Messages)

                   f.cboBrandSearch.SelectedItem = brand
                   f.btnLoad.PerformClick()
                   f.d.CurrentCell = f.d("itemcode", 0)
                   UI.Invoke(f, "d_MouseDoubleClick", f.d, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
                   UI.Messages.Clear()
                   f.btnDuplicate.PerformClick()
                   Assert.Contains("You cannot proceed this transaction, SKU CODE or MYOB CODE is alredy existing.", UI.Messages)
                   Assert.Equal(4, Rows("SELECT id FROM ItemMaster WHERE brand = @p0", brand).Rows.Count)

                   f.txtSKU.Text = "COPY" & brand
                   f.txtMYOB.Text = "COPY" & brand
                   f.btnDuplicate.PerformClick()
                   Dim copies = Rows("SELECT itemcode, itemname FROM ItemMaster WHERE SKUCODE = @p0 ORDER BY id", "COPY" & brand)
                   Assert.Equal(4, copies.Rows.Count)
                   Assert.Equal("Fan " & brand, copies.Rows(0)(1))
                   Assert.EndsWith("D", CStr(copies.Rows(3)(0)))
                   Assert.DoesNotContain(CStr(copies.Rows(0)(0)), codes)
               End Sub)
    End Sub

    <Fact>
    Public Sub VendorWithTwoAddressesAndAnF5BrandLoadsBack()
        Dim brand = "VEN" & U()
        NewItem(brand, "VN", "Pot " & brand, "SKU" & brand, "10")
        Dim contact = NewUser("Contact " & brand, "PURCHASING")
        Dim name = "Vendor " & brand
        UI.Run(Sub()
                   Dim f = My.Forms.frmVendorMaintenance
                   f.Show()
                   Assert.True(f.chkStat.Checked)
                   f.txtVenName.Text = name
                   f.btnAddAddrss.PerformClick()
                   f.btnAddAddrss.PerformClick()
                   f.btnAddAddrss.PerformClick()
                   f.dDet("Addrss", 0).Value = "1 First St"
                   f.dDet("cboContPerson", 0).Value = contact
                   f.dDet("Addrss", 1).Value = "2 Second St"
                   f.dDet("ContN", 1).Value = "555-2"
                   UI.Invoke(f, "dDet_CellContentClick", f.dDet, New DataGridViewCellEventArgs(f.dDet.Columns("btnDelete").Index, 2))
                   Assert.Equal(2, f.dDet.Rows.Count)
                   f.dDet.CurrentCell = f.dDet("Addrss", 1)
                   UI.OnShow("frmViewBrand", Sub(b) Pick(b, "brand", brand))
                   UI.Invoke(f, "dDet_KeyDown", f.dDet, New KeyEventArgs(Keys.F5))
                   Assert.Equal(brand, f.dDet("cboBrand", 1).Value)
                   f.btnSave.PerformClick()
                   Assert.Contains("Vendor successfully added.", UI.Messages)
                   ' pbclose disposes the form, so My.Forms hands out a new instance below.
                   UI.Invoke(f, "pbclose_Click", f.pbclose, EventArgs.Empty)

                   Dim g = My.Forms.frmVendorMaintenance
                   g.Show()
                   g.txtSearch.Text = name
                   UI.Invoke(g, "txtSearch_KeyDown", g.txtSearch, New KeyEventArgs(Keys.Enter))
                   Assert.Equal(1, g.d2.Rows.Count)
                   Assert.Equal("Active", g.d2("Status", 0).Value)
                   g.d2.CurrentCell = g.d2("VendorName", 0)
                   UI.Invoke(g, "d2_CellDoubleClick", g.d2, New DataGridViewCellEventArgs(1, 0))
                   Assert.Equal(name, g.txtVenName.Text)
                   Assert.Equal(2, g.dDet.Rows.Count)
                   Assert.Equal(contact, g.dDet("cboContPerson", 0).Value)
                   Assert.Equal("2 Second St", g.dDet("Addrss", 1).Value)
                   Assert.Equal("555-2", g.dDet("ContN", 1).Value)
                   Assert.Equal(brand, g.dDet("cboBrand", 1).Value)

                   ' Deleting a saved address is expected to remove it from VendorAdd at once,
                   ' without another save.
                   UI.Invoke(g, "dDet_CellContentClick", g.dDet, New DataGridViewCellEventArgs(g.dDet.Columns("btnDelete").Index, 0))
                   Assert.Equal(1, g.dDet.Rows.Count)
                   Assert.Equal(1, Rows("SELECT a.Docentry FROM VendorAdd a JOIN VendorMaint v ON v.VendorCode = a.VendorCode WHERE v.VendorName = @p0", name).Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub VendorSaveIsOneTransaction()
        Dim name = "Vendor " & U()
        Dim other = "Vendor " & U()
        NewVendor(name, "")
        Dim dal As New VendorDAL
        Dim addr As New VendorAdd With {.DocEntry = "0", .Addrss = "refused"}
        Assert.False(dal.SaveVendor(New VendorMaint With {.VendorName = name, .Stat = 1}, New List(Of VendorAdd) From {addr}))
        Assert.Equal("Vendor already exist.", dal.ErrorMessage)
        Assert.Equal(0, Rows("SELECT Docentry FROM VendorAdd WHERE Addrss = 'refused'").Rows.Count)

        Dim otherCode = NewVendor(other, "")
        Assert.False(dal.SaveVendor(New VendorMaint With {.VendorCode = otherCode, .VendorName = name, .Stat = 1}, New List(Of VendorAdd)))
        Assert.Equal(1, Rows("SELECT VendorCode FROM VendorMaint WHERE VendorName = @p0", other).Rows.Count)

        Dim bad As New VendorAdd With {.DocEntry = "x", .Addrss = "bad"}
        Assert.False(dal.SaveVendor(New VendorMaint With {.VendorName = "Rolled " & name, .Stat = 1}, New List(Of VendorAdd) From {bad}))
        Assert.Equal(0, Rows("SELECT VendorCode FROM VendorMaint WHERE VendorName = @p0", "Rolled " & name).Rows.Count)
    End Sub

    <Fact>
    Public Sub VendorDetailsAreThoseOfTheGivenVendor()
        Dim name = "Vendor " & U()
        NewVendor("Other " & name, "")
        Dim code = NewVendor(name, "")
        Dim found = New VendorDAL().GetVendorDetailsByID(code).Rows.Cast(Of DataRow)
        Assert.Equal({name & " street"}, found.Select(Function(r) CStr(r("Addrss"))))
    End Sub
End Class
