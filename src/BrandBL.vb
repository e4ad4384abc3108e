Namespace InventorySystem
Public Class BrandBL

    Private ReadOnly _brand As IBrand

    Public Sub New(ByVal brand As IBrand)
        _brand = brand
    End Sub

    Public Function GetBrandList() As System.Data.DataTable
        GetBrandList = _brand.GetBrandList()
    End Function
    Public Function GetBrandByID(ByVal ID As Integer) As brand
        GetBrandByID = _brand.GetBrandByID(ID)
    End Function

    ''' <summary>
    ''' An empty or Nothing cardcode is rejected with a message box and returns False before the
    ''' data layer is called.
    ''' </summary>
    Public Function SaveBrand(ByVal brand As brand) As Boolean
        If String.IsNullOrEmpty(brand.cardcode) Then
            MsgBox("Null")
            SaveBrand = False
        Else

            SaveBrand = _brand.SaveBrand(brand)
        End If


    End Function


End Class
End Namespace
