' Wraps one open SQL Server connection per instance and runs stored procedures on it, returning a
' table, a Boolean, a string, an integer or nothing. The constructor first loads server and
' database names from a text file beside the program, then opens the connection that NewConnection
' builds from those names and the InventoryConnection setting. Each execution method binds sqlTran
' to its command and records a readable text of the call in CmdStr. On a SqlException it stores
' the error number and message and passes the failure to ErrorLogs, which works through a second
' instance of this class. Dispose each instance to close its connection.
Imports System.Data.SqlClient

Namespace InventorySystem
Public Class clsDataLayer
    Implements IDisposable
    ''' <summary>
    ''' Opened in the constructor and closed by Dispose. Every execution method runs on it, so an
    ''' instance serves one database unless sqlConn is reassigned.
    ''' </summary>
    Private _sqlConn As SqlConnection
    Private _sqlTran As SqlTransaction

    ''' <summary>
    ''' Nothing by default. Each execution method copies it onto its command, and SqlClient requires
    ''' this while a local transaction is open on the connection, so assign it right after calling
    ''' BeginTransaction on sqlConn.
    ''' </summary>
    Public Property sqlTran As SqlTransaction
        Get
            Return _sqlTran
        End Get
        Set(ByVal value As SqlTransaction)
            _sqlTran = value
        End Set
    End Property

    ''' <summary>
    ''' Because this field is Shared, every instance reads and writes the same table through
    ''' dtFindings, and assigning it on one instance replaces it for all.
    ''' </summary>
    Public Shared _dtFindings As New DataTable
    Public Property dtFindings() As DataTable
        Get
            Return _dtFindings
        End Get
        Set(ByVal value As DataTable)
            _dtFindings = value
        End Set
    End Property


    ''' <summary>
    ''' Set only in the catch blocks of the execution methods and never cleared there, so a value
    ''' can remain from an earlier failed call.
    ''' </summary>
    Private _ErrorMessage As String = ""
    Public Property ErrorMessage() As String
        Get
            Return _ErrorMessage
        End Get
        Set(ByVal value As String)
            _ErrorMessage = value
        End Set
    End Property

    Public Property sqlConn As SqlConnection
        Get
            Return _sqlConn
        End Get
        Set(value As SqlConnection)
            _sqlConn = value
        End Set
    End Property

    ''' <summary>
    ''' Holds SqlException.Number from the most recent failure and, like ErrorMessage, is not reset
    ''' by a later success.
    ''' </summary>
    Private _ErrorID As Long
    Public Property ErrorID() As Long
        Get
            Return _ErrorID
        End Get
        Set(ByVal value As Long)
            _ErrorID = value
        End Set
    End Property
    Private rsData As SqlDataReader
    ''' <summary>
    ''' The text of the current call, rebuilt at the start of each execution method so that an error
    ''' log names the call that failed.
    ''' </summary>
    Private CmdStr As String = String.Empty
    Private _databaseToConnect As DatabaseToConnect

    ''' <summary>
    ''' CnIMG is the default for both the constructor and NewConnection.
    ''' </summary>
    Public Enum DatabaseToConnect
        CnIMG = 1
        CnBranch = 2
        CnHpCommon = 3
        CnSAP = 4
        CnInventory = 5
    End Enum
    ''' <summary>
    ''' Names passed as the storedProcedure argument. ExecuteNonQuery also compares against
    ''' sp_ExceptionErrorLogs to decide whether to log.
    ''' </summary>
    Public Class StoredProcedure
        'Dashboard
        Public Const UserLogin As String = "UserLogin"
        Public Const sp_Sample As String = "sp_Sample"
        Public Const sp_MiddleWare As String = "sp_MiddleWare"
        'Pending
        Public Const sp_UTZ_PendingModule As String = "sp_UTZ_PendingModule"
        Public Const sp_XRAY_PendingModule As String = "sp_XRAY_PendingModule"
        'LOG IN
        Public Const sp_ExceptionErrorLogs As String = "sp_ExceptionErrorLogs"
        Public Const sp_CommonFunctions As String = "sp_CommonFunctions"
        Public Const sp_MAMMO_PendingModule As String = "sp_MAMMO_PendingModule"
        Public Const sp_CTSCAN_PendingModule As String = "sp_CTSCAN_PendingModule"
        Public Const sp_Vascular_PendingModule As String = "sp_Vascular_PendingModule"
        Public Const sp_TREADMILL_PendingModule As String = "sp_TREADMILL_PendingModule"
        Public Const sp_SPIRO_PendingModule As String = "sp_SPIRO_PendingModule"
        Public Const sp_SLEEP_PendingModule As String = "sp_SLEEP_PendingModule"
        Public Const sp_PURETONE_PendingModule As String = "sp_PURETONE_PendingModule"
        Public Const sp_ICG_PendingModule As String = "sp_ICG_PendingModule"
        Public Const sp_HOLTER_PendingModule As String = "sp_HOLTER_PendingModule"
        Public Const sp_ECG_PendingModule As String = "sp_ECG_PendingModule"
        Public Const sp_ABPM_PendingModule As String = "sp_ABPM_PendingModule"

        Public Const sp_TDE_PendingModule As String = "sp_TDE_PendingModule"
        Public Const sp_DoctorQC_New As String = "sp_DoctorQC_New"
        Public Const sp_BatchUpload As String = "sp_BatchUpload"
        Public Const sp_PatientCheckList As String = "sp_PatientCheckList"
        Public Const InitialVendors As String = "InitialVendors"
    End Class

    ''' <summary>
    ''' Filled by ServerConfiguration, which does not set cnsched or use HCLABSrvr and DbIMG further
    ''' in this class. BrSrvr and DbCommon feed the CnBranch and CnHpCommon strings.
    ''' </summary>
    Public IMGSrvr As String = String.Empty
    Public BrSrvr As String = String.Empty
    Public HCLABSrvr As String = String.Empty
    Public cnsched As String = String.Empty
    Public DbIMG As String = String.Empty
    Public DbCommon As String = String.Empty

