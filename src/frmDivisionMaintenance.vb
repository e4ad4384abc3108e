Namespace InventorySystem
Public Class frmDivisionMaintenance
End Class
End Namespace
