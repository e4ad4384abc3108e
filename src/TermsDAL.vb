' Reads and writes payment terms. The full list and every change go through the SPTerms stored
' procedure, with a param value that picks the action, while a single term is read by a direct
' query on the Terms table. SaveTerms chooses insert or update from DocEntry, and the delete
' reports whether anything was affected.
Namespace InventorySystem
Public Class TermsDAL
    Implements ITerms
    Private ReadOnly SPTerms As String

    Public Sub New()
        SPTerms = "SPTerms"
    End Sub
    Public Function GetTerms() As DataTable Implements ITerms.GetTerms
        Using helper As New sqlHelper
            Return helper.getdt(SPTerms, New SqlClient.SqlParameter("param", "select"))
        End Using
    End Function
    ''' <summary>
    ''' Expects the ID to exist: with no matching row, Rows(0) throws and no Terms object is
    ''' returned.
    ''' </summary>
    Public Function GetTermsByID(ByVal ID As Integer) As Terms Implements ITerms.GetTermsByID
        Dim term As New Terms
        Using helper As New sqlHelper
            Dim dt As DataTable = helper.getdt("Select DocEntry,TermsDesc,NumOfDays,stat,CreateBy,CreateDate from Terms where Docentry = " & ID)
            Dim row As DataRow = dt.Rows(0)
            term.DocEntry = row("Docentry")
            term.TermsDesc = row("TermsDesc")
            term.NumOfDays = row("NumOfDays")
            term.stat = row("stat")
            term.CreateBy = row("CreateBy")
            term.CreateDate = row("CreateDate")
        End Using
        Return term
    End Function
    Function SaveTerms(ByVal term As Terms) As Boolean Implements ITerms.SaveTerms
        Using helper As New sqlHelper
            ' A DocEntry of 0 sends "insert" and any other value sends "update", with the same
            ' fields either way; the Boolean result is a conversion of the procedure's scalar
            ' result.
            Return helper.ExecScalar(SPTerms,
                                     New SqlClient.SqlParameter("param", IIf(term.DocEntry = 0, "insert", "update")),
                                     New SqlClient.SqlParameter("Docentry", term.DocEntry),
                                     New SqlClient.SqlParameter("TermsDesc", term.TermsDesc),
                                     New SqlClient.SqlParameter("NumOfDays", term.NumOfDays),
                                     New SqlClient.SqlParameter("stat", term.stat)
                                     )

        End Using
    End Function
    Public Function DeleteTermsByID(ByVal ID As Integer) As Boolean Implements ITerms.DeleteTermsByID
        Using helper As New sqlHelper
            ' True when the procedure reports a non-zero count, for example 1 for one deleted row.
            Return helper.ExecNonQry(SPTerms, New SqlClient.SqlParameter("param", "delete"),
                                     New SqlClient.SqlParameter("Docentry", ID)) <> 0
        End Using
    End Function
End Class
End Namespace
