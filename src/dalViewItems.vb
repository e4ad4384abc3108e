Imports System.Data.SqlClient
Imports System.Windows.Forms
Namespace InventorySystem
Public Class dalViewItems
    ''' <summary>
    ''' On any exception the message is shown and the function ends without a Return, so callers
    ''' receive Nothing rather than an empty table.
    ''' </summary>
    Public Function GetViewItems() As DataTable
        Try
            Dim dt As New DataTable
            ' The data layer is disposed when the Using block ends, before the table is returned.
            Using dl As New clsDataLayer(clsDataLayer.DatabaseToConnect.CnInventory)
                ' The same stored procedure serves both methods here; the @function value "Get"
                ' selects this row-returning branch.
                dt = dl.GetDT(clsDataLayer.StoredProcedure.InitialVendors, {New SqlParameter("@function", "Get")})
            End Using
            Return dt
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' After an exception is reported, the function falls through and yields False, the Boolean
    ''' default.
    ''' </summary>
    Public Function CheckViewItems() As Boolean
        Try
            Using dl As New clsDataLayer(clsDataLayer.DatabaseToConnect.CnInventory)
                ' Passing "Check" to the shared procedure selects its Boolean result.
                Return dl.GetBoolean(clsDataLayer.StoredProcedure.InitialVendors, {New SqlParameter("@function", "Check")})
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Function


End Class
End Namespace
