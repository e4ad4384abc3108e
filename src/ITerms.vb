' Reads terms records as a table or by ID, saves one, and deletes one by ID.
Namespace InventorySystem
Public Interface ITerms

    Function GetTerms() As DataTable

    Function GetTermsByID(ByVal ID As Integer) As Terms

    Function SaveTerms(ByVal term As Terms) As Boolean

    Function DeleteTermsByID(ByVal ID As Integer) As Boolean

End Interface
End Namespace
