Namespace InventorySystem
Public Class frmSearchItem
    Public _class As String = ""
End Class
End Namespace
