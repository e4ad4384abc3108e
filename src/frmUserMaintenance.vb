Namespace InventorySystem
Public Class frmUserMaintenance
End Class
End Namespace
