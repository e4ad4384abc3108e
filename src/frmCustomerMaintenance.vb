' Maintains customers as a header (name, group, active flag) plus any number of address rows, all
' on one form. Lookup lists for group, division, order type, sales person, terms and payer are
' bound to combo boxes on load. Each list is a dictionary of display text to code, with a leading
' placeholder and a trailing "add" entry; choosing that entry opens the matching maintenance
' dialog and then rebuilds the list. Picking a customer in grid d fills the header and lists its
' addresses in grid dBR, and double-clicking an address loads it into the address fields. Saves go
' through CustomerBL over CustomerDAL, while most reads open their own SqlConnection on cnStrLive
' for one query and dispose it.
Imports System.Data.SqlClient
Namespace InventorySystem
''' <summary>
''' The form's controls are its shared state: txtCUSTID holds the current header's Docentry, which
''' LoadFlds, LoadAddressList and btnAddAdd all read, and txtAddcode holds the current address's
''' CustomerCode.
''' </summary>
Public Class frmCustomerMaintenance

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Dispose()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' Searching goes through CustomerBL; the inline query in LoadTbl is called only from the
        ' Load handler.
        LoadCustomer()
    End Sub


    Private Sub frmCustomerMaintenance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' txtSearch is still empty here, so LoadTbl lists every customer header before the combo
        ' lists are bound.
        LoadTbl()
        loadDiv()
        LoadGroup()
        LoadOrdrType()
        loadSLSPr()
        LoadTerms()
        loadPyr()
    End Sub

    ''' <summary>
    ''' Resets only the address-side fields and leaves txtCUSTID, txtCUSTNAME and cboGroupCode
    ''' alone, so it can run between addresses of the same customer. Each combo goes back to its
    ''' placeholder by the value "0". The Items.Count checks skip that step while a list is still
    ''' unbound. New addresses default to active.
    ''' </summary>
    Sub clrfldsAdd()
        txtAddcode.Text = ""
        txtAddrss.Text = ""
        txtCheckLim.Text = ""
        txtCredLimit.Text = ""
        txtEmail.Text = ""
        txtMobile.Text = ""
        txtOwner.Text = ""
        txtPosName.Text = ""
        txtRemarks.Text = ""
        txtReqSL.Text = ""
        txtSL.Text = ""
        txttelNo.Text = ""
        txtTradename.Text = ""
        chkAddStat.Checked = True
        cboDivision.Text = ""
        If cboDivision.Items.Count > 0 Then
            cboDivision.SelectedValue = "0"
        End If

        cboOrdType.Text = ""
        If cboOrdType.Items.Count > 0 Then
            cboOrdType.SelectedValue = "0"
        End If
        cboPayerName.Text = ""
        If cboPayerName.Items.Count > 0 Then
            cboPayerName.SelectedValue = "0"
        End If
        cboSalesPerson.Text = ""
        If cboSalesPerson.Items.Count > 0 Then
            cboSalesPerson.SelectedValue = "0"
        End If
        cboTerms.Text = ""
        If cboTerms.Items.Count > 0 Then
            cboTerms.SelectedValue = "0"
        End If

    End Sub
    ''' <summary>
    ''' Fills grid d with the Docentry and name of matching headers, using id as the index of the
    ''' row just added. Single quotes in the search text are doubled before being spliced into the
    ''' LIKE: O'Neil becomes '%O''Neil%'. An empty search leaves only where 1=1, so all headers are
    ''' returned.
    ''' </summary>
    Sub LoadTbl()
        Dim cn As New SqlClient.SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If

        Dim sqlbin As String
        sqlbin = "Select Docentry,CustomerName,isActive,GroupCode From [dbo].[CustMasterHdr] where 1=1 "

        If txtSearch.Text <> "" Then
            sqlbin = sqlbin & " and Customername like '%" & txtSearch.Text.Replace("'", "''") & "%' "
        End If

        Dim cmdBin As New SqlClient.SqlCommand(sqlbin, cn)
        Dim id As Integer = 0
        Dim drBin As SqlClient.SqlDataReader

        drBin = cmdBin.ExecuteReader
        ' Clearing first means a search with no hits shows an empty grid rather than the previous
        ' result.
        d.Rows.Clear()
        If drBin.HasRows Then
            While drBin.Read
                d.Rows.Add()

                d.Item("Code", id).Value = drBin.Item("DocEntry")
                d.Item("Desc", id).Value = drBin.Item("CustomerName")
                id = id + 1
            End While
        End If
        drBin = Nothing

        cmdBin.Dispose()
        cmdBin = Nothing
        cn.Dispose()
        cn = Nothing
    End Sub
    ''' <summary>
    ''' Reloads the header fields from CustMasterHdr for the id in txtCUSTID, then reloads the
    ''' address grid. The address reload happens even when no header row matched; in that case the
    ''' header fields keep their old values.
    ''' </summary>
    Sub LoadFlds()
        Dim cn As New SqlClient.SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If

        Dim sqlbin As String

        sqlbin = "Select Docentry,CustomerName,isActive,GroupCode From [dbo].[CustMasterHdr] where Docentry = @Docentry "

        Dim cmdBin As New SqlClient.SqlCommand(sqlbin, cn)
        cmdBin.Parameters.AddWithValue("@Docentry", txtCUSTID.Text)
        Dim drBin As SqlClient.SqlDataReader

        drBin = cmdBin.ExecuteReader
        If drBin.HasRows Then
            drBin.Read()

            txtCUSTNAME.Text = drBin.Item("CustomerName")
            ' A null GroupCode puts literal text into the combo instead of selecting one of its
            ' entries.
            If IsDBNull(drBin.Item("GroupCode")) Then
                cboGroupCode.Text = "Select Grand Father"
            Else
                cboGroupCode.Text = GetGroupcode("GroupName", "Groupcode", drBin.Item("GroupCode"))
            End If

            chkStat.Checked = False
            ' Only an IsActive of exactly 1 checks the box; any other value leaves it cleared.
            If drBin.Item("IsActive") = 1 Then
                chkStat.Checked = True
            End If
        End If

        cmdBin.Dispose()
        cmdBin = Nothing
        cn.Dispose()
        cn = Nothing

        LoadAddressList()
    End Sub

    ''' <summary>
    ''' Lists the detail rows whose BaseEntry is the current customer id and whose Branch contains
    ''' the text of txtSearchBr. With an empty branch search the pattern is '%%', which matches
    ''' every non-null branch. Dtlcode carries customerCode, which dBR_MouseDoubleClick reads back
    ''' to load a single address.
    ''' </summary>
    Sub LoadAddressList()
        Dim cn As New SqlClient.SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If

        Dim sqlbin As String

        sqlbin = "Select " & _
        "        CustomerCode, BaseEntry, Branch, " & _
        "        Address, TraderName, Owner, PayerCode, " & _
        "        PayerDescription, Division, Method, " & _
        "        SalesPerson, SalesPosition, Mobile, " & _
        "        Telephone, EmailAddress, OrderType, " & _
        "        Terms, CreditLimit, CheckLimit, ReqSL, " & _
        "        SL, Remarks, CreateBy, CreateDate, " & _
        "        UpdateBy, UpdateDate, isActive From [dbo].[CustMasterDtl] where baseEntry = '" & txtCUSTID.Text.Replace("'", "''") & "' and branch like '%" & txtSearchBr.Text.Replace("'", "''") & "%' "
        Dim cmdBin As New SqlClient.SqlCommand(sqlbin, cn)
        Dim drbin As SqlClient.SqlDataReader
        Dim id As Integer
        drbin = cmdBin.ExecuteReader
        id = 0
        dBR.Rows.Clear()
        If drbin.HasRows Then
            While drbin.Read
                dBR.Rows.Add()
                dBR.Item("Dtlcode", id).Value = drbin.Item("customerCode")
                dBR.Item("AddName", id).Value = drbin.Item("TraderName")
                dBR.Item("DtlName", id).Value = drbin.Item("Branch")
                id = id + 1
            End While
        End If

        cmdBin.Dispose()
        cmdBin = Nothing
        cn.Dispose()
        cn = Nothing

    End Sub
    ''' <summary>
    ''' Loads one address, chosen by the CustomerCode in txtAddcode, into the address fields,
    ''' selecting combo entries by their stored codes. txtPosName, txtMobile, txtEmail and txttelNo
    ''' are not set here; dBR_MouseDoubleClick fills them afterwards through LoadSlsprDet.
    ''' </summary>
    Sub Loaddtl()
        Dim cn As New SqlClient.SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If

        Dim sqlbin As String

        sqlbin = "Select " & _
        "        CustomerCode, BaseEntry, Branch,         Address, TraderName, Owner, PayerCode,         PayerDescription, Division, Method,         SalesPerson, SalesPosition, Mobile,         Telephone, EmailAddress, OrderType,         Terms, CreditLimit, CheckLimit, ReqSL,         SL, Remarks, CreateBy, CreateDate,         UpdateBy, UpdateDate, isActive From [dbo].[CustMasterDtl] where CustomerCode = @CustomerCode "

        Dim cmdBin As New SqlClient.SqlCommand(sqlbin, cn)
        cmdBin.Parameters.AddWithValue("@CustomerCode", txtAddcode.Text)
        Dim drBin As SqlClient.SqlDataReader

        drBin = cmdBin.ExecuteReader
        If drBin.HasRows Then
            drBin.Read()
            txtAddcode.Text = drBin.Item("CustomerCode")
            txtAddrss.Text = drBin.Item("Address")
            txtTradename.Text = drBin.Item("TraderName")
            txtOwner.Text = drBin.Item("Owner")
            cboPayerName.SelectedValue = drBin.Item("PayerCode")
            cboDivision.SelectedValue = drBin.Item("Division")
            cboSalesPerson.SelectedValue = drBin.Item("SalesPerson")
            ' OrderType is matched against order type names, because LoadOrdrType uses the name as
            ' both key and value.
            cboOrdType.SelectedValue = drBin.Item("OrderType")
            cboTerms.SelectedValue = drBin.Item("Terms")
            txtCredLimit.Text = drBin.Item("CreditLimit")
            txtCheckLim.Text = drBin.Item("CheckLimit")
            txtReqSL.Text = drBin.Item("ReqSL")
            txtSL.Text = drBin.Item("SL")
            txtRemarks.Text = drBin.Item("Remarks")
            ' The box is checked only when isActive equals 1.
            chkAddStat.Checked = drBin.Item("isActive") = 1
        End If

        cmdBin.Dispose()
        cmdBin = Nothing
        cn.Dispose()
        cn = Nothing
    End Sub
    ''' <summary>
    ''' Saves only the header; addresses are saved separately by btnAddAdd. An empty name returns
    ''' without a message, and answering No to the prompt also cancels.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        If txtCUSTNAME.Text = "" Then
            Exit Sub
        End If
        If MsgBox("Are you sure to save?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim cb As New CustomerBL(New CustomerDAL)

        Dim c As New CustMasterHdr

        ' An empty id becomes Docentry 0; other text goes through CInt, so "15" gives 15 and
        ' non-numeric text throws.
        c.Docentry = If(String.IsNullOrEmpty(txtCUSTID.Text), 0, CInt(txtCUSTID.Text))
        c.CustomerName = txtCUSTNAME.Text
        c.GroupCode = cboGroupCode.SelectedValue
        c.isActive = If(chkStat.Checked = True, 1, 0)

        ' On success, txtCUSTID takes c.Docentry as it stands after the call, and LoadFlds reloads
        ' the header and its address list by that id.
        If cb.SaveCustomerHeader(c) Then
            MsgBox("Successfully Saved!")
            txtCUSTID.Text = c.Docentry
            LoadFlds()
        End If
    End Sub

    ''' <summary>
    ''' Clears the header fields, the address fields and the address grid for a new customer.
    ''' LoadGroup rebinds the group list and reselects its placeholder.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        txtCUSTID.Text = ""
        txtCUSTNAME.Text = ""
        chkStat.Checked = True
        LoadGroup()
        clrfldsAdd()
        dBR.Rows.Clear()
    End Sub


    Private Sub btnNewAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewAdd.Click
        clrfldsAdd()
    End Sub

    ''' <summary>
    ''' Builds the same group list as LoadGroup, but with different placeholder text and with 0
    ''' rather than 999 as the value of the "Add Grand Father.." entry.
    ''' </summary>
    Sub LoadGrp()
        Dim cn As New SqlClient.SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If

        Dim sqlbin As String
        sqlbin = "Select GroupCode,Groupname From [dbo].[GrpCode] where stat = 1  "

        Dim cmdBin As New SqlClient.SqlCommand(sqlbin, cn)
        Dim drBin As SqlClient.SqlDataReader

        Dim dbin As New Dictionary(Of String, String)

        dbin.Add("--Select Groupcode--", 0)

        drBin = cmdBin.ExecuteReader
        If drBin.HasRows Then
            While drBin.Read
                dbin.Add(drBin.Item("Groupname"), drBin.Item("GroupCode"))
            End While
        End If
        cmdBin.Dispose()
        cmdBin = Nothing
        cn.Dispose()
        cn = Nothing


        dbin.Add("Add Grand Father..", 0)
        cboGroupCode.DataSource = New BindingSource(dbin, Nothing)
        cboGroupCode.DisplayMember = "key"
        cboGroupCode.ValueMember = "value"
    End Sub


    ''' <summary>
    ''' The add entry is recognised by its text, since its value 0 equals the placeholder's value.
    ''' The dialog is modal, so loadDiv runs after it closes and picks up any new division.
    ''' </summary>
    Private Sub cboDivision_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDivision.SelectedIndexChanged
        If cboDivision.Text = "Add New Division" Then
            frmDivisionMaintenance.ShowDialog()
            loadDiv()
        End If
    End Sub

    ''' <summary>
    ''' Binds cboDivision to a dictionary of division name to DivCode for active divisions, between
    ''' the placeholder and the add entry. The names are dictionary keys, so two active divisions
    ''' with the same name make Add throw.
    ''' </summary>
    Sub loadDiv()
        Dim cn As New SqlClient.SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If

        Dim sqlbin As String
        sqlbin = "Select DivCode,divName From DivHdr where stat = 1  "

        Dim cmdBin As New SqlClient.SqlCommand(sqlbin, cn)
        Dim drBin As SqlClient.SqlDataReader


        Dim dbin As New Dictionary(Of String, String)

        dbin.Add("--Select Division--", 0)

        drBin = cmdBin.ExecuteReader
        If drBin.HasRows Then
            While drBin.Read
                dbin.Add(drBin.Item("Divname"), drBin.Item("DivCode"))
            End While
        End If
        cmdBin.Dispose()
        cmdBin = Nothing
        cn.Dispose()
        cn = Nothing


        dbin.Add("Add New Division", 0)
        cboDivision.DataSource = New BindingSource(dbin, Nothing)
        cboDivision.DisplayMember = "key"
        cboDivision.ValueMember = "value"

    End Sub

    ''' <summary>
    ''' Index 0 is the placeholder and loads nothing. Any other entry, apart from the add entry
    ''' caught by its text, fills the sales person's position and contact fields.
    ''' </summary>
    Private Sub cboSalesPerson_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSalesPerson.SelectedIndexChanged
        If cboSalesPerson.Text = "Add New Sales Person" Then

            frmUserMaintenance.ShowDialog()
            loadSLSPr()
        Else
            If cboSalesPerson.SelectedIndex = 0 Then
                Exit Sub
            Else

                LoadSlsprDet(cboSalesPerson.SelectedValue)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies one active sales person's position, mobile, email and telephone into the address
    ''' fields; an empty code exits before any connection opens. Convert.ToString turns null columns
    ''' into empty strings. If no row matches, the fields keep their current values.
    ''' </summary>
    Sub LoadSlsprDet(ByVal slsCode As String)
        If String.IsNullOrEmpty(slsCode) Then
            Exit Sub
        End If
        Dim cn As New SqlClient.SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If

        Dim sqlbin As String
        sqlbin = "Select empid,empname,position,emailadd,mobileno,telno from userMaster wHERE uType = 'SALES PERSON' and status = 'ACTIVE'" & _
        " and empid = @empid"

        Dim cmdBin As New SqlClient.SqlCommand(sqlbin, cn)
        cmdBin.Parameters.AddWithValue("@empid", slsCode)
        Dim drBin As SqlClient.SqlDataReader

        drBin = cmdBin.ExecuteReader
        If drBin.HasRows Then
            drBin.Read()
            txtPosName.Text = Convert.ToString(drBin.Item("position"))
            txtMobile.Text = Convert.ToString(drBin.Item("mobileno"))
            txtEmail.Text = Convert.ToString(drBin.Item("emailadd"))
            txttelNo.Text = Convert.ToString(drBin.Item("telno"))

        End If

        cmdBin.Dispose()
        cmdBin = Nothing
        cn.Dispose()
        cn = Nothing

    End Sub
    ''' <summary>
    ''' Rebuilds the payer list from active PyrMaint rows, read with nolock. The add entry's value
    ''' is "999", and the placeholder is reselected afterwards by its value "0".
    ''' </summary>
    Sub loadPyr()
        Dim cn As New SqlClient.SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If

        Dim sqlbin As String
        sqlbin = " Select PayerCode,PayerDesc From [dbo].[PyrMaint] (nolock) where stat = 1  "

        Dim cmdBin As New SqlClient.SqlCommand(sqlbin, cn)
        Dim drBin As SqlClient.SqlDataReader
        cboPayerName.DataSource = Nothing

        Dim dbin As New Dictionary(Of String, String)

        dbin.Add("--Select Payer--", 0)


        drBin = cmdBin.ExecuteReader
        If drBin.HasRows Then
            While drBin.Read
                dbin.Add(drBin.Item("PayerDesc"), drBin.Item("PayerCode"))
            End While
        End If
        drBin.Close()
        cmdBin.Dispose()
        cmdBin = Nothing
        cn.Dispose()
        cn = Nothing


        dbin.Add("Add New Payer", "999")
        cboPayerName.DataSource = New BindingSource(dbin, Nothing)
        cboPayerName.DisplayMember = "key"
        cboPayerName.ValueMember = "value"
        If cboPayerName.Items.Count > 0 Then
            cboPayerName.SelectedValue = "0"
        End If

    End Sub

    ''' <summary>
    ''' Maps employee name to empid for active sales persons, so a repeated name makes Add throw.
    ''' Unlike loadPyr, it does not reselect the placeholder after binding.
    ''' </summary>
    Sub loadSLSPr()
        Dim cn As New SqlClient.SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If

        Dim sqlbin As String
        sqlbin = "Select empid,empname,position,emailadd,mobileno,telno from userMaster wHERE uType = 'SALES PERSON' and status = 'ACTIVE'"

        Dim cmdBin As New SqlClient.SqlCommand(sqlbin, cn)
        Dim drBin As SqlClient.SqlDataReader

        Dim dbin As New Dictionary(Of String, String)

        dbin.Add("--Select Sales Person--", "0")

        drBin = cmdBin.ExecuteReader
        If drBin.HasRows Then
            While drBin.Read
                dbin.Add(drBin.Item("empname"), drBin.Item("empid"))

            End While
        End If
        cmdBin.Dispose()
        cmdBin = Nothing
        cn.Dispose()
        cn = Nothing

        dbin.Add("Add New Sales Person", "999")

        cboSalesPerson.DataSource = New BindingSource(dbin, Nothing)
        cboSalesPerson.DisplayMember = "key"
        cboSalesPerson.ValueMember = "value"
    End Sub
    ''' <summary>
    ''' Same add-entry pattern as the division list: the entry's text opens frmTerms modally, then
    ''' the terms list is rebuilt.
    ''' </summary>
    Private Sub cboTerms_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTerms.SelectedIndexChanged
        If cboTerms.Text = "Add New Terms" Then
            frmTerms.ShowDialog()
            LoadTerms()
        End If
    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSearch.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' A double-click on the customer grid reuses btnSelect; an empty grid returns first.
    ''' </summary>
    Private Sub d_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles d.MouseDoubleClick
        If d.Rows.Count = 0 Then
            Exit Sub
        End If
        btnSelect.PerformClick()
    End Sub

    ''' <summary>
    ''' Opens the customer in the current grid row. LoadGroup runs before the header is fetched, so
    ''' the group combo already holds its entries when SelectedValue is set from ch.GroupCode.
    ''' Convert.ToBoolean checks the box for any nonzero isActive. The address fields are then
    ''' cleared and the address grid refilled through btnSearchAddress.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        If d.CurrentRow Is Nothing Then
            Exit Sub
        End If
        txtCUSTID.Text = d.Item("Code", d.CurrentRow.Index).Value
        LoadGroup()
        Dim cb As New CustomerBL(New CustomerDAL)
        Dim ch As CustMasterHdr = cb.GetCustomerHeaderByCode(txtCUSTID.Text)

        txtCUSTNAME.Text = ch.CustomerName

        cboGroupCode.SelectedValue = Convert.ToString(ch.GroupCode)
        chkStat.Checked = Convert.ToBoolean(ch.isActive)

        clrfldsAdd()
        btnSearchAddress.PerformClick()
    End Sub

    ''' <summary>
    ''' clrfldsAdd runs first, so fields that Loaddtl does not set cannot keep values from the
    ''' previous address. LoadSlsprDet then uses the sales person that Loaddtl selected.
    ''' </summary>
    Private Sub dBR_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dBR.MouseDoubleClick
        If dBR.Rows.Count = 0 Then
            Exit Sub
        End If
        clrfldsAdd()
        txtAddcode.Text = dBR.Item("Dtlcode", dBR.CurrentRow.Index).Value
        Loaddtl()
        LoadSlsprDet(cboSalesPerson.SelectedValue)


    End Sub

    ''' <summary>
    ''' Inserts or updates one address for the current customer. The checks run in this order: an
    ''' empty address returns silently, the prompt may cancel, and only then is a missing customer
    ''' id reported.
    ''' </summary>
    Private Sub btnAddAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAdd.Click
        If txtAddrss.Text = "" Then
            Exit Sub
        End If
        If MsgBox("Are you sure to save?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        If String.IsNullOrEmpty(txtCUSTID.Text) Then
            MsgBox("Customer is required!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim cb As CustomerBL = CustomerInstance()

        Dim detail As New CustMasterDtl
        ' An empty txtAddcode gives CustomerCode 0, as with the header id; an address opened
        ' through the grid keeps the code that Loaddtl put there.
        detail.CustomerCode = If(String.IsNullOrEmpty(txtAddcode.Text), 0, CInt(txtAddcode.Text))
        detail.BaseEntry = txtCUSTID.Text
        ' Branch and Address both take txtAddrss, so the branch search in LoadAddressList
        ' effectively matches on the address text.
        detail.Branch = txtAddrss.Text
        detail.Address = txtAddrss.Text
        detail.TraderName = txtTradename.Text
        detail.Owner = txtOwner.Text
        detail.PayerCode = cboPayerName.SelectedValue
        detail.PayerDescription = cboPayerName.Text
        detail.Division = cboDivision.SelectedValue
        detail.SalesPerson = cboSalesPerson.SelectedValue
        detail.SalesPosition = txtPosName.Text
        detail.Mobile = txtMobile.Text
        detail.Telephone = txttelNo.Text
        detail.EmailAddress = txtEmail.Text
        detail.OrderType = cboOrdType.SelectedValue
        detail.Terms = cboTerms.SelectedValue
        detail.CreditLimit = txtCredLimit.Text
        detail.CheckLimit = txtCheckLim.Text
        detail.ReqSL = txtReqSL.Text
        detail.SL = txtSL.Text
        detail.Remarks = txtRemarks.Text
        detail.CreateBy = EmployeeName
        detail.isActive = If(chkAddStat.Checked = True, 1, 0)

        ' After a successful save the list is reloaded and the fields are cleared, which empties
        ' txtAddcode so the next save starts a new address.
        If cb.SaveCustomerDetail(detail) Then
            LoadAddressList()
            clrfldsAdd()
            MsgBox("Successfully saved.")
        End If


    End Sub


    ''' <summary>
    ''' The add entry is caught by its text; once frmPayersMaintenance closes, loadPyr rebuilds the
    ''' list and reselects the placeholder.
    ''' </summary>
    Private Sub cboPayerName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayerName.SelectedIndexChanged
        If cboPayerName.Text = "Add New Payer" Then
            frmPayersMaintenance.ShowDialog()
            loadPyr()
        End If
    End Sub

    ''' <summary>
    ''' The text must equal the entry added by LoadOrdrType, including the two trailing dots.
    ''' </summary>
    Private Sub cboOrdType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOrdType.SelectedIndexChanged
        If cboOrdType.Text = "Add Order Type.." Then
            frmOrderType.ShowDialog()
            LoadOrdrType()
        End If
    End Sub
    ''' <summary>
    ''' Keys and values are both OrdrName, so SelectedValue, and therefore the saved OrderType,
    ''' carries the name rather than OrdrCode. Setting SelectedIndex 0 after binding shows the
    ''' placeholder again.
    ''' </summary>
    Sub LoadOrdrType()
        Dim cn As New SqlClient.SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If

        Dim sqlbin As String
        sqlbin = "Select OrdrCode,OrdrName from [dbo].[OrdrHdr] where stat = 1 "

        Dim cmdbin As New SqlCommand(sqlbin, cn)
        Dim drBin As SqlDataReader
        drBin = cmdbin.ExecuteReader
        Dim dbin As New Dictionary(Of String, String)

        dbin.Add("--Select Order Type--", 0)
        If drBin.HasRows Then
            While drBin.Read
                dbin.Add(drBin.Item("OrdrName"), drBin.Item("OrdrName"))
            End While
        End If
        drBin.Close()
        cmdbin.Dispose()
        cmdbin = Nothing
        cn.Dispose()
        cn = Nothing
        dbin.Add("Add Order Type..", "999")
        cboOrdType.DataSource = New BindingSource(dbin, Nothing)
        cboOrdType.DisplayMember = "key"
        cboOrdType.ValueMember = "value"
        If cboOrdType.Items.Count > 0 Then
            cboOrdType.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Compares against the entry text that LoadGroup and LoadGrp add; the dialog is modal, so
    ''' LoadGroup runs after it closes.
    ''' </summary>
    Private Sub cboGroupCode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroupCode.SelectedIndexChanged
        If cboGroupCode.Text = "Add Grand Father.." Then

            frmGroupCodeMaint.ShowDialog()
            LoadGroup()
        End If
    End Sub

    ''' <summary>
    ''' Each call returns a fresh CustomerBL over a new CustomerDAL; nothing is kept on the form.
    ''' </summary>
    Function CustomerInstance() As CustomerBL
        Return New CustomerBL(New CustomerDAL)
    End Function
    ''' <summary>
    ''' Terms come from TermBL.GetTerms as a DataTable, not from an inline query. Each TermsDesc
    ''' maps to its Docentry, and a repeated description makes Add throw.
    ''' </summary>
    Sub LoadTerms()
        Dim tb As TermBL = New TermBL(New TermsDAL)
        Dim dt As DataTable = tb.GetTerms

        Dim termList As New Dictionary(Of String, String)

        termList.Add("--Select Term--", "0")
        For Each dr As DataRow In dt.Rows
            termList.Add(dr("TermsDesc"), dr("Docentry"))
        Next

        termList.Add("Add New Terms", "999")

        cboTerms.DataSource = New BindingSource(termList, Nothing)
        cboTerms.DisplayMember = "key"
        cboTerms.ValueMember = "value"
    End Sub
    ''' <summary>
    ''' Fills grid d from CustomerBL.GetCustomerHeader using the search text. Each row's index is
    ''' taken from the row count right after it is added, so the first row is 0.
    ''' </summary>
    Sub LoadCustomer()
        Dim cb As New CustomerBL(New CustomerDAL)
        Dim dt As DataTable = cb.GetCustomerHeader(txtSearch.Text)

        d.Rows.Clear()
        For Each dr As DataRow In dt.Rows
            d.Rows.Add()
            Dim rowId As Integer = d.Rows.Count - 1
            d.Item("Code", rowId).Value = dr("DocEntry")
            d.Item("Desc", rowId).Value = dr("CustomerName")
        Next
    End Sub


    ''' <summary>
    ''' Binds group name to GroupCode for active groups. The add entry's Integer value 999 is stored
    ''' as the string "999" because the dictionary's values are strings. Selecting index 0 shows the
    ''' placeholder, which btnSelect then replaces by setting SelectedValue.
    ''' </summary>
    Sub LoadGroup()
        Dim cn As New SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If

        Dim qstr As String = "Select GroupCode,Groupname From [dbo].[GrpCode] where stat = 1  "
        Dim cm As New SqlCommand(qstr, cn)
        Dim dr As SqlDataReader = cm.ExecuteReader
        Dim groups As New Dictionary(Of String, String)


        groups.Add("--Select Grand Father--", "0")

        If dr.HasRows Then
            While dr.Read
                groups.Add(dr.Item("groupname"), dr.Item("groupcode"))
            End While
        End If

        groups.Add("Add Grand Father..", 999)
        cm.Dispose()
        cm = Nothing
        cn.Dispose()
        cn = Nothing

        cboGroupCode.DataSource = New BindingSource(groups, Nothing)
        cboGroupCode.DisplayMember = "key"
        cboGroupCode.ValueMember = "value"
        If cboGroupCode.Items.Count > 0 Then
            cboGroupCode.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnSearchAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchAddress.Click
        LoadAddressList()
    End Sub

    ''' <summary>
    ''' Enter in the branch search box runs the same address search as the button.
    ''' </summary>
    Private Sub txtSearchBr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearchBr.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSearchAddress.PerformClick()
        End If
    End Sub

End Class
End Namespace
