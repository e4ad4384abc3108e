' Maintains item master records in SQL Server through one stored procedure, spItemMaster, where
' the @param value picks the action. At load, the brand list fills two combo boxes. Picking or
' leaving a brand fetches its code and its category and storage-condition lists. A search by
' brand, optionally narrowed by item code or SKU, either fills grid d or goes to an Excel export.
' Double-clicking a grid row loads that item into the editor and switches the save button to
' UPDATE. Saving a new item or duplicating one writes four rows, one per stock class, inside a
' T-SQL transaction on a single connection. The fields str, cmd, id and i are scratch state shared
' by every handler.
Option Strict Off
Option Explicit On

Imports System.Math
Imports excel = Microsoft.Office.Interop
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.ComponentModel

Namespace InventorySystem
Public Class FrmItemMaintenance
    ''' <summary>
    ''' Offset from the form's top-left corner to the cursor, captured on MouseDown on Panel1 and
    ''' subtracted on each MouseMove, so the form keeps the same point under the cursor while it is
    ''' dragged.
    ''' </summary>
    Dim x, y As Integer
    ''' <summary>
    ''' Reused on every drag step to hold the form's new screen location.
    ''' </summary>
    Dim newpoint As New Point

    ''' <summary>
    ''' Minimizes only from Normal. From Maximized it restores to Normal, so a maximized form takes
    ''' two clicks to minimize.
    ''' </summary>
    Private Sub pbminimize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If WindowState = FormWindowState.Normal Then
            WindowState = FormWindowState.Minimized
        ElseIf WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Normal

        End If
    End Sub
    ''' <summary>
    ''' The same toggle as pbmaximize_Click runs here, so a form that opens in Normal state comes up
    ''' maximized.
    ''' </summary>
    Private Sub FrmItemMaintenance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If WindowState = FormWindowState.Normal Then
            WindowState = FormWindowState.Maximized
        ElseIf WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Normal

        End If
        ' Under Option Strict Off the integer 0 is converted to the string "0", so the four
        ' numeric boxes start at zero rather than empty.
        txtCost.Text = 0
        txtPoCost.Text = 0
        txtSrp.Text = 0
        txtQty.Text = 0
        ' Index 0 selects the first entry of each currency list, so a new item starts with a
        ' currency in place.
        cboCostCurr.SelectedIndex = 0
        cboPoCurr.SelectedIndex = 0
        cboSrpCurr.SelectedIndex = 0
        ' Brands must be loaded before the user can pick one, because choosing a brand drives the
        ' brand-code and category lookups.
        loadBrand()
    End Sub
    ''' <summary>
    ''' Shared command text, also reused for scalar results. Each handler overwrites it, so it holds
    ''' nothing across calls.
    ''' </summary>
    Dim str As String = ""
    ''' <summary>
    ''' Holds the value returned by each 'insert' call, which is then passed to 'update-itemcode'
    ''' for that same row.
    ''' </summary>
    Dim id As String = ""
    ''' <summary>
    ''' Loop counter for the four stock-class inserts, and also the grid row index in btnLoad_Click.
    ''' It is a field, so each of those methods resets it before use.
    ''' </summary>
    Dim i As Integer = 0
    ''' <summary>
    ''' Most recent command. It is replaced before every statement, so a later statement never
    ''' carries an earlier one's parameters.
    ''' </summary>
    Dim cmd As New SqlCommand
    ''' <summary>
    ''' Refills both cboBrand (editor) and cboBrandSearch (search) from one reader, so both lists
    ''' always show the same brands. Both lists are cleared even when no rows come back, which
    ''' leaves them empty. It is called again after a successful save so that a newly used brand
    ''' appears.
    ''' </summary>
    Private Sub loadBrand()

        Using cn As New SqlClient.SqlConnection(cnStrLive)
            If cn.State = ConnectionState.Closed Then cn.Open()
            Try
                str = "EXEC spItemMaster @param ='select-brand' "
                cmd = New SqlCommand(str, cn)
                cmd.CommandTimeout = 0
                Dim dr As SqlDataReader = cmd.ExecuteReader
                cboBrand.Items.Clear()
                cboBrandSearch.Items.Clear()
                If dr.HasRows Then
                    While dr.Read
                        cboBrand.Items.Add(dr("brand"))
                        cboBrandSearch.Items.Add(dr("brand"))
                    End While
                    dr.Close()
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End Using
    End Sub
    Private Sub pbclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Dispose()
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    ''' <summary>
    ''' Only drags while the left button is held. The new location is the cursor's screen position
    ''' minus the offset stored at MouseDown. For example, with the cursor at (500,300) and the form
    ''' at (400,250), MouseDown stores (100,50). Moving the cursor to (520,310) places the form at
    ''' (420,260).
    ''' </summary>
    Private Sub Panel1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            newpoint = Control.MousePosition
            newpoint.X -= x
            newpoint.Y -= y
            Me.Location = newpoint
            ' Lets the form repaint between drag steps, so it visibly follows the cursor.
            Application.DoEvents()
        End If
    End Sub

    Private Sub d1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Stores the cursor-to-form offset that Panel1_MouseMove subtracts on every move.
    ''' </summary>
    Private Sub Panel1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        x = MousePosition.X - Me.Location.X
        y = MousePosition.Y - Me.Location.Y

    End Sub

    Private Sub pbmaximize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If WindowState = FormWindowState.Normal Then
            WindowState = FormWindowState.Maximized
        ElseIf WindowState = FormWindowState.Maximized Then
            WindowState = FormWindowState.Normal

        End If
    End Sub
    Dim retMessage As String = ""
    ''' <summary>
    ''' Runs in two modes chosen by btnSave.Text. "SAVE" inserts a new item as four stock-class
    ''' rows. Any other text, set to "UPDATE" by d_MouseDoubleClick, updates the loaded item. Every
    ''' write happens between BEGIN TRAN and COMMIT on one connection, and any exception rolls back.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If MsgBox("Are you sure you want to " + btnSave.Text + " this item?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        ' Any empty costing field or currency triggers a second confirmation. If the user accepts,
        ' the empty strings are still sent as parameter values.
        If txtCost.Text = "" Or txtPoCost.Text = "" Or txtSrp.Text = "" Or cboCostCurr.Text = "" Or cboPoCurr.Text = "" Or cboSrpCurr.Text = "" Or txtQty.Text = "" Then
            If MsgBox("Do you want to proceed even without the costing information?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        Dim stockClassification As String = ""
        Dim stockClassCode As String = ""
        ' This connection is not in a Using block, because the transaction lives on its server
        ' session. Every statement from BEGIN TRAN to COMMIT or ROLLBACK must run on this same
        ' open connection.
        Dim cn As New SqlClient.SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then cn.Open()
        Try
            ' The duplicate check runs only for new items. An update keeps its own SKU and MYOB
            ' codes, which would otherwise match the item itself.
            If btnSave.Text = "SAVE" Then
                str = "EXEC spItemMaster @param ='check-SKU-MYOB', @SKUCODE=@vSku, @MYOBCode=@vMyob "
                cmd = New SqlCommand(str, cn)
                cmd.CommandTimeout = 0
                cmd.Parameters.AddWithValue("@vSku", removeSQoute(txtSKU.Text))
                cmd.Parameters.AddWithValue("@vMyob", removeSQoute(txtMYOB.Text))
                ' ExecuteScalar returns Nothing when the procedure returns no row. Any non-Nothing
                ' result means the SKU or MYOB code is already taken, and the save stops before a
                ' transaction is opened.
                str = cmd.ExecuteScalar
                If str IsNot Nothing Then
                    MsgBox("You cannot proceed this transaction, SKU CODE or MYOB CODE is alredy existing.", MsgBoxStyle.Information)
                    cn.Dispose()
                    Exit Sub
                End If
            End If
            ' The transaction is opened with T-SQL text rather than
            ' SqlConnection.BeginTransaction, so later commands need no Transaction property set.
            ' They only need to share cn.
            str = "BEGIN TRAN"
            cmd = New SqlCommand(str, cn)
            cmd.CommandTimeout = 0
            cmd.ExecuteNonQuery()
            If btnSave.Text = "SAVE" Then

                ' Each new item becomes four rows that share every field except the class pair:
                ' i=0 gives COMMERCIAL/A, i=1 gives CLASS B/B, i=2 gives CLASS C/C and i=3 gives
                ' QUARANTINE/D. The class chosen in cboStockClassification is ignored in this
                ' path.
                For i = 0 To 3
                    If i = 0 Then
                        stockClassification = "COMMERCIAL"
                        stockClassCode = "A"
                    ElseIf i = 1 Then
                        stockClassification = "CLASS B"
                        stockClassCode = "B"
                    ElseIf i = 2 Then
                        stockClassification = "CLASS C"
                        stockClassCode = "C"
                    ElseIf i = 3 Then
                        stockClassification = "QUARANTINE"
                        stockClassCode = "D"
                    End If

                    ' The unit of measure is fixed at 'PC' with a conversion of '1'. Storage
                    ' condition reuses the stock-condition parameter, so both columns get the same
                    ' value.
                    str = "EXEC spItemMaster @param = 'insert', @itemcode = @vItemCode, @itemname = @vItemName, " _
                       + "@MYOBCode = @vMyob, " _
                    + "@SKUCODE = @vSku, " _
                    + "@SKUCODE1 = @vSku1, " _
                     + "@uom ='PC', " _
                        + "@conv ='1', " _
                     + "@stockStatus = @vStockStatus, " _
                        + "@stockClassification = @vStockClassification, " _
                        + "@stockClassCode = @vStockClassCode, " _
                        + "@stockCondition = @vStockCondition, " _
                        + "@brand = @vBrand, " _
                        + "@brandCode = @vBrandCode, " _
                        + "@category1 = @vCat1, " _
                        + "@category2 = @vCat2, " _
                        + "@storageCondition = @vStockCondition, " _
                        + "@itemLength = @vLength, " _
                        + "@itemWidth = @vWidth, " _
                        + "@itemWeight = @vWeight, " _
                        + "@remarks = @vRemarks, " _
                           + "@SRP = @vSrp, " _
                        + "@srpCurrency = @vSrpCurr, " _
                        + "@poCost = @vPoCost, " _
                        + "@poCurrency = @vPoCurr, " _
                        + "@unitCost = @vUnitCost, " _
                        + "@unitCurrency = @vUnitCurr, " _
                        + "@qtyInnerBox = @vQty"
                    cmd = New SqlCommand(str, cn)
                    cmd.CommandTimeout = 0
                    ' The item code is passed without removeSQoute, unlike most other text fields
                    ' here.
                    cmd.Parameters.AddWithValue("@vItemCode", txtItemCode.Text)
                    cmd.Parameters.AddWithValue("@vItemName", removeSQoute(txtItemName.Text))
                    cmd.Parameters.AddWithValue("@vMyob", removeSQoute(txtMYOB.Text))
                    cmd.Parameters.AddWithValue("@vSku", removeSQoute(txtSKU.Text))
                    cmd.Parameters.AddWithValue("@vSku1", removeSQoute(txtSKU1.Text))
                    cmd.Parameters.AddWithValue("@vStockStatus", removeSQoute(cboStockStatus.Text))
                    cmd.Parameters.AddWithValue("@vStockClassification", stockClassification)
                    cmd.Parameters.AddWithValue("@vStockClassCode", stockClassCode)
                    cmd.Parameters.AddWithValue("@vStockCondition", removeSQoute(cboStockCondition.Text))
                    cmd.Parameters.AddWithValue("@vBrand", removeSQoute(cboBrand.Text))
                    cmd.Parameters.AddWithValue("@vBrandCode", removeSQoute(txtBrandCode.Text))
                    cmd.Parameters.AddWithValue("@vCat1", removeSQoute(cboCat1.Text))
                    cmd.Parameters.AddWithValue("@vCat2", removeSQoute(cboCat2.Text))
                    cmd.Parameters.AddWithValue("@vLength", removeSQoute(txtLength.Text))
                    cmd.Parameters.AddWithValue("@vWidth", removeSQoute(txtWidth.Text))
                    cmd.Parameters.AddWithValue("@vWeight", removeSQoute(txtWeight.Text))
                    cmd.Parameters.AddWithValue("@vRemarks", removeSQoute(txtRemarks.Text))
                    ' The price, cost and quantity boxes are passed as strings, so any conversion
                    ' to numbers happens in the stored procedure.
                    cmd.Parameters.AddWithValue("@vSrp", txtSrp.Text)
                    cmd.Parameters.AddWithValue("@vSrpCurr", cboSrpCurr.Text)
                    cmd.Parameters.AddWithValue("@vPoCost", txtPoCost.Text)
                    cmd.Parameters.AddWithValue("@vPoCurr", cboPoCurr.Text)
                    cmd.Parameters.AddWithValue("@vUnitCost", txtCost.Text)
                    cmd.Parameters.AddWithValue("@vUnitCurr", cboCostCurr.Text)
                    cmd.Parameters.AddWithValue("@vQty", txtQty.Text)
                    ' Under Option Strict Off the Object result is converted to String. The next
                    ' call uses that value to identify the row just inserted.
                    id = cmd.ExecuteScalar
                    str = "EXEC spItemMaster @param ='update-itemcode', @id=@vId "
                    cmd = New SqlCommand(str, cn)
                    cmd.CommandTimeout = 0
                    ' If the insert returned Nothing, an empty string is sent in its place.
                    cmd.Parameters.AddWithValue("@vId", If(id, ""))
                    cmd.ExecuteNonQuery()
                Next
                ' Completes the success message shown after commit, for example "Transaction
                ' successfully saved."
                retMessage = "saved."
            Else
                ' Update path: one row is changed, identified by txtItemCode. That box was filled
                ' and locked by d_MouseDoubleClick. Unlike the insert path, the class and class
                ' code come from the form, and the unit of measure and conversion are not sent.
                str = "EXEC spItemMaster @param = 'update', @itemcode = @vItemCode, @itemname = @vItemName, " _
                     + "@MYOBCode = @vMyob, " _
                   + "@SKUCODE = @vSku, " _
                   + "@SKUCODE1 = @vSku1, " _
                   + "@stockStatus = @vStockStatus, " _
                        + "@stockClassification = @vStockClassification, " _
                        + "@stockClassCode = @vStockClassCode, " _
                        + "@stockCondition = @vStockCondition, " _
                        + "@brand = @vBrand, " _
                        + "@brandCode = @vBrandCode, " _
                        + "@category1 = @vCat1, " _
                        + "@category2 = @vCat2, " _
                        + "@storageCondition = @vStockCondition, " _
                        + "@itemLength = @vLength, " _
                        + "@itemWidth = @vWidth, " _
                        + "@itemWeight = @vWeight, " _
                        + "@remarks = @vRemarks, " _
                           + "@SRP = @vSrp, " _
                        + "@srpCurrency = @vSrpCurr, " _
                        + "@poCost = @vPoCost, " _
                        + "@poCurrency = @vPoCurr, " _
                        + "@unitCost = @vUnitCost, " _
                        + "@unitCurrency = @vUnitCurr, " _
                        + "@qtyInnerBox = @vQty "

                cmd = New SqlCommand(str, cn)
                cmd.CommandTimeout = 0
                cmd.Parameters.AddWithValue("@vItemCode", txtItemCode.Text)
                cmd.Parameters.AddWithValue("@vItemName", removeSQoute(txtItemName.Text))
                cmd.Parameters.AddWithValue("@vMyob", removeSQoute(txtMYOB.Text))
                cmd.Parameters.AddWithValue("@vSku", removeSQoute(txtSKU.Text))
                cmd.Parameters.AddWithValue("@vSku1", removeSQoute(txtSKU1.Text))
                cmd.Parameters.AddWithValue("@vStockStatus", removeSQoute(cboStockStatus.Text))
                cmd.Parameters.AddWithValue("@vStockClassification", removeSQoute(cboStockClassification.Text))
                cmd.Parameters.AddWithValue("@vStockClassCode", removeSQoute(txtStockClassCode.Text))
                cmd.Parameters.AddWithValue("@vStockCondition", removeSQoute(cboStockCondition.Text))
                cmd.Parameters.AddWithValue("@vBrand", removeSQoute(cboBrand.Text))
                cmd.Parameters.AddWithValue("@vBrandCode", removeSQoute(txtBrandCode.Text))
                cmd.Parameters.AddWithValue("@vCat1", removeSQoute(cboCat1.Text))
                cmd.Parameters.AddWithValue("@vCat2", removeSQoute(cboCat2.Text))
                cmd.Parameters.AddWithValue("@vLength", removeSQoute(txtLength.Text))
                cmd.Parameters.AddWithValue("@vWidth", removeSQoute(txtWidth.Text))
                cmd.Parameters.AddWithValue("@vWeight", removeSQoute(txtWeight.Text))
                cmd.Parameters.AddWithValue("@vRemarks", removeSQoute(txtRemarks.Text))
                cmd.Parameters.AddWithValue("@vSrp", txtSrp.Text)
                cmd.Parameters.AddWithValue("@vSrpCurr", cboSrpCurr.Text)
                cmd.Parameters.AddWithValue("@vPoCost", txtPoCost.Text)
                cmd.Parameters.AddWithValue("@vPoCurr", cboPoCurr.Text)
                cmd.Parameters.AddWithValue("@vUnitCost", txtCost.Text)
                cmd.Parameters.AddWithValue("@vUnitCurr", cboCostCurr.Text)
                cmd.Parameters.AddWithValue("@vQty", txtQty.Text)
                cmd.ExecuteNonQuery()
                retMessage = "updated."

            End If
            ' The @@TRANCOUNT guard makes the commit a no-op if no transaction is open on the
            ' session, instead of raising an error.
            str = "IF @@TRANCOUNT > 0 COMMIT TRAN"
            cmd = New SqlCommand(str, cn)
            cmd.CommandTimeout = 0
            cmd.ExecuteNonQuery()
            MsgBox("Transaction successfully " + retMessage, MsgBoxStyle.Information)
            ' clear() puts the button back to "SAVE" but leaves txtItemCode.Enabled unchanged.
            ' Only btnClear_Click re-enables it.
            clear()
            loadBrand()
            cmd.Dispose()
            cn.Dispose()
        Catch ex As Exception
            ' Rolls back every insert or update made so far in this attempt. For a new item, this
            ' means none of the four class rows stays if any one fails.
            str = "IF @@TRANCOUNT > 0 ROLLBACK TRAN"
            cmd = New SqlCommand(str, cn)
            cmd.CommandTimeout = 0
            cmd.ExecuteNonQuery()
            cn.Dispose()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub
    ''' <summary>
    ''' Blanks every editor field and returns the form to new-item mode by setting the button text
    ''' to "SAVE". The numeric boxes are left empty, not "0", until they lose focus.
    ''' </summary>
    Private Sub clear()
        txtItemCode.Text = ""
        txtItemName.Text = ""
        cboStockStatus.Text = ""
        cboBrand.Text = ""
        txtBrandCode.Text = ""
        cboCat1.Text = ""
        cboCat2.Text = ""
        cboStockClassification.Text = ""
        txtStockClassCode.Text = ""
        cboStockCondition.Text = ""
        txtSKU.Text = ""
        txtSKU1.Text = ""
        txtMYOB.Text = ""
        txtLength.Text = ""
        txtWidth.Text = ""
        txtWeight.Text = ""
        txtRemarks.Text = ""
        txtCost.Text = ""
        cboCostCurr.Text = ""
        txtPoCost.Text = ""
        cboPoCurr.Text = ""
        txtSrp.Text = ""
        cboSrpCurr.Text = ""
        txtQty.Text = ""
        btnSave.Text = "SAVE"
    End Sub

    ''' <summary>
    ''' Re-enables the item-code box that d_MouseDoubleClick disables, so a fresh code can be typed.
    ''' </summary>
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        clear()
        txtItemCode.Enabled = True
    End Sub

    ''' <summary>
    ''' Picking a brand from the list refreshes only the brand code. Typing a brand and leaving the
    ''' box also goes through cboBrand_LostFocus, which refreshes the category lists as well.
    ''' </summary>
    Private Sub cboBrand_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboBrand.SelectedIndexChanged
        selectBrandCode()
    End Sub
    ''' <summary>
    ''' Looks up the code for the brand text. No match or a null code sets the box to empty. An error
    ''' empties it too and is shown.
    ''' </summary>
    Private Sub selectBrandCode()
        Using cn As New SqlClient.SqlConnection(cnStrLive)
            If cn.State = ConnectionState.Closed Then cn.Open()
            Try
                str = "EXEC spItemMaster @param ='select-brandCode', @brand=@vBrand  "
                cmd = New SqlCommand(str, cn)
                cmd.CommandTimeout = 0
                cmd.Parameters.AddWithValue("@vBrand", removeSQoute(cboBrand.Text))
                str = Convert.ToString(cmd.ExecuteScalar)
                txtBrandCode.Text = str
            Catch ex As Exception
                txtBrandCode.Text = ""
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End Using
    End Sub
    ''' <summary>
    ''' Runs three queries in sequence on one connection, each filtered by the brand text, to fill
    ''' category 1, category 2 and the storage-condition list. Each reader is closed before the next
    ''' ExecuteReader, because a connection allows only one open reader by default. Each list is
    ''' cleared just before it is filled, so an error part-way leaves the later lists with their old
    ''' items.
    ''' </summary>
    Private Sub selectCategory()
        Using cn As New SqlClient.SqlConnection(cnStrLive)
            If cn.State = ConnectionState.Closed Then cn.Open()
            Try
                str = "EXEC spItemMaster @param ='select-category1',@brand = @vBrand "
                cmd = New SqlCommand(str, cn)
                cmd.CommandTimeout = 0
                cmd.Parameters.AddWithValue("@vBrand", removeSQoute(cboBrand.Text))
                Dim dr As SqlDataReader = cmd.ExecuteReader
                cboCat1.Items.Clear()
                If dr.HasRows Then
                    While dr.Read
                        cboCat1.Items.Add(dr("category1"))
                    End While
                End If
                dr.Close()
                str = "EXEC spItemMaster @param ='select-category2',@brand = @vBrand "
                cmd = New SqlCommand(str, cn)
                cmd.CommandTimeout = 0
                cmd.Parameters.AddWithValue("@vBrand", removeSQoute(cboBrand.Text))
                dr = cmd.ExecuteReader
                cboCat2.Items.Clear()
                If dr.HasRows Then
                    While dr.Read
                        cboCat2.Items.Add(dr("category2"))
                    End While
                End If
                dr.Close()
                str = "EXEC spItemMaster @param ='select-storageCondition',@brand = @vBrand "
                cmd = New SqlCommand(str, cn)
                cmd.CommandTimeout = 0
                cmd.Parameters.AddWithValue("@vBrand", removeSQoute(cboBrand.Text))
                dr = cmd.ExecuteReader
                cboStockCondition.Items.Clear()
                If dr.HasRows Then
                    While dr.Read
                        cboStockCondition.Items.Add(dr("storageCondition"))
                    End While
                End If
                dr.Close()

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End Using
    End Sub
    Private Sub d2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Searches by brand, which is required, plus either item code or SKU, depending on which check
    ''' box is ticked. The two check box handlers keep at most one of them ticked. With neither
    ''' ticked, both filters are sent as empty strings and the greyed hint text is never used as a
    ''' filter.
    ''' </summary>
    Private Sub btnLoad_Click(sender As Object, e As EventArgs) Handles btnLoad.Click
        Using cn As New SqlClient.SqlConnection(cnStrLive)
            If cn.State = ConnectionState.Closed Then cn.Open()
            Try
                Dim sku As String = ""
                Dim itemcode As String = ""
                If chkItemCode.Checked Then
                    itemcode = txtItemDescription.Text
                End If
                If chkSkuCode.Checked Then
                    sku = txtItemDescription.Text
                End If

                ' These checks come after the filters are copied but before any query runs, so an
                ' empty filter with its box ticked never reaches the database.
                If txtItemDescription.Text = "" And chkItemCode.Checked Then
                    MsgBox("Item code is required, Untick the BY ITEM CODE check box to proceeed.", MsgBoxStyle.Information)
                    Exit Sub
                End If
                If txtItemDescription.Text = "" And chkSkuCode.Checked Then
                    MsgBox("SKU code is required, Untick the BY SKU CODE check box to proceeed.", MsgBoxStyle.Information)
                    Exit Sub
                End If
                If cboBrandSearch.Text = "" Then
                    MsgBox("Brand is required, Please select brand to proceed.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                str = "EXEC spItemMaster @param ='loadItems', @brand = @vBrand, @SKUCODE=@vSku, " _
                    + "@itemcode=@vItemCode "
                cmd = New SqlCommand(str, cn)
                cmd.CommandTimeout = 0
                ' The search brand is sent as typed, without removeSQoute, unlike the two filters.
                cmd.Parameters.AddWithValue("@vBrand", cboBrandSearch.Text)
                cmd.Parameters.AddWithValue("@vSku", removeSQoute(sku))
                cmd.Parameters.AddWithValue("@vItemCode", removeSQoute(itemcode))
                Dim dr As SqlDataReader = cmd.ExecuteReader
                ' The grid is cleared and i is reset to 0 so that each new row's index matches i.
                ' The "Ln" column then numbers rows from 1: for three rows, i runs 0,1,2 and Ln
                ' shows 1,2,3.
                d.Rows.Clear()
                i = 0
                If dr.HasRows Then
                    While dr.Read

                        d.Rows.Add()
                        d.Item("Ln", i).Value = i + 1

                        d.Item("itemcode", i).Value = dr("itemcode")
                        d.Item("itemName", i).Value = dr("itemname")
                        d.Item("skuCode", i).Value = dr("SKUCODE")
                        d.Item("skucode1", i).Value = dr("SKUCODE1")
                        d.Item("MYOBCode", i).Value = dr("MYOBCode")

                        d.Item("status", i).Value = dr("stockStatus")
                        i += 1
                    End While
                End If
                dr.Close()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Ticking this box unticks SKU mode and opens the shared search box for typing. Unticking
    ''' turns it back into a read-only grey hint. chkSkuCode_CheckedChanged mirrors this logic.
    ''' </summary>
    Private Sub chkItemCode_CheckedChanged(sender As Object, e As EventArgs) Handles chkItemCode.CheckedChanged
        If chkItemCode.Checked Then
            ' Setting this raises chkSkuCode_CheckedChanged. When that box was ticked, its Else
            ' branch briefly writes the hint text, which the next lines then replace.
            chkSkuCode.Checked = False
            txtItemDescription.ReadOnly = False
            txtItemDescription.Text = ""
            txtItemDescription.ForeColor = Color.Black
        Else
            txtItemDescription.ReadOnly = True
            txtItemDescription.Text = "you can only load by sku code, item code Or brand"
            txtItemDescription.ForeColor = Color.DarkGray
        End If
    End Sub

    Private Sub chkSkuCode_CheckedChanged(sender As Object, e As EventArgs) Handles chkSkuCode.CheckedChanged
        If chkSkuCode.Checked Then
            chkItemCode.Checked = False
            txtItemDescription.ReadOnly = False
            txtItemDescription.Text = ""
            txtItemDescription.ForeColor = Color.Black
        Else
            txtItemDescription.ReadOnly = True
            txtItemDescription.Text = "you can only load by sku code, item code Or brand"
            txtItemDescription.ForeColor = Color.DarkGray
        End If
    End Sub

    Private Sub d_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles d.CellContentClick

    End Sub

    ''' <summary>
    ''' Leaving the brand box refreshes the category lists first and then the brand code, so a brand
    ''' typed rather than picked still updates its dependent fields.
    ''' </summary>
    Private Sub cboBrand_LostFocus(sender As Object, e As EventArgs) Handles cboBrand.LostFocus
        selectCategory()
        selectBrandCode()
    End Sub

    ''' <summary>
    ''' Copies the item in the editor as a new item. It follows the same four-class insert sequence
    ''' as the "SAVE" path of btnSave_Click, and always checks the SKU and MYOB codes first. Since
    ''' those codes must not already exist, they must be changed in the editor before duplicating.
    ''' The brand lists are not reloaded afterward.
    ''' </summary>
    Private Sub btnDuplicate_Click(sender As Object, e As EventArgs) Handles btnDuplicate.Click
        If MsgBox("Are you sure you want to duplicate this item?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim stockClassification As String = ""
        Dim stockClassCode As String = ""
        Dim cn As New SqlClient.SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then cn.Open()
        Try
            str = "EXEC spItemMaster @param ='check-SKU-MYOB', @SKUCODE=@vSku, @MYOBCode=@vMyob "
            cmd = New SqlCommand(str, cn)
            cmd.CommandTimeout = 0
            cmd.Parameters.AddWithValue("@vSku", removeSQoute(txtSKU.Text))
            cmd.Parameters.AddWithValue("@vMyob", removeSQoute(txtMYOB.Text))
            str = cmd.ExecuteScalar
            ' A non-Nothing result means a matching SKU or MYOB code exists, and the duplicate
            ' stops before any transaction is opened.
            If str IsNot Nothing Then
                MsgBox("You cannot proceed this transaction, SKU CODE or MYOB CODE is alredy existing.", MsgBoxStyle.Information)
                cn.Dispose()
                Exit Sub
            End If
            str = "BEGIN TRAN"
            cmd = New SqlCommand(str, cn)
            cmd.CommandTimeout = 0
            cmd.ExecuteNonQuery()
            For i = 0 To 3
                If i = 0 Then
                    stockClassification = "COMMERCIAL"
                    stockClassCode = "A"
                ElseIf i = 1 Then
                    stockClassification = "CLASS B"
                    stockClassCode = "B"
                ElseIf i = 2 Then
                    stockClassification = "CLASS C"
                    stockClassCode = "C"
                ElseIf i = 3 Then
                    stockClassification = "QUARANTINE"
                    stockClassCode = "D"
                End If

                str = "EXEC spItemMaster @param = 'insert', @itemcode = @vItemCode, @itemname = @vItemName, " _
                   + "@MYOBCode = @vMyob, " _
                    + "@SKUCODE = @vSku, " _
                    + "@SKUCODE1 = @vSku1, " _
                     + "@uom ='PC', " _
                        + "@conv ='1', " _
                     + "@stockStatus = @vStockStatus, " _
                        + "@stockClassification = @vStockClassification, " _
                        + "@stockClassCode = @vStockClassCode, " _
                        + "@stockCondition = @vStockCondition, " _
                        + "@brand = @vBrand, " _
                        + "@brandCode = @vBrandCode, " _
                        + "@category1 = @vCat1, " _
                        + "@category2 = @vCat2, " _
                        + "@storageCondition = @vStockCondition, " _
                        + "@itemLength = @vLength, " _
                        + "@itemWidth = @vWidth, " _
                        + "@itemWeight = @vWeight, " _
                        + "@remarks = @vRemarks, " _
                           + "@SRP = @vSrp, " _
                        + "@srpCurrency = @vSrpCurr, " _
                        + "@poCost = @vPoCost, " _
                        + "@poCurrency = @vPoCurr, " _
                        + "@unitCost = @vUnitCost, " _
                        + "@unitCurrency = @vUnitCurr, " _
                        + "@qtyInnerBox = @vQty"
                cmd = New SqlCommand(str, cn)
                cmd.CommandTimeout = 0
                cmd.Parameters.AddWithValue("@vItemCode", txtItemCode.Text)
                ' Most fields from here on are passed as typed, without removeSQoute, unlike the
                ' same insert in btnSave_Click.
                cmd.Parameters.AddWithValue("@vItemName", txtItemName.Text)
                cmd.Parameters.AddWithValue("@vMyob", removeSQoute(txtMYOB.Text))
                cmd.Parameters.AddWithValue("@vSku", removeSQoute(txtSKU.Text))
                cmd.Parameters.AddWithValue("@vSku1", removeSQoute(txtSKU1.Text))
                cmd.Parameters.AddWithValue("@vStockStatus", removeSQoute(cboStockStatus.Text))
                cmd.Parameters.AddWithValue("@vStockClassification", stockClassification)
                cmd.Parameters.AddWithValue("@vStockClassCode", stockClassCode)
                cmd.Parameters.AddWithValue("@vStockCondition", cboStockCondition.Text)
                cmd.Parameters.AddWithValue("@vBrand", cboBrand.Text)
                cmd.Parameters.AddWithValue("@vBrandCode", txtBrandCode.Text)
                cmd.Parameters.AddWithValue("@vCat1", cboCat1.Text)
                cmd.Parameters.AddWithValue("@vCat2", cboCat2.Text)
                cmd.Parameters.AddWithValue("@vLength", txtLength.Text)
                cmd.Parameters.AddWithValue("@vWidth", txtWidth.Text)
                cmd.Parameters.AddWithValue("@vWeight", txtWeight.Text)
                cmd.Parameters.AddWithValue("@vRemarks", txtRemarks.Text)
                cmd.Parameters.AddWithValue("@vSrp", txtSrp.Text)
                cmd.Parameters.AddWithValue("@vSrpCurr", cboSrpCurr.Text)
                cmd.Parameters.AddWithValue("@vPoCost", txtPoCost.Text)
                cmd.Parameters.AddWithValue("@vPoCurr", cboPoCurr.Text)
                cmd.Parameters.AddWithValue("@vUnitCost", txtCost.Text)
                cmd.Parameters.AddWithValue("@vUnitCurr", cboCostCurr.Text)
                cmd.Parameters.AddWithValue("@vQty", txtQty.Text)
                id = cmd.ExecuteScalar
                str = "EXEC spItemMaster @param ='update-itemcode', @id=@vId "
                cmd = New SqlCommand(str, cn)
                cmd.CommandTimeout = 0
                cmd.Parameters.AddWithValue("@vId", If(id, ""))
                cmd.ExecuteNonQuery()
            Next
            ' All four class rows are committed together. On failure, the Catch block below rolls
            ' back whatever was inserted.
            str = "IF @@TRANCOUNT > 0 COMMIT TRAN"
            cmd = New SqlCommand(str, cn)
            cmd.CommandTimeout = 0
            cmd.ExecuteNonQuery()
            MsgBox("Transaction successfully duplicated", MsgBoxStyle.Information)
            clear()
            cmd.Dispose()
            cn.Dispose()
        Catch ex As Exception
            str = "IF @@TRANCOUNT > 0 ROLLBACK TRAN"
            cmd = New SqlCommand(str, cn)
            cmd.CommandTimeout = 0
            cmd.ExecuteNonQuery()
            cn.Dispose()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Both picking and leaving the class box refresh the class code, so a class that is typed in
    ''' also gets its code.
    ''' </summary>
    Private Sub cboStockClassification_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboStockClassification.SelectedIndexChanged
        selectStockClassCode()
    End Sub
    Private Sub cboStockClassification_LostFocus(sender As Object, e As EventArgs) Handles cboStockClassification.LostFocus

        selectStockClassCode()
    End Sub
    ''' <summary>
    ''' Looks up the code for the class text. Exceptions are swallowed, so on error the box keeps
    ''' its previous code and no message is shown. When no row matches, ExecuteScalar returns
    ''' Nothing, and assigning that to the TextBox shows an empty box.
    ''' </summary>
    Private Sub selectStockClassCode()
        Using cn As New SqlClient.SqlConnection(cnStrLive)
            If cn.State = ConnectionState.Closed Then cn.Open()
            Try
                str = "EXEC spItemMaster @param ='select-stockClassCode', @stockClassification = @vStockClassification  "
                cmd = New SqlCommand(str, cn)
                cmd.CommandTimeout = 0
                cmd.Parameters.AddWithValue("@vStockClassification", cboStockClassification.Text)
                str = cmd.ExecuteScalar
                txtStockClassCode.Text = str

            Catch ex As Exception

            End Try
        End Using
    End Sub
    ''' <summary>
    ''' Loads the full record for the grid's current row into the editor and switches the form to
    ''' update mode.
    ''' </summary>
    Private Sub d_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles d.MouseDoubleClick
        Using cn As New SqlClient.SqlConnection(cnStrLive)
            If cn.State = ConnectionState.Closed Then cn.Open()
            Try
                str = "EXEC spItemMaster @param ='loadItemInformation',@itemcode=@vItemCode "

                cmd = New SqlCommand(str, cn)
                cmd.CommandTimeout = 0
                ' Concatenating with "" turns an empty cell (Nothing) into an empty string, so the
                ' query still runs and just finds no item.
                cmd.Parameters.AddWithValue("@vItemCode", "" & d.Item("itemcode", d.CurrentRow.Index).Value)
                Dim dr As SqlDataReader = cmd.ExecuteReader
                If dr.HasRows Then
                    While dr.Read
                        txtItemCode.Text = dr("itemcode")
                        txtItemName.Text = dr("itemname")
                        cboStockStatus.Text = dr("stockStatus")
                        ' Setting the combo text can raise cboBrand_SelectedIndexChanged and look
                        ' up the brand code. The stored brandCode is assigned on the next line, so
                        ' it is the value that remains. The class combo and class code below
                        ' follow the same order.
                        cboBrand.Text = dr("brand")
                        txtBrandCode.Text = dr("brandCode")
                        cboCat1.Text = dr("category1")
                        cboCat2.Text = dr("category2")
                        cboStockClassification.Text = dr("stockClassification")
                        txtStockClassCode.Text = dr("stockClassCode")
                        cboStockCondition.Text = dr("storageCondition")
                        txtSKU.Text = dr("SKUCODE")
                        txtSKU1.Text = dr("SKUCODE1")
                        txtMYOB.Text = dr("MYOBCode")
                        txtLength.Text = dr("itemLength")
                        txtWidth.Text = dr("itemWidth")
                        txtWeight.Text = dr("itemWeight")
                        txtRemarks.Text = dr("remarks")


                        txtCost.Text = dr("unitCost")
                        cboCostCurr.Text = dr("unitCurrency")
                        txtPoCost.Text = dr("poCost")
                        cboPoCurr.Text = dr("poCurrency")
                        txtSrp.Text = dr("srp")
                        cboSrpCurr.Text = dr("srpCurrency")
                        txtQty.Text = dr("qtyInnerBox")
                    End While
                End If
                dr.Close()

                ' "UPDATE" mode makes btnSave_Click take its update branch. Locking the item code
                ' keeps the update aimed at the item that was loaded.
                btnSave.Text = "UPDATE"
                txtItemCode.Enabled = False
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End Using
    End Sub

    Private Sub FrmItemMaintenance_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Rebuilt on each export, so each export holds only the rows of its own search.
    ''' </summary>
    Dim dt As New DataTable
    Dim exportTool As New Tool
    ''' <summary>
    ''' Applies the same validation and loadItems query as btnLoad_Click, but loads every returned
    ''' column into a DataTable and passes it to exportTool.ExportExcel instead of filling the grid.
    ''' </summary>
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Using cn As New SqlClient.SqlConnection(cnStrLive)
            If cn.State = ConnectionState.Closed Then cn.Open()
            Try
                Dim sku As String = ""
                Dim itemcode As String = ""
                dt = New DataTable
                If chkItemCode.Checked Then
                    itemcode = txtItemDescription.Text
                End If
                If chkSkuCode.Checked Then
                    sku = txtItemDescription.Text
                End If

                If txtItemDescription.Text = "" And chkItemCode.Checked Then
                    MsgBox("Item code is required, Untick the BY ITEM CODE check box to proceeed.", MsgBoxStyle.Information)
                    Exit Sub
                End If
                If txtItemDescription.Text = "" And chkSkuCode.Checked Then
                    MsgBox("SKU code is required, Untick the BY SKU CODE check box to proceeed.", MsgBoxStyle.Information)
                    Exit Sub
                End If
                If cboBrandSearch.Text = "" Then
                    MsgBox("Brand is required, Please select brand to proceed.", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                str = "EXEC spItemMaster @param ='loadItems',@brand = @vBrand,@SKUCODE=@vSku,@itemcode=" _
                    + "@vItemCode "
                cmd = New SqlCommand(str, cn)
                cmd.CommandTimeout = 0
                cmd.Parameters.AddWithValue("@vBrand", cboBrandSearch.Text)
                cmd.Parameters.AddWithValue("@vSku", removeSQoute(sku))
                cmd.Parameters.AddWithValue("@vItemCode", removeSQoute(itemcode))
                ' DataTable.Load consumes the whole reader, so the full result set is in memory
                ' before the export starts.
                dt.Load(cmd.ExecuteReader)
                exportTool.ExportExcel(dt, "")
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End Using
    End Sub

    Private Sub txtItemName_TextChanged(sender As Object, e As EventArgs) Handles txtItemName.TextChanged

    End Sub

    Private Sub FrmItemMaintenance_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

    Private Sub cboBrandSearch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboBrandSearch.SelectedIndexChanged

    End Sub

    Private Sub txtCost_TextChanged(sender As Object, e As EventArgs) Handles txtCost.TextChanged

    End Sub

    Private Sub cboStockCondition_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboStockCondition.SelectedIndexChanged

    End Sub

    Private Sub txtPoCost_TextChanged(sender As Object, e As EventArgs) Handles txtPoCost.TextChanged

    End Sub

    ''' <summary>
    ''' Accepts only digits and control keys such as Backspace. A decimal point or minus sign is
    ''' rejected, so "12.5" cannot be typed. Text that is pasted in does not pass through KeyPress.
    ''' txtPoCost, txtSrp and txtQty use the same rule.
    ''' </summary>
    Private Sub txtCost_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCost.KeyPress
        If Char.IsDigit(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtSrp_TextChanged(sender As Object, e As EventArgs) Handles txtSrp.TextChanged

    End Sub

    Private Sub txtPoCost_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPoCost.KeyPress
        If Char.IsDigit(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtQty_TextChanged(sender As Object, e As EventArgs) Handles txtQty.TextChanged

    End Sub

    Private Sub txtSrp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSrp.KeyPress
        If Char.IsDigit(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtItemDescription_TextChanged(sender As Object, e As EventArgs) Handles txtItemDescription.TextChanged

    End Sub

    Private Sub txtQty_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQty.KeyPress
        If Char.IsDigit(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in the search box runs the same search as the Load button.
    ''' </summary>
    Private Sub txtItemDescription_KeyDown(sender As Object, e As KeyEventArgs) Handles txtItemDescription.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnLoad.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Putting "0" back into an empty box on leave keeps a value in place for save. The same rule
    ''' applies to txtPoCost and txtQty.
    ''' </summary>
    Private Sub txtCost_LostFocus(sender As Object, e As EventArgs) Handles txtCost.LostFocus
        If txtCost.Text = "" Then
            txtCost.Text = 0
        End If
    End Sub

    Private Sub txtPoCost_LostFocus(sender As Object, e As EventArgs) Handles txtPoCost.LostFocus
        If txtPoCost.Text = "" Then
            txtPoCost.Text = 0
        End If
    End Sub

    Private Sub txtQty_LostFocus(sender As Object, e As EventArgs) Handles txtQty.LostFocus
        If txtQty.Text = "" Then
            txtQty.Text = 0
        End If
    End Sub
End Class
End Namespace
