' Reads and saves customer headers in CustMasterHdr and their address rows in CustMasterDtl, where
' each detail row points at its header through BaseEntry, which holds the header's Docentry. The
' lookups go through sqlHelper and build their SQL from the argument. The two save methods open
' their own connection from the configured connection string and pass each value as a parameter,
' after ParamValue turns Nothing into an empty string. SaveCustomerHeader writes a newly assigned
' Docentry back onto the object. That value is what GetCustomerDetailByCode later matches against
' BaseEntry. Both saves show errors in a message box and return False instead of throwing.
Imports System.Data.SqlClient
Imports System.Configuration

Namespace InventorySystem
Public Class CustomerDAL
    Implements ICustomer
    ''' <summary>
    ''' Read from the application configuration when the object is built; if the BELLATIXConnection
    ''' entry is missing, ConnectionStrings returns Nothing and construction throws.
    ''' </summary>
    Private ReadOnly BELLATIXConnection As String = ConfigurationManager.ConnectionStrings("BELLATIXConnection").ConnectionString

    ''' <summary>
    ''' AddWithValue treats a parameter whose value is Nothing as not supplied, and the command then
    ''' fails. This helper sends an empty string instead, while boxed numbers and booleans pass
    ''' through unchanged.
    ''' </summary>
    Private Shared Function ParamValue(ByVal value As Object) As Object
        If value Is Nothing Then Return String.Empty
        Return value
    End Function

#Region "Customer HEADER"
    Public Function GetCustomerHeader(ByVal name As String) As DataTable Implements ICustomer.GetCustomerHeader
        Using helper As New sqlHelper
            ' The search text can sit anywhere in the name: at the start, at the end or in the
            ' middle. Single quotes are doubled to keep the literal closed, but % and _ typed in
            ' the name still act as LIKE wildcards. A Nothing name throws on Replace before any
            ' query runs.
            Return helper.getdt("Select Docentry,CustomerName,isActive,GroupCode From [dbo].[CustMasterHdr] with(nolock) where CustomerName like '%" & name.Replace("'", "''") & "%'")
        End Using
    End Function
    ''' <summary>
    ''' When no header has this Docentry, the method returns an empty CustMasterHdr, not Nothing, so
    ''' a Nothing check cannot detect a missing code. Docentry is copied from the argument, and a
    ''' NULL GroupCode comes back as 0 through isnull.
    ''' </summary>
    Public Function GetCustomerHeaderByCode(ByVal code As Integer) As CustMasterHdr Implements ICustomer.GetCustomerHeaderByCode
        Dim custmasterhdr As New CustMasterHdr
        Using helper As New sqlHelper
            Dim dt As DataTable = helper.getdt("Select Docentry,CustomerName,isActive,isnull(GroupCode,0)GroupCode From [dbo].[CustMasterHdr] with(nolock) where Docentry = " & code)
            If dt.Rows.Count > 0 Then
                Dim row As DataRow = dt.Rows(0)
                custmasterhdr.Docentry = code
                custmasterhdr.CustomerName = row("CustomerName")
                custmasterhdr.GroupCode = row("GroupCode")
                custmasterhdr.isActive = row("isActive")
            End If
        End Using
        Return custmasterhdr
    End Function
    Public Function GetCustomerDetailByCode(ByVal code As Integer) As DataTable Implements ICustomer.GetCustomerDetailByCode
        Using helper As New sqlHelper
            ' Returns every address row whose BaseEntry equals the given header code, with the
            ' integer placed straight into the SQL text; an unknown code gives an empty table.
            Return helper.getdt("Select CustomerCode, BaseEntry, Branch,   " &
                                "                     Address, TraderName, Owner, PayerCode, " &
                                " PayerDescription, Division, Method, SalesPerson, SalesPosition, " &
                                "Mobile, Telephone, EmailAddress, OrderType, Terms, " &
                                "CreditLimit, CheckLimit, ReqSL, SL, Remarks, CreateBy, CreateDate, " &
                                "UpdateBy, UpdateDate, isActive From [dbo].[CustMasterDtl] " &
                                "where baseEntry = " & code)
        End Using
    End Function
    ''' <summary>
    ''' Returns True once the insert or update has run, and False after showing the error; on both
    ''' paths the Using block closes the connection.
    ''' </summary>
    Public Function SaveCustomerHeader(ByVal custmasterhdr As CustMasterHdr) As Boolean Implements ICustomer.SaveCustomerHeader
        Using sqlConn As New SqlConnection(BELLATIXConnection)
            Try
                sqlConn.Open()
                Dim found As String
                ' Insert or update is decided by Docentry: 0 or an unknown entry inserts.
                Using cmd As New SqlCommand("Select top 1 1 from CustMasterHdr where Docentry = @Docentry", sqlConn)
                    cmd.Parameters.AddWithValue("@Docentry", ParamValue(custmasterhdr.Docentry))
                    ' ExecuteScalar gives Nothing when no row matches, and Convert.ToString turns
                    ' that into an empty string; an existing entry gives "1".
                    found = Convert.ToString(cmd.ExecuteScalar())
                End Using
                Dim query As String
                If String.IsNullOrEmpty(found) Then
                    ' The new Docentry is one above the current highest. For example, if the
                    ' highest is 41 the new row gets 42; the first customer gets 1. The new entry
                    ' is read back onto the object.
                    query = "insert into [CustMasterHdr](Docentry,CustomerName,isActive,GroupCode) values((Select isnull(Max(Docentry),0)+1 From [CustMasterHdr]),@CustomerName,@isActive,@GroupCode) Select Max(Docentry) From [CustMasterHdr]"
                Else
                    query = "update [CustMasterHdr] set Customername = @CustomerName, isActive = @isActive,GroupCode = @GroupCode where  Docentry = @Docentry "
                End If
                Using cmd As New SqlCommand(query, sqlConn)
                    cmd.Parameters.AddWithValue("@CustomerName", ParamValue(custmasterhdr.CustomerName))
                    cmd.Parameters.AddWithValue("@isActive", ParamValue(custmasterhdr.isActive))
                    cmd.Parameters.AddWithValue("@GroupCode", ParamValue(custmasterhdr.GroupCode))
                    ' @Docentry is added for both statements; the insert text does not refer to
                    ' it, so there it has no effect.
                    cmd.Parameters.AddWithValue("@Docentry", ParamValue(custmasterhdr.Docentry))
                    If String.IsNullOrEmpty(found) Then
                        ' The insert yields no result set, so ExecuteScalar reads the first column
                        ' of the Select Max that follows it. That value lands on the passed
                        ' object, so after a True return the caller holds the new Docentry.
                        custmasterhdr.Docentry = cmd.ExecuteScalar()
                    Else
                        cmd.ExecuteNonQuery()
                    End If
                End Using
            Catch ex As Exception
                MsgBox("Failed to save! Error: " & ex.Message)
                Return False
            End Try
        End Using
        Return True
    End Function
