Imports System.Data.SqlClient
Namespace InventorySystem
''' <summary>
''' Customer address picker. It lists matching addresses in grid d when it opens, when Load is
''' clicked and when Enter is pressed in the search box. On double-click or Select it copies the
''' chosen row into the customer fields of the calling sales form and closes. The shared vFind value
''' decides which form receives the data, so the caller must set it before showing this picker; any
''' other value copies nothing, but the picker still closes.
''' </summary>
Public Class frmSearchCustomer

    Private Sub frmSearchCustomer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Loadcust()
    End Sub

    ''' <summary>
    ''' Lists every active address of every active customer whose name or branch holds the search
    ''' text, one row per address.
    ''' </summary>
    Sub Loadcust()
        Dim cn As New SqlConnection(cnStrLive)
        If cn.State = ConnectionState.Closed Then cn.Open()

        ' Division and Agent use the looked-up name first, then the raw code stored on the
        ' address, then ''. For example, a Division code with no DivHdr row is shown as the code
        ' itself. The search text is wrapped in %, so it matches anywhere in the name or branch,
        ' and an empty search lists every active address.
        Dim squery As String = "Select b.CustomerCode,a.CustomerName,b.Branch,b.Address,isnull(v.DivName,isnull(b.Division,'')) Division," & _
            "isnull(u.empname,isnull(b.SalesPerson,'')) Agent,isnull(b.EmailAddress,'') EmailAddress,isnull(b.Mobile,'') Mobile,isnull(b.Telephone,'') Telephone " & _
            "From [CustMasterHdr] a (nolock) inner join [CustMasterDtl] b (nolock) on b.BaseEntry = a.Docentry " & _
            "Left join DivHdr v (nolock) on v.DivCode = b.Division Left join userMaster u (nolock) on u.empid = b.SalesPerson " & _
            "where a.isActive = 1 and b.isActive = 1 and (a.CustomerName like '%' + @search + '%' or b.Branch like '%' + @search + '%') " & _
            "order by a.CustomerName,b.Branch"

        Dim cmd As New SqlCommand(squery, cn)
        ' The search text is passed as a parameter rather than pasted into the SQL.
        cmd.Parameters.AddWithValue("@search", txtSearch.Text)
        cmd.CommandTimeout = 0
        Dim dr As SqlDataReader = cmd.ExecuteReader
        Dim i As Integer = 0
        d.Rows.Clear()
        While dr.Read
            d.Rows.Add()
            d.Item("CustomerCode", i).Value = dr("CustomerCode")
            d.Item("CustomerName", i).Value = dr("CustomerName")
            d.Item("Branch", i).Value = dr("Branch")
            d.Item("Address", i).Value = dr("Address")
            d.Item("Division", i).Value = dr("Division")
            d.Item("Agent", i).Value = dr("Agent")
            d.Item("EmailAddress", i).Value = dr("EmailAddress")
            ' Mobile is preferred over Telephone. The query turns NULLs in both columns into '',
            ' so this is a plain string comparison.
            d.Item("ContactNumber", i).Value = If(dr("Mobile") <> "", dr("Mobile"), dr("Telephone"))
            i += 1
        End While
        dr.Close()
        cmd.Dispose()
        cn.Dispose()
    End Sub

    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        Loadcust()
    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then btnLoad.PerformClick()
    End Sub

    Private Sub d_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles d.MouseDoubleClick
        btnSelect.PerformClick()
    End Sub

    ''' <summary>
    ''' Writes the chosen address into the form named by vFind: frmSalesOrder or frmSalesApproval.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ' Without a current row, Select does nothing.
        If d.CurrentRow Is Nothing Then Exit Sub
        Dim r As Integer = d.CurrentRow.Index

        ' The two target forms name their customer boxes differently, so each gets its own block.
        If vFind = "frmSalesOrder" Then
            With frmSalesOrder
                .txtCustomerID.Text = d.Item("CustomerCode", r).Value
                .txtCustomerName.Text = d.Item("CustomerName", r).Value
                .txtBranch.Text = d.Item("Branch", r).Value
                .txtAddress.Text = d.Item("Address", r).Value
                .txtDivision.Text = d.Item("Division", r).Value
                .txtAgentName.Text = d.Item("Agent", r).Value
                .txtEmail.Text = d.Item("EmailAddress", r).Value
                .txtContactNumber.Text = d.Item("ContactNumber", r).Value
            End With
        ElseIf vFind = "frmSalesApproval" Then
            With frmSalesApproval
                .txtCustomerCode.Text = d.Item("CustomerCode", r).Value
                .txtCustomerName.Text = d.Item("CustomerName", r).Value
                .txtbranch.Text = d.Item("Branch", r).Value
                .txtAddress.Text = d.Item("Address", r).Value
                .txtDivision.Text = d.Item("Division", r).Value
                .txtAgent.Text = d.Item("Agent", r).Value
                .txtEmail.Text = d.Item("EmailAddress", r).Value
                .txtContactNumber.Text = d.Item("ContactNumber", r).Value
            End With
        End If

        ' Disposing the picker means its next use starts with a fresh search and grid.
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub pbclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbclose.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
End Namespace
