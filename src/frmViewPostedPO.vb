Namespace InventorySystem
Public Class frmViewPostedPO
    Public frmName As String = ""
End Class
End Namespace
