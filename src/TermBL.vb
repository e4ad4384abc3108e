' Passes payment term listing, lookup by id, save and delete to the ITerms data layer it is given.
' Each call returns whatever ITerms returns, with no checks added here.
Namespace InventorySystem
Public Class TermBL

    Private ReadOnly _Terms As ITerms

    Public Sub New(ByVal terms As ITerms)
        _Terms = terms
    End Sub

    Public Function GetTerms() As System.Data.DataTable
        GetTerms = _Terms.GetTerms()
    End Function
    Public Function GetTermsByID(ByVal ID As Integer) As Terms
        GetTermsByID = _Terms.GetTermsByID(ID)
    End Function

    Public Function SaveTerms(ByVal term As Terms) As Boolean
        SaveTerms = _Terms.SaveTerms(term)
    End Function

    Public Function DeleteTermsByID(ByVal ID As Integer) As Boolean
        DeleteTermsByID = _Terms.DeleteTermsByID(ID)
    End Function

End Class
End Namespace
