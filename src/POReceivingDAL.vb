' Loads the access-level list from the spTools stored procedure into a DataTable, with no command
' timeout. The SQL text, command and table live in instance fields, and each call overwrites them.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Configuration


Namespace InventorySystem
Public Class POReceivingDAL
    Dim str As String = ""
    Dim cmd As New SqlCommand
    Dim i As Integer = 0
    Dim dt As New DataTable
    Dim BELLATIXConnection As String = ConfigurationManager.ConnectionStrings("BELLATIXConnection").ConnectionString

    ''' <summary>
    ''' Runs the getAccessLevel function of spTools, with a Nothing input sent as an empty string.
    ''' Any exception reaches the caller.
    ''' </summary>
    Function getAccessLevel(ByVal input As String) As DataTable
        ' A fresh table on each call keeps a table already handed to a caller from being filled a
        ' second time.
        dt = New DataTable
        Using sqlConn As New SqlConnection(BELLATIXConnection)
            sqlConn.Open()
            Try
                str = "EXEC spTools @function ='getAccessLevel', @AccessStat = @AccessStat "
                cmd = New SqlCommand(str, sqlConn)
                cmd.Parameters.AddWithValue("@AccessStat", If(input, ""))
                ' A timeout of 0 removes the time limit, so a slow procedure blocks the call until
                ' it finishes.
                cmd.CommandTimeout = 0
                dt.Load(cmd.ExecuteReader)
                Return dt
            Catch ex As Exception
                Throw
            End Try
        End Using
    End Function

End Class
End Namespace