#Region "Constructor"

    ''' <summary>
    ''' ServerConfiguration must run first, because NewConnection reads BrSrvr and DbCommon for
    ''' CnBranch and CnHpCommon. A failed Open throws out of the constructor, leaving no usable
    ''' instance.
    ''' </summary>
    Public Sub New(Optional ByVal databaseToConnect As DatabaseToConnect = DatabaseToConnect.CnIMG)
        ServerConfiguration()
        _sqlConn = NewConnection(databaseToConnect)
    End Sub
#End Region

#Region "Public Function"
    Public Sub ServerConfiguration()
        ' Read as plain text with one value per line, in this order: IMGSrvr, BrSrvr, HCLABSrvr,
        ' DbIMG, DbCommon.
        Dim FILE_NAME As String = Application.StartupPath & "\config.dll"

        ' If the file is missing, all five fields keep their empty defaults and no error is
        ' raised. If it has fewer lines, ReadLine returns Nothing for the rest.
        If System.IO.File.Exists(FILE_NAME) = True Then
            Dim objReader As New System.IO.StreamReader(FILE_NAME)

            IMGSrvr = objReader.ReadLine
            BrSrvr = objReader.ReadLine
            HCLABSrvr = objReader.ReadLine
            DbIMG = objReader.ReadLine
            DbCommon = objReader.ReadLine

            objReader.Close()
            objReader.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Returns an opened connection that the caller owns and must close. CnBranch and CnHpCommon
    ''' build the same string from BrSrvr and DbCommon with the login of the InventoryConnection setting,
    ''' which the other databases use as it is.
    ''' </summary>
    Public Function NewConnection(Optional ByVal dbToConnect As DatabaseToConnect = DatabaseToConnect.CnIMG) As SqlConnection
        Dim _conn As New SqlConnection

        With _conn

            Select Case dbToConnect
                Case clsDataLayer.DatabaseToConnect.CnInventory, clsDataLayer.DatabaseToConnect.CnIMG, clsDataLayer.DatabaseToConnect.CnSAP
                    ' The assembly name is appended as Application Name so the server can tell
                    ' this program's sessions apart.
                    .ConnectionString = System.Configuration.ConfigurationManager.ConnectionStrings("InventoryConnection").ConnectionString & ";Application Name = " & My.Application.Info.AssemblyName
                Case clsDataLayer.DatabaseToConnect.CnBranch
                    ' When a keyword appears twice in a connection string, the last one wins, so
                    ' these appended keys override any Data Source or Initial Catalog already in
                    ' InventoryConnection.
                    .ConnectionString = System.Configuration.ConfigurationManager.ConnectionStrings("InventoryConnection").ConnectionString & ";Data Source=" & BrSrvr & ";Initial Catalog=" & DbCommon & ";Application Name = " & My.Application.Info.AssemblyName
                Case clsDataLayer.DatabaseToConnect.CnHpCommon
                    .ConnectionString = System.Configuration.ConfigurationManager.ConnectionStrings("InventoryConnection").ConnectionString & ";Data Source=" & BrSrvr & ";Initial Catalog=" & DbCommon & ";Application Name = " & My.Application.Info.AssemblyName
            End Select
            ' Opening here means a wrong server or login throws from NewConnection rather than at
            ' first use.
            .Open()
        End With
        Return _conn
    End Function
