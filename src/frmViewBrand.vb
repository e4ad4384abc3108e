Namespace InventorySystem
Public Class frmViewBrand

    ''' <summary>
    ''' Fills grid d from BrandBL.GetBrandList. The grid is cleared before the null check, so a
    ''' missing table leaves it empty. Each added row is addressed as Rows.Count - 1 and numbered
    ''' Rows.Count, so rows read 1, 2, 3 in table order.
    ''' </summary>
    Private Sub frmViewBrand_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim brandLogic As New BrandBL(New BrandDAL)
        Dim dt As DataTable = brandLogic.GetBrandList()
        d.Rows.Clear()
        If dt Is Nothing Then Exit Sub
        For Each row As DataRow In dt.Rows
            d.Rows.Add()
            d("Ln", d.Rows.Count - 1).Value = d.Rows.Count
            d("cardcode", d.Rows.Count - 1).Value = row("Cardcode")
            d("brand", d.Rows.Count - 1).Value = row("brand")
        Next
    End Sub

    Private Sub pbclose_Click(sender As Object, e As EventArgs) Handles pbclose.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Acts only when vFind is "frmVendorMaintenance" and that form's detail grid has a current
    ''' row. The chosen brand then goes into that row's cboBrand cell and this form closes;
    ''' otherwise the double-click does nothing.
    ''' </summary>
    Private Sub d_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles d.MouseDoubleClick
        If d.CurrentRow Is Nothing Then Exit Sub
        If vFind = "frmVendorMaintenance" AndAlso frmVendorMaintenance.dDet.CurrentRow IsNot Nothing Then
            frmVendorMaintenance.dDet("cboBrand", frmVendorMaintenance.dDet.CurrentRow.Index).Value = d("brand", d.CurrentRow.Index).Value
            Me.Close()
            Me.Dispose()
        End If
    End Sub
End Class
End Namespace
