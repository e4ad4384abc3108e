Namespace InventorySystem
Public Class frmOrderType
End Class
End Namespace
