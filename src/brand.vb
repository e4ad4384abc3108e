Namespace InventorySystem
''' <summary>
''' A row of the Brand table: cardcode is the brand's code and brandName its name.
''' </summary>
Public Class brand
    Public Property cardcode As String
    Public Property brandName As String
End Class
End Namespace
