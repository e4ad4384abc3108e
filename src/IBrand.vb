' Lists brands as a table, fetches one by ID, and saves one.
Namespace InventorySystem
Public Interface IBrand

    Function GetBrandList() As DataTable

    Function GetBrandByID(ByVal ID As Integer) As brand

    Function SaveBrand(ByVal _brand As brand) As Boolean

End Interface
End Namespace
