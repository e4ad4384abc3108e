Namespace InventorySystem
Public Class frmCancelOrder
End Class
End Namespace
