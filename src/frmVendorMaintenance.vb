' Maintains vendors and their addresses. The top grid d2 lists vendors found by code or name.
' Double-clicking a vendor fills the header fields and the address grid dDet. Save gathers the
' header and every address row that has text into one VendorBL.SaveVendor call, then clears the
' editor and reloads the list. The contact-person and brand lists are reloaded before address rows
' are filled or added, so their combo cells have items to match.
Namespace InventorySystem
Public Class frmVendorMaintenance
    Private Sub frmVendorMaintenance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call LoadVendor()
        ' Resets the editor to a blank vendor with Status checked.
        Call setDefault()
    End Sub
    Public Sub setDefault()
        txtVenCode.Text = ""
        txtVenName.Text = ""
        chkStat.Checked = True
        dDet.Rows.Clear()

    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If String.IsNullOrEmpty(txtVenName.Text) Then
            MsgBox("Vendor name is required!")
            Exit Sub
        End If
        Dim dialogResult As DialogResult = MessageBox.Show("Are you sure you want to save?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If dialogResult = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim vendorLogic As New VendorBL(New VendorDAL)
        Dim ListAddress As New List(Of VendorAdd)
        Dim vMaint As VendorMaint = New VendorMaint
        ' A blank code, as left by setDefault or New, is sent as 0; otherwise the text in the code
        ' box is used.
        vMaint.VendorCode = If(String.IsNullOrEmpty(txtVenCode.Text), 0, txtVenCode.Text)
        vMaint.VendorName = txtVenName.Text
        vMaint.Stat = If(chkStat.Checked, 1, 0)
        vMaint.EnBy = empName
        ' Rows whose Addrss is empty are skipped. In VB a never-edited cell's Nothing compares
        ' equal to "", so such a row is skipped too.
        For i = 0 To dDet.Rows.Count - 1
            If dDet("Addrss", i).Value <> "" Then
                Dim userLogic As New UserBL(New userMaster)
                Dim user As userMaster
                ' The contact cell holds an employee name, which is looked up here to get its id.
                ' If no user matches, ContP becomes 0.
                user = userLogic.GetUserByName(Convert.ToString(dDet("cboContPerson", i).Value))
                Dim addObj As New VendorAdd
                ' Convert.ToInt32 turns an empty cell into 0, so rows added with Add Address go to
                ' the save with Docentry 0.
                addObj.DocEntry = Convert.ToInt32(dDet("Docentry", i).Value)
                addObj.Addrss = Convert.ToString(dDet("Addrss", i).Value)
                addObj.ContP = If(user Is Nothing, 0, user.id)
                addObj.ContN = Convert.ToString(dDet("ContN", i).Value)
                addObj.Email = Convert.ToString(dDet("Email", i).Value)
                addObj.Brand = Convert.ToString(dDet("cboBrand", i).Value)
                ListAddress.Add(addObj)
            End If

        Next
        ' On success the editor is cleared and the list reloaded, so a newly saved vendor appears
        ' in d2.
        If vendorLogic.SaveVendor(vMaint, ListAddress) Then
            Call setDefault()
            Call LoadVendor()
        End If
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        Call setDefault()
    End Sub

    Private Sub btnAddAddrss_Click(sender As Object, e As EventArgs) Handles btnAddAddrss.Click
        ' The new row has no Docentry, which makes its delete a grid-only removal.
        dDet.Rows.Add()
        dDet("btnDelete", dDet.Rows.Count - 1).Value = "Delete"
        ' Both lists are rebuilt on every added row.
        Call LoadBrand()
        Call LoadContactPerson()

    End Sub

    Private Sub pbclose_Click(sender As Object, e As EventArgs) Handles pbclose.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub dDet_KeyDown(sender As Object, e As KeyEventArgs) Handles dDet.KeyDown
        If e.KeyCode = Keys.F5 Then
            ' The form's name is put in vFind before frmViewBrand opens modally.
            vFind = Me.Name
            frmViewBrand.ShowDialog()

        End If
    End Sub

    Private Sub btnLoad_Click(sender As Object, e As EventArgs) Handles btnLoad.Click
        Call LoadVendor()
    End Sub

    Public Sub LoadVendor()
        Dim vend As New VendorBL(New VendorDAL)
        ' The checkbox picks whether txtSearch is matched as a vendor code or as a name.
        Dim dt As DataTable = vend.GetVendorList(chkByVencode.Checked, txtSearch.Text)
        d2.Rows.Clear()
        Dim row As DataRow
        Dim i As Integer
        For Each row In dt.Rows
            d2.Rows.Add()
            i = d2.Rows.Count - 1
            d2("VendorCode", i).Value = row("VendorCode")
            d2("VendorName", i).Value = row("Vendorname")
            ' Any Stat above zero shows as Active. Zero or a negative value shows as Deactivated.
            d2("Status", i).Value = If(Convert.ToInt32(row("Stat")) > 0, "Active", "Deactivated")
        Next
        Me.lblResultsFound.Text = " Results found (" & d2.Rows.Count & ")"
    End Sub

    Public Sub LoadAddress()
        ' This needs a current row in d2. The double-click handler checks that the grid is not
        ' empty first.
        Me.txtVenCode.Text = d2("VendorCode", d2.CurrentRow.Index).Value
        Me.txtVenName.Text = d2("VendorName", d2.CurrentRow.Index).Value
        Dim vendorLogic As New VendorBL(New VendorDAL)
        ' The code box must hold a number here, or Convert.ToInt32 throws.
        Dim dt As DataTable = vendorLogic.GetVendorAddressList(Convert.ToInt32(txtVenCode.Text))
        dDet.Rows.Clear()
        Dim row As DataRow
        Dim i As Integer
        For Each row In dt.Rows
            dDet.Rows.Add()
            i = dDet.Rows.Count - 1
            dDet("Docentry", i).Value = row("Docentry")
            dDet("Addrss", i).Value = row("Addrss")
            ' The stored ContP value is placed straight into the contact cell.
            dDet("cboContPerson", i).Value = row("ContP")
            dDet("Email", i).Value = row("Email")
            dDet("ContN", i).Value = row("ContN")
            dDet("cboBrand", i).Value = row("bRAND")
            dDet("btnDelete", i).Value = "Delete"
        Next
    End Sub

    Private Sub d2_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles d2.CellDoubleClick
        If d2.Rows.Count = 0 Then Exit Sub
        If e.RowIndex = -1 Then Exit Sub
        ' The lists are filled before LoadAddress, so the loaded cell values can match combo
        ' items.
        Call LoadContactPerson()
        Call LoadBrand()
        Call LoadAddress()
    End Sub

    Private Sub dDet_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dDet.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        ' Only clicks in the btnDelete column act. Other cell content clicks do nothing.
        If dDet.Columns(e.ColumnIndex).Name = "btnDelete" Then
            Dim dialogResult As DialogResult = MessageBox.Show("Are you sure you want to delete this address?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If dialogResult = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            Dim vendorLogic As New VendorBL(New VendorDAL)
            ' A saved row leaves the grid only when the removal reports success. An unsaved row
            ' (Docentry 0) has nothing to delete and leaves at once.
            Dim res As Boolean = Convert.ToInt32(dDet("Docentry", e.RowIndex).Value) = 0 OrElse vendorLogic.RemoveVendorAddressByDocentry(Convert.ToInt32(dDet("Docentry", e.RowIndex).Value))
            If res Then
                dDet.Rows.RemoveAt(e.RowIndex)
            End If
        End If
    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the search box runs the same search as the Load button.
            btnLoad.PerformClick()
        End If
    End Sub
    Public Sub LoadContactPerson()
        Try
            Dim userLogic As New UserBL(New userMaster)
            Dim users As Collections.Generic.List(Of userMaster) = userLogic.GetUserList()
            ' "--Select Contact Person--" maps to "0", matching the 0 used when no user is found
            ' on save.
            Dim list As New Dictionary(Of String, String)
            ' A second employee with the same name replaces the first in the list, so every
            ' employee still reaches the combo.
            list.Add("--Select Contact Person--", "0")
            cboContPerson.Items.Clear()
            For Each emp As userMaster In users
                list(emp.empname) = emp.id
                cboContPerson.Items.Add(emp.empname)
            Next

        Catch ex As Exception
            ' A failure here shows the message and leaves the list as it was when the error
            ' occurred.
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Sub LoadBrand()
        Try
            Using _sqlHelper As New sqlHelper
                ' Brands come from itemmaster as distinct values, leaving out null and empty ones.
                Dim dt As DataTable = _sqlHelper.getdt("Select distinct brand from itemmaster where isnull(brand,'') <> ''")
                cboBrand.Items.Clear()
                ' The placeholder is always the first item, ahead of the brands.
                cboBrand.Items.Add("--Select Brand--")
                For Each row As DataRow In dt.Rows
                    cboBrand.Items.Add(row("brand"))
                Next
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Handling DataError, even with an empty body, stops the grid's default error dialog. That
    ''' dialog would otherwise appear when a cell value is not among its combo items.
    ''' </summary>
    Private Sub dDet_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dDet.DataError

    End Sub
End Class
End Namespace