#End Region

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' disposedValue turns a second Dispose into a no-op, and it is set even when disposing is
        ' False.
        If Not Me.disposedValue Then
            If disposing Then
                ' Closing the connection also rolls back any transaction left uncommitted on it.
                _sqlConn.Close()
                _sqlConn.Dispose()
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

#Region "Execution"
    ''' <summary>
    ''' Returns Nothing rather than an empty table, both when the procedure yields no rows and after
    ''' a SqlException, so callers must test for Nothing. Only SqlException is caught, and any other
    ''' exception reaches the caller.
    ''' </summary>
    Public Function GetDT(ByVal storedProcedure As String, ByVal ParamArray parameters() As SqlParameter) As DataTable
        Dim reader As SqlDataReader = Nothing
        Try
            Dim tbl As New DataTable
            Dim cmd As New SqlCommand

            With cmd
                .Connection = _sqlConn
                .Transaction = _sqlTran
                .CommandType = CommandType.StoredProcedure
                .CommandText = storedProcedure
                ' A timeout of 0 lets the command wait without limit, so a long procedure never
                ' times out on the client side.
                .CommandTimeout = 0
            End With

            CmdStr = String.Empty

            For Each p As SqlParameter In parameters
                cmd.Parameters.Add(p)

                ' Builds a readable call with single quotes doubled. For example, sp_Sample with
                ' @mode="it's" and @id=5 gives sp_Sample @mode='it''s', @id='5'. With no
                ' parameters, CmdStr stays empty.
                If String.IsNullOrEmpty(CmdStr) Then
                    CmdStr = storedProcedure & " " & p.ParameterName & "='" & p.Value.ToString.Replace("'", "''") & "'"
                Else
                    CmdStr += ", " & p.ParameterName & "='" & p.Value.ToString.Replace("'", "''") & "'"
                End If
            Next
            reader = cmd.ExecuteReader()


            ' Closing the reader on this path matters because the connection serves one open
            ' reader at a time, and the next command would fail while it stays open.
            If Not reader.HasRows Then
                cmd.Dispose()
                reader.Close()
                Return Nothing
            End If

            If IsNothing(reader) Then Return Nothing

            ' Load keeps only the first result set the procedure returns.
            tbl.Load(reader)
            cmd.Dispose()
            reader.Close()

            Return tbl

        Catch ex As SqlException
            ' Closing the reader leaves this instance's connection usable for the caller's next
            ' command. The log itself goes through a separate connection.
            If reader IsNot Nothing Then reader.Close()
            ErrorID = ex.Number
            ErrorMessage = ex.Message
            ErrorLogs(_sqlConn.ConnectionString, CmdStr, ErrorMessage, "IMAGING-PROGRAM")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The scalar is converted to Boolean. DBNull becomes False, no row (Nothing) converts to
    ''' False, 0 gives False and any other number gives True. A SqlException returns Nothing, which
    ''' is also False here, so a failure looks like a False result.
    ''' </summary>
    Public Function GetBoolean(ByVal storedProcedure As String, ByVal ParamArray parameters() As SqlParameter) As Boolean
        Try

            Dim objResult As Boolean
            Dim cmd As New SqlCommand

            With cmd
                .Connection = _sqlConn
                .Transaction = _sqlTran
                .CommandType = CommandType.StoredProcedure
                .CommandText = storedProcedure
                .CommandTimeout = 0
            End With

            CmdStr = String.Empty
            For Each p As SqlParameter In parameters
                cmd.Parameters.Add(p)
                If String.IsNullOrEmpty(CmdStr) Then
                    CmdStr = storedProcedure & " " & p.ParameterName & "='" & p.Value.ToString.Replace("'", "''") & "'"
                Else
                    CmdStr += ", " & p.ParameterName & "='" & p.Value.ToString.Replace("'", "''") & "'"
                End If
            Next

            Dim scalar As Object = cmd.ExecuteScalar()
            objResult = If(IsDBNull(scalar), False, scalar)

            ' False compares equal to 0 in Visual Basic, so every False result takes this branch.
            If objResult = 0 Then
                cmd.Dispose()
                Return False
            End If

            cmd.Dispose()
            Return objResult


        Catch ex As SqlException
            ErrorID = ex.Number
            ErrorMessage = ex.Message
            ErrorLogs(_sqlConn.ConnectionString, CmdStr, ErrorMessage, "IMAGING-PROGRAM")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Convert.ToString turns both Nothing and DBNull into an empty string, which is then returned
    ''' as Nothing. So no row, NULL, an empty value and a SqlException all yield Nothing, while a
    ''' scalar of 42 comes back as "42".
    ''' </summary>
    Public Function GetString(ByVal storedProcedure As String, ByVal ParamArray parameters() As SqlParameter) As String
        Try

            Dim objResult As String
            Dim cmd As New SqlCommand

            With cmd
                .Connection = _sqlConn
                .Transaction = _sqlTran
                .CommandType = CommandType.StoredProcedure
                .CommandText = storedProcedure
                .CommandTimeout = 0
            End With

            CmdStr = String.Empty
            For Each p As SqlParameter In parameters
                cmd.Parameters.Add(p)
                If String.IsNullOrEmpty(CmdStr) Then
                    CmdStr = storedProcedure & " " & p.ParameterName & "='" & p.Value.ToString.Replace("'", "''") & "'"
                Else
                    CmdStr += ", " & p.ParameterName & "='" & p.Value.ToString.Replace("'", "''") & "'"
                End If
            Next

            objResult = Convert.ToString(cmd.ExecuteScalar())

            If objResult = "" Then
                cmd.Dispose()
                Return Nothing
            End If

            cmd.Dispose()
            Return objResult


        Catch ex As SqlException
            ErrorID = ex.Number
            ErrorMessage = ex.Message
            ErrorLogs(_sqlConn.ConnectionString, CmdStr, ErrorMessage, "IMAGING-PROGRAM")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' DBNull becomes 0, and no row (Nothing) converts to 0. Other values are converted to Integer:
    ''' 42 stays 42, and a decimal 2.5 becomes 2 under Visual Basic's round-half-to-even rule. A
    ''' SqlException returns Nothing, which is 0 here, the same as a zero result.
    ''' </summary>
    Public Function GetInteger(ByVal storedProcedure As String, ByVal ParamArray parameters() As SqlParameter) As Integer
        Try

            Dim objResult As Integer
            Dim cmd As New SqlCommand

            With cmd
                .Connection = _sqlConn
                .Transaction = _sqlTran
                .CommandType = CommandType.StoredProcedure
                .CommandText = storedProcedure
                .CommandTimeout = 0
            End With

            CmdStr = String.Empty
            For Each p As SqlParameter In parameters
                cmd.Parameters.Add(p)
                If String.IsNullOrEmpty(CmdStr) Then
                    CmdStr = storedProcedure & " " & p.ParameterName & "='" & p.Value.ToString.Replace("'", "''") & "'"
                Else
                    CmdStr += ", " & p.ParameterName & "='" & p.Value.ToString.Replace("'", "''") & "'"
                End If
            Next

            Dim scalar As Object = cmd.ExecuteScalar()
            objResult = If(IsDBNull(scalar), 0, scalar)

            If objResult = 0 Then
                cmd.Dispose()
                Return 0
            End If

            cmd.Dispose()
            Return objResult


        Catch ex As SqlException
            ErrorID = ex.Number
            ErrorMessage = ex.Message
            ErrorLogs(_sqlConn.ConnectionString, CmdStr, ErrorMessage, "IMAGING-PROGRAM")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns no result, and a SqlException is swallowed after ErrorID and ErrorMessage are set,
    ''' so a caller learns of a failure only by reading those.
    ''' </summary>
    Public Sub ExecuteNonQuery(ByVal storedProcedure As String, ByVal ParamArray parameters() As SqlParameter)
        Try
            Dim cmd As New SqlCommand

            With cmd
                .Connection = _sqlConn
                .Transaction = _sqlTran
                .CommandType = CommandType.StoredProcedure
                .CommandText = storedProcedure
                .CommandTimeout = 0
            End With

            CmdStr = String.Empty
            For Each p As SqlParameter In parameters
                cmd.Parameters.Add(p)
                If String.IsNullOrEmpty(CmdStr) Then
                    CmdStr = storedProcedure & " " & p.ParameterName & "='" & p.Value.ToString.Replace("'", "''") & "'"
                Else
                    CmdStr += ", " & p.ParameterName & "='" & p.Value.ToString.Replace("'", "''") & "'"
                End If
            Next

            cmd.ExecuteNonQuery()

            cmd.Dispose()
        Catch ex As SqlException
            ErrorID = ex.Number
            ErrorMessage = ex.Message
            ' ErrorLogs itself calls this method with sp_ExceptionErrorLogs. Without this check, a
            ' failing log call would call ErrorLogs again, which would call this method again,
            ' with no end.
            If storedProcedure <> clsDataLayer.StoredProcedure.sp_ExceptionErrorLogs Then ErrorLogs(_sqlConn.ConnectionString, CmdStr, ErrorMessage, "IMAGING-PROGRAM")
        End Try
    End Sub

    ''' <summary>
    ''' Uses its own new CnIMG connection with no transaction, so rolling back the caller's
    ''' transaction does not undo the log row. A failure of the log procedure itself is not logged again.
    ''' </summary>
    Public Sub ErrorLogs(connection As String, descrition As String, Exception As String, CreatedBy As String)
        ' If the log connection cannot be opened, that exception leaves ErrorLogs and therefore
        ' leaves the catch block that called it. The Using block closes the log connection after
        ' the call in every other case.
        Using db As New clsDataLayer(clsDataLayer.DatabaseToConnect.CnIMG)
            db.ExecuteNonQuery(clsDataLayer.StoredProcedure.sp_ExceptionErrorLogs,
                               New SqlParameter("@mode", "ErrorLogs"),
                               New SqlParameter("@Connection", connection),
                               New SqlParameter("@Descrition", descrition),
                               New SqlParameter("@Exception", Exception),
                               New SqlParameter("@CreatedBy", CreatedBy))
        End Using
    End Sub
#End Region

End Class
End Namespace
