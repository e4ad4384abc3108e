Namespace InventorySystem
Public Class frmViewBrand
End Class
End Namespace
