Namespace InventorySystem
Public Class frmSearchCustomer
End Class
End Namespace
