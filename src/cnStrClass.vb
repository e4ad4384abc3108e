' Declares an empty class in the InventorySystem namespace.
Namespace InventorySystem
Public Class cnStrClass

End Class
End Namespace
