' Lets the user look up customers, filtered by customer name or group code, and pass the choice
' back to frmAOP. The grid is filled when the form loads, and btnLoad clears and refills it. The
' shared value vFind sets the mode. "frmAOP" hides the checkbox column and returns one row's ID
' and name. "frmAOP_Multi" gathers the checked rows into a list of IDs for LoadTblMulti.
Imports system.data
Imports system.data.sqlclient
Namespace InventorySystem
Public Class frmViewCust

    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        d.Rows.Clear()
        Loadcust()
    End Sub

    Sub Loadcust()
        Dim Cn As New SqlConnection(cnStrLive)

        If Cn.State = ConnectionState.Closed Then
            Cn.Open()
        End If

        ' The "where 1=1" lets each optional filter begin with " and ". The left join keeps
        ' customers that have no matching group row.
        Dim squery As String = "Select a.Docentry CustomerID,a.CustomerName from [CustMasterHdr] a (nolock) Left join GrpCode b (nolock) on a.groupcode= b.groupcode  where 1=1 "

        ' An empty search adds no filter, so every customer is listed.
        If txtSearch.Text <> "" Then
            If chkGroupCode.Checked = True Then
                squery = squery & " and b.GroupCode like '%' + @search + '%' "
            Else
                squery = squery & " and a.CustomerName like '%' + @search + '%' "
            End If
        End If

        Dim Cmd As New SqlCommand(squery, Cn)
        Cmd.Parameters.AddWithValue("@search", txtSearch.Text)
        Dim DRead As SqlDataReader = Cmd.ExecuteReader
        ' icount is taken as the new row's index, so the grid must be empty before the loop.
        Dim icount As Integer = 0
        If DRead.HasRows Then
            While DRead.Read
                d.Rows.Add()
                d.Item("CustomerID", icount).Value = DRead.Item("CustomerID")
                d.Item("CustomerName", icount).Value = DRead.Item("Customername")

                icount = icount + 1
            End While
        End If

        Cmd.Dispose()
        Cn.Dispose()

    End Sub
    Private Sub d_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles d.CellContentClick
        If e.ColumnIndex = 0 Then

            ' Clicking a cell in column 0 flips the "chk" value of the current row.
            If d.Item("chk", d.CurrentRow.Index).Value = False Then
                d.Item("chk", d.CurrentRow.Index).Value = True
            Else
                d.Item("chk", d.CurrentRow.Index).Value = False
            End If

        End If
    End Sub

    Private Sub d_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles d.MouseDoubleClick
        ' Double-click stands in for Select only in single-pick mode.
        If d.Columns(0).Visible = False Then
            btnSelect.PerformClick()
        End If
    End Sub

    Private Sub pbclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbclose.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub frmViewCust_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If vFind = "frmAOP" Then
            d.Columns(0).Visible = False
        End If


        Call Loadcust()
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click

        If vFind = "frmAOP" Then
            ' With no current row there is nothing to return, so the form stays open.
            If d.CurrentRow Is Nothing Then Exit Sub
            frmAOP.txtCustID.Text = d.Item("CustomerID", d.CurrentRow.Index).Value
            frmAOP.txtCustName.Text = d.Item("CustomerName", d.CurrentRow.Index).Value
            frmAOP.LoadTbl()
            Me.Close()
            Me.Dispose()

        ElseIf vFind = "frmAOP_Multi" Then

            Dim vcust As String = ""
            For Ix = 0 To d.Rows.Count - 1
                If d.Item("chk", Ix).Value = True Then
                    ' If rows 5 and 9 are checked, this builds "'5','9',", and the trailing comma
                    ' is kept.
                    vcust = vcust & "'" & d.Item("CustomerID", Ix).Value & "',"
                End If
            Next
            ' When nothing is checked, the form stays open.
            If vcust = "" Then Exit Sub

            Call frmAOP.LoadTblMulti(vcust)
            Me.Close()
            Me.Dispose()

        End If
    End Sub
End Class
End Namespace
