Namespace InventorySystem
Public Class frmSelectHist
End Class
End Namespace
