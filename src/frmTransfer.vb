Namespace InventorySystem
Public Class frmTransfer
    Public SONo As String = ""
    Public Status As String = ""
End Class
End Namespace
