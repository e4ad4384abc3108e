' Wraps one SQL Server connection for text queries and stored procedures. New opens Connection
' from the "BELLATIXConnection" setting, and each ExecNonQry, ExecScalar and getdt call builds a
' fresh SqlCommand on it. ExecNonQry and ExecScalar also attach the Transaction property. A caller
' who wants a transaction begins it on Connection and assigns it before those calls. Each call
' records its outcome in hasError and ERROR_MESSAGE, and Dispose releases the connection.
Namespace InventorySystem
Public Class sqlHelper
    Implements IDisposable
    Dim constring As String = Configuration.ConfigurationManager.ConnectionStrings("BELLATIXConnection").ConnectionString
    Public Property isError() As Boolean = False
    ''' <summary>
    ''' Field initializers run before the Try in New, so a missing "BELLATIXConnection" entry throws
    ''' out of the constructor instead of showing the message box.
    ''' </summary>
    Private _ConnectionString As String = Configuration.ConfigurationManager.ConnectionStrings("BELLATIXConnection").ConnectionString
    ''' <summary>
    ''' Changing this after construction does not rebuild Connection, which New already created from
    ''' the earlier value.
    ''' </summary>
    Public Property ConnectionString() As String
        Get
            Return _ConnectionString
        End Get
        Set(ByVal Value As String)
            _ConnectionString = Value
        End Set
    End Property
    Dim con As SqlClient.SqlConnection
    Private _Connection As SqlClient.SqlConnection
    Public Property Connection() As SqlClient.SqlConnection
        Get
            Return _Connection
        End Get
        Set(ByVal Value As SqlClient.SqlConnection)
            _Connection = Value
        End Set
    End Property
    Private _ConnectionClose As SqlClient.SqlConnection
    Public Property dbClose() As SqlClient.SqlConnection
        Get
            Return _ConnectionClose
        End Get
        Set(ByVal Value As SqlClient.SqlConnection)
            _ConnectionClose = Value
        End Set
    End Property
    Private _sqlTran As SqlClient.SqlTransaction
    ''' <summary>
    ''' Nothing means each command autocommits; this class attaches a set transaction to its
    ''' commands but never calls Commit or Rollback on it.
    ''' </summary>
    Public Property Transaction() As SqlClient.SqlTransaction
        Get
            Return _sqlTran
        End Get
        Set(ByVal Value As SqlClient.SqlTransaction)
            _sqlTran = Value
        End Set
    End Property
    Public Sub New()
        ' If creating or opening the connection throws, the user gets a message box and
        ' construction still completes; Connection is then Nothing or closed, and later calls fail
        ' inside their own Try blocks.
        Try
            Connection = New SqlClient.SqlConnection(ConnectionString)
            If Connection.State = ConnectionState.Closed Then
                Connection.Open()
            End If
        Catch ex As Exception
            MsgBox("Unable to connect!" & vbNewLine & "Error: " & ex.Message)
        End Try
    End Sub
    Private _hasError As Boolean
    ''' <summary>
    ''' Describes only the latest call: every success resets it to False.
    ''' </summary>
    Public Property hasError() As Boolean
        Get
            Return _hasError
        End Get
        Set(ByVal Value As Boolean)
            _hasError = Value
        End Set
    End Property
    Private _ERROR_MESSAGE As String
    ''' <summary>
    ''' Not cleared on success, so read it only while hasError is True.
    ''' </summary>
    Public Property ERROR_MESSAGE() As String
        Get
            Return _ERROR_MESSAGE
        End Get
        Set(ByVal Value As String)
            _ERROR_MESSAGE = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns the count ExecuteNonQuery reports, e.g. 3 for an UPDATE matching three rows. Errors
    ''' are not rethrown: the result is 0 and hasError is set, so 0 alone cannot separate a failure
    ''' from a statement matching nothing.
    ''' </summary>
    Public Function ExecNonQry(ByVal Query As String) As Integer
        Dim _RETURN As Integer = 0

        Dim objCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand

        Try
            objCommand = New SqlClient.SqlCommand(Query, Connection)
            ' A CommandTimeout of 0 waits without limit, so a blocked statement blocks the calling
            ' thread.
            objCommand.CommandTimeout = 0
            ' A set Transaction must belong to Connection or the command throws.
            objCommand.Transaction = Transaction
            objCommand.CommandType = CommandType.Text
            _RETURN = objCommand.ExecuteNonQuery
            hasError = False
        Catch ex As Exception
            _RETURN = 0
            hasError = True
            ERROR_MESSAGE = ex.Message

        End Try

        Return _RETURN
    End Function
    ''' <summary>
    ''' Stored-procedure form of ExecNonQry; unlike the text overload it rethrows after recording
    ''' the error, so callers need their own Try.
    ''' </summary>
    Public Function ExecNonQry(ByVal StoredProcedureName As String, ByVal ParamArray parameter() As System.Data.SqlClient.SqlParameter) As Integer
        Dim _RETURN As Integer = 0

        Dim objCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand

        Try
            objCommand = New SqlClient.SqlCommand(StoredProcedureName, Connection)
            objCommand.CommandTimeout = 0
            objCommand.Transaction = Transaction
            objCommand.CommandType = CommandType.StoredProcedure
            ' A SqlParameter can sit in only one command's collection, so passing the same
            ' parameter objects to a second call throws.
            objCommand.Parameters.AddRange(parameter)
            _RETURN = objCommand.ExecuteNonQuery
            hasError = False
        Catch ex As Exception
            _RETURN = 0
            hasError = True
            ERROR_MESSAGE = ex.Message
            Throw ex
        End Try

        Return _RETURN
    End Function

    ''' <summary>
    ''' Returns the first column of the first row as a String, or Nothing when no row comes back.
    ''' Errors are recorded and rethrown, so the "" set in Catch never reaches the caller.
    ''' </summary>
    Public Function ExecScalar(ByVal Query As String) As String
        Dim _RETURN As String = Nothing

        Dim objCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand

        Try
            objCommand = New SqlClient.SqlCommand(Query, Connection)
            objCommand.CommandTimeout = 0
            objCommand.Transaction = Transaction
            objCommand.CommandType = CommandType.Text
            ' ExecuteScalar yields Object; this assignment converts it to String, so 42 comes back
            ' as "42".
            _RETURN = objCommand.ExecuteScalar
            hasError = False
        Catch ex As Exception
            _RETURN = ""
            hasError = True
            ERROR_MESSAGE = ex.Message
            Throw ex
        End Try

        Return _RETURN
    End Function
    Public Function ExecScalar(ByVal StoredProcedureName As String, ByVal ParamArray parameter() As System.Data.SqlClient.SqlParameter) As String
        Dim _RETURN As String = Nothing

        Dim objCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand

        Try
            objCommand = New SqlClient.SqlCommand(StoredProcedureName, Connection)
            objCommand.CommandTimeout = 0
            objCommand.Transaction = Transaction
            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Parameters.AddRange(parameter)
            _RETURN = objCommand.ExecuteScalar
            hasError = False
        Catch ex As Exception
            _RETURN = ""
            hasError = True
            ERROR_MESSAGE = ex.Message
            Throw ex
        End Try

        Return _RETURN
    End Function
    ''' <summary>
    ''' Errors are swallowed and the table is returned anyway, so an empty table can mean zero rows
    ''' or a failure; only hasError tells them apart.
    ''' </summary>
    Public Function getdt(ByVal Query As String) As DataTable
        Dim _RETURN As DataTable = New DataTable
        Dim objCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand
        Try
            objCommand = New SqlClient.SqlCommand(Query, Connection)
            objCommand.CommandTimeout = 0
            objCommand.CommandType = CommandType.Text
            _RETURN.Load(objCommand.ExecuteReader)
            hasError = False
        Catch ex As Exception
            ERROR_MESSAGE = ex.Message
            hasError = True
        End Try
        Return _RETURN
    End Function
    ''' <summary>
    ''' Stored-procedure form of getdt, reporting errors the same swallowed way rather than
    ''' rethrowing like the other stored-procedure overloads.
    ''' </summary>
    Public Function getdt(ByVal StoredProcedureName As String, ByVal ParamArray parameter() As System.Data.SqlClient.SqlParameter) As DataTable
        Dim _RETURN As DataTable = New DataTable
        Dim objCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand
        Try
            objCommand = New SqlClient.SqlCommand(StoredProcedureName, Connection)
            objCommand.CommandTimeout = 0
            objCommand.CommandType = CommandType.StoredProcedure
            objCommand.Parameters.AddRange(parameter)
            _RETURN.Load(objCommand.ExecuteReader)
            hasError = False
        Catch ex As Exception
            ERROR_MESSAGE = ex.Message
            hasError = True
        End Try

        Return _RETURN
    End Function

#Region "IDisposable Support"
    Private disposedValue As Boolean

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Disposing the connection closes it, which rolls back any transaction still pending on
        ' it.
        If disposing AndAlso Connection IsNot Nothing Then Connection.Dispose()
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region


End Class
End Namespace
