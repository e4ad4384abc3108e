Imports System.Data.SqlClient
Namespace InventorySystem
''' <summary>
''' Item picker for the sales forms. LoadItems lists ItemMaster rows that match the search text and
''' the optional _class filter. btnSelect adds the chosen item with the quantity in txtQty as a new
''' line on the grid of frmSalesOrder or frmSalesApproval, as chosen by vFind, and then closes. The
''' caller must set _class before the picker loads for the filter to apply.
''' </summary>
Public Class frmSearchItem
    ''' <summary>
    ''' Stock classification the list is limited to; empty lists every class.
    ''' </summary>
    Public _class As String = ""

    Private Sub frmSearchItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadItems()
    End Sub

    Sub LoadItems()
        Dim cn As New SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then cn.Open()

        ' @class = '' turns the class filter off. The search matches name, code or SKU anywhere in
        ' the text. ISNULL turns a missing name or SKU into '' and a missing SRP into 0, so later
        ' CDbl calls on SRP get a number.
        Dim squery As String = "Select itemcode,isnull(itemname,'') itemname,isnull(SKUCODE,'') SKUCODE,isnull(SRP,0) SRP From ItemMaster (nolock) " & _
            "where (@class = '' or stockClassification = @class) " & _
            "and (isnull(itemname,'') like '%' + @search + '%' or isnull(itemcode,'') like '%' + @search + '%' or isnull(SKUCODE,'') like '%' + @search + '%') " & _
            "order by itemname"

        Dim cmd As New SqlCommand(squery, cn)
        cmd.Parameters.AddWithValue("@class", _class)
        cmd.Parameters.AddWithValue("@search", txtSearch.Text)
        cmd.CommandTimeout = 0
        Dim dr As SqlDataReader = cmd.ExecuteReader
        Dim i As Integer = 0
        d.Rows.Clear()
        While dr.Read
            d.Rows.Add()
            d.Item("ItemCode", i).Value = dr("itemcode")
            d.Item("ItemName", i).Value = dr("itemname")
            d.Item("SKUCode", i).Value = dr("SKUCODE")
            d.Item("SRP", i).Value = dr("SRP")
            i += 1
        End While
        dr.Close()
        cmd.Dispose()
        cn.Dispose()
    End Sub

    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        LoadItems()
    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then btnLoad.PerformClick()
    End Sub

    Private Sub d_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles d.MouseDoubleClick
        btnSelect.PerformClick()
    End Sub

    ''' <summary>
    ''' Adds the chosen item with the quantity as a line of the form named by vFind:
    ''' frmSalesOrder or frmSalesApproval. An item already on the order is not added twice.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        If d.CurrentRow Is Nothing Then Exit Sub
        ' IsNumeric is tested first so CDbl cannot throw, and zero or negative quantities are
        ' refused.
        If Not IsNumeric(txtQty.Text) OrElse CDbl(txtQty.Text) <= 0 Then
            MsgBox("Please enter a valid quantity.", vbInformation)
            Exit Sub
        End If

        Dim r As Integer = d.CurrentRow.Index
        Dim qty As Double = CDbl(txtQty.Text)
        ' The approval form's grid is checked only when vFind names it; any other vFind value
        ' checks the sales order grid.
        Dim grid As DataGridView = If(vFind = "frmSalesApproval", frmSalesApproval.d, frmSalesOrder.d)
        For Each row As DataGridViewRow In grid.Rows
            ' Item codes are compared by value, and the first match stops the add.
            If row.Cells("ItemCode").Value = d.Item("ItemCode", r).Value Then
                MsgBox("Item is already in the order.", vbInformation)
                Exit Sub
            End If
        Next

        If vFind = "frmSalesOrder" Then
            With frmSalesOrder
                .d.Rows.Add()
                Dim y As Integer = .d.RowCount - 1
                .d.Item("No", y).Value = y + 1
                .d.Item("ItemCode", y).Value = d.Item("ItemCode", r).Value
                .d.Item("ItemName", y).Value = d.Item("ItemName", r).Value
                .d.Item("SKUCode", y).Value = d.Item("SKUCode", r).Value
                .d.Item("SRP", y).Value = d.Item("SRP", r).Value
                .d.Item("Qty", y).Value = qty
                ' LineTotal is SRP times the quantity: SRP 12.50 with qty 4 gives 50. getTotal
                ' then runs so the sales order recounts its totals with the new line.
                .d.Item("LineTotal", y).Value = CDbl(d.Item("SRP", r).Value) * qty
                .getTotal()
            End With
        ElseIf vFind = "frmSalesApproval" Then
            ' The approval form builds its line through its own AddtoCart, passing the same code,
            ' name, SKU, SRP and quantity.
            frmSalesApproval.AddtoCart(d.Item("ItemCode", r).Value, d.Item("ItemName", r).Value, d.Item("SKUCode", r).Value, "", "", CDbl(d.Item("SRP", r).Value), "", 1, qty)
        End If

        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub pbclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbclose.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
End Namespace
