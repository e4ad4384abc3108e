' Provides module-wide shared variables and small scalar-query helpers. GetGroupcode and GetCode
' each open their own connection from cnStrLive and release it when their Using block ends, so the
' two share no connection state. The column and table names passed in are pasted into the SQL
' text, and only the compared value travels as the @Val parameter.
Imports System.Drawing.Printing
Imports System.IO.IsolatedStorage
Imports System.Data.SqlClient
Namespace InventorySystem
Module Module1
    Public frm As Windows.Forms.Form
    Public empName As String = ""
    Public empId As String = ""
    Public empAccessLevel As String = ""
    Public str As String = ""
    Public cmd As New SqlCommand
    Public i As Integer = 0
    ''' <summary>
    ''' This value is read once, when the module is first touched. If the named connection string is
    ''' missing from the configuration file, ConnectionStrings returns Nothing and the module fails
    ''' to initialize.
    ''' </summary>
    Public cnStrLive As String = System.Configuration.ConfigurationManager.ConnectionStrings("BELLATIXConnection").ConnectionString
    Public FrmName As String = ""
    Public vUname As String = ""
    Public vFind As String = ""
    Dim retInteger As Integer
    Dim retString As String

    Public Enum Status
        CREATED = 1
        CONFIRMED = 2
        FOR_PICKING = 3
        COMPLETED = 4
    End Enum

    ''' <summary>
    ''' Returns the first column of the first GrpCode row that matches, or Nothing when no row
    ''' matches. A Nothing Val is sent as "".
    ''' </summary>
    Public Function GetGroupcode(ByVal Slct As String, ByVal Whr As String, ByVal Val As String)
        Using _Cn As New SqlClient.SqlConnection(cnStrLive)
            If _Cn.State = ConnectionState.Closed Then _Cn.Open()
            Dim _sql As String = "Select " & Slct & " From GrpCode where " & Whr & " = @Val "
            Dim _Cmd As New SqlClient.SqlCommand(_sql, _Cn)
            _Cmd.Parameters.AddWithValue("@Val", If(Val, ""))
            ' A CommandTimeout of 0 lets the query wait without a time limit.
            _Cmd.CommandTimeout = 0
            Dim _result As String = _Cmd.ExecuteScalar
            _Cmd.Dispose()
            Return _result
        End Using
    End Function

    Public Function GetCode(ByVal tbl As String, ByVal Slct As String, ByVal Whr As String, ByVal Val As String)
        Using _Cn As New SqlClient.SqlConnection(cnStrLive)
            If _Cn.State = ConnectionState.Closed Then _Cn.Open()
            Dim _sql As String = "Select top 1 " & Slct & " From " & tbl & " where " & Whr & " = @Val "
            Dim _Cmd As New SqlClient.SqlCommand(_sql, _Cn)
            _Cmd.Parameters.AddWithValue("@Val", If(Val, ""))
            _Cmd.CommandTimeout = 0
            Dim _result As String = _Cmd.ExecuteScalar
            _Cmd.Dispose()
            Return _result
        End Using
    End Function
    ''' <summary>
    ''' Drops every single quote, so "O'Neil" becomes "ONeil".
    ''' </summary>
    Public Function removeSQoute(ByVal input As String)
        Return Replace(input, "'", "")
    End Function

    ''' <summary>
    ''' Doubles every single quote, so "O'Neil" becomes "O''Neil" and stays intact inside a quoted
    ''' SQL literal.
    ''' </summary>
    Public Function addSQoute(ByVal input As String)
        Return Replace(input, "'", "''")
    End Function


End Module
End Namespace