#End Region

#Region "Customer DETAIL"
    ''' <summary>
    ''' Inserts when CustomerCode is 0 and otherwise updates the row with that code. Unlike the
    ''' header save, the new code is not read back onto the object. Returns False after a message
    ''' box on any database error.
    ''' </summary>
    Public Function SaveCustomerDetail(ByVal custmasterdtl As CustMasterDtl) As Boolean Implements ICustomer.SaveCustomerDetail
        ' CreateBy is always replaced with ModUser.EmployeeName, and the update also sets
        ' createdate to getdate(). As a result, saving an existing address rewrites both creation
        ' fields.
        custmasterdtl.CreateBy = ModUser.EmployeeName


        If custmasterdtl.CustomerCode = 0 Then
            ' The new CustomerCode is one above the highest in the whole table, not within the
            ' header; the first address gets 1.
            str = "Insert into [dbo].[CustMasterDtl](CustomerCode,BaseEntry,Branch, 	" &
                "Address,TraderName,Owner,PayerCode, 	" &
                "PayerDescription,Division,Method, 	" &
                "SalesPerson,SalesPosition,Mobile, 	" &
                "Telephone,EmailAddress,OrderType, 	" &
                "Terms,CreditLimit,CheckLimit,ReqSL, 	" &
                "SL,Remarks,CreateBy,CreateDate,	" &
                "isActive) values((Select isnull(max(CustomerCode),0)+1 From [CustMasterDtl]),@BaseEntry,@Branch,	" &
                "@Address,@TraderName,@Owner,@PayerCode,	" &
                "@PayerDescription,@Division,@Method,	" &
                    "@SalesPerson,@SalesPosition,@Mobile,	" &
                "@Telephone,@EmailAddress,@OrderType,	" &
                "@Terms,@CreditLimit,@CheckLimit,@ReqSL,	" &
                "@SL,@Remarks,@CreateBy,getdate(),	" &
                "@isActive)"
        Else
            ' BaseEntry is not in the SET list, so an update never moves an address to another
            ' header, even though @BaseEntry is still supplied.
            str = "update [dbo].[CustMasterDtl] set Branch = @Branch,	" &
                "Address = @Address, Tradername = @TraderName,Owner= @Owner,Payercode = @PayerCode,	" &
                "PayerDescription = @PayerDescription,Division  =  @Division,Method = @Method,	" &
            "SalesPerson  = @SalesPerson,SalesPosition = @SalesPosition,Mobile = @Mobile,	" &
                "Telephone = @Telephone,EmailAddress = @EmailAddress,OrderType = @OrderType,	" &
                "Terms = @Terms,CreditLimit = @CreditLimit,CheckLimit = @CheckLimit,ReQSL = @ReqSL,	" &
                "SL = @SL,Remarks = @Remarks,CreateBy = @CreateBy,createdate = getdate(),	" &
                "isActive = @isActive    where CustomerCode = @CustomerCode "
        End If
        Using sqlConn As New SqlConnection(BELLATIXConnection)
            Try
                sqlConn.Open()
                Using cmd As New SqlCommand(str, sqlConn)
                    cmd.Parameters.AddWithValue("@BaseEntry", ParamValue(custmasterdtl.BaseEntry))
                    cmd.Parameters.AddWithValue("@Branch", ParamValue(custmasterdtl.Branch))
                    cmd.Parameters.AddWithValue("@Address", ParamValue(custmasterdtl.Address))
                    cmd.Parameters.AddWithValue("@TraderName", ParamValue(custmasterdtl.TraderName))
                    cmd.Parameters.AddWithValue("@Owner", ParamValue(custmasterdtl.Owner))
                    cmd.Parameters.AddWithValue("@PayerCode", ParamValue(custmasterdtl.PayerCode))
                    cmd.Parameters.AddWithValue("@PayerDescription", ParamValue(custmasterdtl.PayerDescription))
                    cmd.Parameters.AddWithValue("@Division", ParamValue(custmasterdtl.Division))
                    cmd.Parameters.AddWithValue("@Method", ParamValue(custmasterdtl.Method))
                    cmd.Parameters.AddWithValue("@SalesPerson", ParamValue(custmasterdtl.SalesPerson))
                    cmd.Parameters.AddWithValue("@SalesPosition", ParamValue(custmasterdtl.SalesPosition))
                    cmd.Parameters.AddWithValue("@Mobile", ParamValue(custmasterdtl.Mobile))
                    cmd.Parameters.AddWithValue("@Telephone", ParamValue(custmasterdtl.Telephone))
                    cmd.Parameters.AddWithValue("@EmailAddress", ParamValue(custmasterdtl.EmailAddress))
                    cmd.Parameters.AddWithValue("@OrderType", ParamValue(custmasterdtl.OrderType))
                    cmd.Parameters.AddWithValue("@Terms", ParamValue(custmasterdtl.Terms))
                    cmd.Parameters.AddWithValue("@CreditLimit", ParamValue(custmasterdtl.CreditLimit))
                    cmd.Parameters.AddWithValue("@CheckLimit", ParamValue(custmasterdtl.CheckLimit))
                    cmd.Parameters.AddWithValue("@ReqSL", ParamValue(custmasterdtl.ReqSL))
                    cmd.Parameters.AddWithValue("@SL", ParamValue(custmasterdtl.SL))
                    cmd.Parameters.AddWithValue("@Remarks", ParamValue(custmasterdtl.Remarks))
                    cmd.Parameters.AddWithValue("@CreateBy", ParamValue(custmasterdtl.CreateBy))
                    cmd.Parameters.AddWithValue("@isActive", ParamValue(custmasterdtl.isActive))
                    ' Every parameter is added for both statements: the insert ignores
                    ' @CustomerCode and the update ignores @BaseEntry, and SqlCommand accepts
                    ' parameters the text does not use.
                    cmd.Parameters.AddWithValue("@CustomerCode", ParamValue(custmasterdtl.CustomerCode))
                    cmd.ExecuteNonQuery()
                End Using
            Catch ex As Exception
                MsgBox("Failed to add! Error: " & ex.Message, MsgBoxStyle.Critical)
                Return False
            End Try
        End Using
        Return True
    End Function
    Public Function SearchCustomerDetail(ByVal searchstring As String) As DataTable Implements ICustomer.SearchCustomerDetail
        Return Nothing
    End Function
#End Region

End Class
End Namespace
