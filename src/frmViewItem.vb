Namespace InventorySystem
Public Class frmViewItem
    Public brand As String = ""
    Public stockClassification As String = ""
End Class
End Namespace
