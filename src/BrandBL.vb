' Forwards brand reads and saves to the IBrand data layer it is given, and refuses to save a brand
' whose cardcode is missing.
Namespace InventorySystem
Public Class BrandBL

    Private ReadOnly _brandDal As IBrand

    Public Sub New(ByVal brandDal As IBrand)
        _brandDal = brandDal
    End Sub

    Public Function GetBrandList() As System.Data.DataTable
        GetBrandList = _brandDal.GetBrandList()
    End Function
    Public Function GetBrandByID(ByVal ID As Integer) As brand
        GetBrandByID = _brandDal.GetBrandByID(ID)
    End Function

    Public Function SaveBrand(ByVal brand As brand) As Boolean
        ' A null or empty cardcode shows a message box and returns False without calling the data
        ' layer.
        If String.IsNullOrEmpty(brand.cardcode) Then
            MsgBox("Null")
            SaveBrand = False
        Else

            SaveBrand = _brandDal.SaveBrand(brand)
        End If


    End Function


End Class
End Namespace
