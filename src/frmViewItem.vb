Imports System.Data.SqlClient
Namespace InventorySystem
Public Class frmViewItem
    ''' <summary>
    ''' These filters are passed to the query as they are, so they must be set before the form is
    ''' shown, because Load runs the query at once.
    ''' </summary>
    Public brand As String = ""
    Public stockClassification As String = ""
    Private str As String = ""
    Private cmd As New SqlCommand
    Private i As Integer

    Private Sub frmViewItem_Load(sender As Object, e As EventArgs) Handles Me.Load
        btnLoad.PerformClick()
    End Sub

    Private Sub pbclose_Click(sender As Object, e As EventArgs) Handles pbclose.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Opens a new connection for each search and runs spPO's select-Items with the two filters and
    ''' the typed name. Single quotes are stripped from the name, and Replace returns Nothing for an
    ''' empty box, which If turns back into an empty string. CommandTimeout 0 lets the query run
    ''' with no time limit.
    ''' </summary>
    Private Sub btnLoad_Click(sender As Object, e As EventArgs) Handles btnLoad.Click
        Dim cn As New SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then cn.Open()
        str = "EXEC spPO @function ='select-Items', @brand = @brand, @stockClassification = @stockClassification, @itemName = @itemName "
        cmd = New SqlCommand(str, cn)
        cmd.Parameters.AddWithValue("@brand", brand)
        cmd.Parameters.AddWithValue("@stockClassification", stockClassification)
        cmd.Parameters.AddWithValue("@itemName", If(Replace(txtItemName.Text, "'", ""), ""))
        cmd.CommandTimeout = 0
        Dim dr As SqlDataReader = cmd.ExecuteReader
        ' i is both the index of the row just added and, plus one, its Ln number. poCost is shown
        ' with two decimals, so 12.5 becomes 12.50.
        i = 0
        d.Rows.Clear()
        If dr.HasRows Then
            While dr.Read
                d.Rows.Add()
                d.Item("Ln", i).Value = i + 1
                d.Item("itemcode", i).Value = dr.Item("itemcode")
                d.Item("itemname", i).Value = dr.Item("itemname")
                d.Item("skuCode", i).Value = dr.Item("SKUCODE")
                d.Item("poCost", i).Value = FormatNumber(dr.Item("poCost"), 2)
                i += 1
            End While
        Else
            MsgBox("No Items found.", MsgBoxStyle.Information)
        End If
        dr.Close()
        cmd.Dispose()
        cn.Dispose()
    End Sub

    Private Sub txtItemName_KeyDown(sender As Object, e As KeyEventArgs) Handles txtItemName.KeyDown
        If e.KeyCode = Keys.Enter Then btnLoad.PerformClick()
    End Sub

    ''' <summary>
    ''' Works only when FrmName is "FRMpo" and a row is selected. Code, name and SKU go to FRMpo's
    ''' text boxes, and the formatted cost is converted back to Double into itemCost before this
    ''' form closes.
    ''' </summary>
    Private Sub d_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles d.MouseDoubleClick
        If FrmName = "FRMpo" AndAlso d.CurrentRow IsNot Nothing Then
            FRMpo.txtItemCode1.Text = d.Item("itemcode", d.CurrentRow.Index).Value
            FRMpo.txtItemName1.Text = d.Item("itemname", d.CurrentRow.Index).Value
            FRMpo.txtSkuCode.Text = d.Item("skuCode", d.CurrentRow.Index).Value
            FRMpo.itemCost = CDbl(d.Item("poCost", d.CurrentRow.Index).Value)
            Me.Close()
            Me.Dispose()
        End If
    End Sub
End Class
End Namespace
