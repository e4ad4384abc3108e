Namespace InventorySystem
''' <summary>
''' A row of the Terms table. DocEntry 0 marks a term not saved yet.
''' </summary>
Public Class Terms
    Public Property DocEntry As Integer
    Public Property TermsDesc As String
    Public Property NumOfDays As Integer
    Public Property stat As Integer
    Public Property CreateBy As String
    Public Property CreateDate As DateTime
End Class
End Namespace
