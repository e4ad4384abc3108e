Namespace InventorySystem
Public Class frmInvoice
End Class
End Namespace
