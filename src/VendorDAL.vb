' Reads and writes vendor records and their addresses through two stored procedures:
' SP_VendorMaint for lookups and SPVendorUpdateInsert for saves. Each call opens its own sqlHelper
' in a Using block. SaveVendor wraps the vendor row and all of its address rows in one
' transaction. It reports its outcome through hasError and ErrorMessage. The lookup methods return
' the helper's DataTables directly.
Imports InventorySystem
Imports System.Data
Imports System.Data.SqlClient
Namespace InventorySystem
Public Class VendorDAL
    Implements IVendor
    Private ReadOnly storedprocedure As String = "SP_VendorMaint"
    Private ReadOnly SPVendorUpdateInsert As String = "SPVendorUpdateInsert"

    ''' <summary>
    ''' Error state written only by SaveVendor: cleared on commit, and set with a message on an
    ''' existing vendor or an exception.
    ''' </summary>
    Dim _hasError As Boolean
    Dim _ErrorMessage As String

    Public Property hasError() As Boolean Implements IVendor.hasError
        Get
            Return _hasError
        End Get
        Set(ByVal value As Boolean)
            _hasError = value
        End Set
    End Property

    Public Property ErrorMessage() As String Implements IVendor.ErrorMessage
        Get
            Return _ErrorMessage
        End Get
        Set(ByVal value As String)
            _ErrorMessage = value
        End Set
    End Property

    ''' <summary>
    ''' The flag chooses which column receives the search text. (True, "42") sends VendorCode "42"
    ''' with an empty VendorName, while (False, "Acme") sends a null VendorCode and VendorName
    ''' "Acme".
    ''' </summary>
    Public Function GetVendorList(ByVal IsSearchByID As Boolean, Optional ByVal SearchString As String = "") As DataTable Implements IVendor.GetVendorList
        Using sql As New sqlHelper
            Return sql.getdt(storedprocedure, _
                            New SqlParameter("param", "Select"),
                            New SqlParameter("VendorCode", If(Not IsSearchByID, DBNull.Value, SearchString)),
                             New SqlParameter("VendorName", If(Not IsSearchByID, SearchString, "")))
        End Using
    End Function
    Public Function GetVendorAddressListByID(ByVal ID As Integer) As DataTable Implements IVendor.GetVendorAddressListByID
        Using sql As New sqlHelper
            Return sql.getdt(storedprocedure, New SqlParameter("param", "selectAddrs"), New SqlParameter("VendorCode", ID))
        End Using
    End Function
    ''' <summary>
    ''' Sends the same selectAddrs request and VendorCode as GetVendorAddressListByID, so both
    ''' return the same result for a given ID.
    ''' </summary>
    Public Function GetVendorDetailsByID(ByVal ID As Integer) As DataTable Implements IVendor.GetVendorDetailsByID
        Using sql As New sqlHelper
            Return sql.getdt(storedprocedure, New SqlParameter("param", "selectAddrs"), New SqlParameter("VendorCode", ID))
        End Using
    End Function

    Public Function SaveVendor(ByVal Vendor As VendorMaint, VendorAddress As List(Of VendorAdd)) As Boolean Implements IVendor.SaveVendor
        Using sql As New sqlHelper
            Try
                sql.Transaction = sql.Connection.BeginTransaction
                ' A VendorCode of 0 marks a new vendor and selects insert-vendor; any other value
                ' selects update-vendor. The scalar result becomes the VendorCode of every address
                ' row below.
                Dim lastID As String = sql.ExecScalar(SPVendorUpdateInsert, New SqlParameter("param", If(Vendor.VendorCode = 0, "insert-vendor", "update-vendor")),
                                                      New SqlParameter("VendorCode", Vendor.VendorCode),
                                                      New SqlParameter("VendorName", Vendor.VendorName),
                                                      New SqlParameter("Stat", Vendor.Stat), New SqlParameter("CreatedBy", Vendor.EnBy))

                ' A result of 0 is treated as an existing vendor. The transaction is rolled back
                ' before any address is written, and the method returns False.
                If lastID = 0 Then
                    _ErrorMessage = "Vendor already exist."
                    _hasError = True
                    sql.Transaction.Rollback()
                    Return False
                End If

                ' Makes one call per address under the combined update/insert request, each
                ' carrying its DocEntry. An empty list saves only the vendor row.
                If VendorAddress.Count > 0 Then
                    For x = 0 To VendorAddress.Count - 1
                        Dim iVendorAddress As VendorAdd = VendorAddress(x)
                        sql.ExecNonQry(SPVendorUpdateInsert, New SqlParameter("param", "update-insert-vendor-address"),
                                       New SqlParameter("Docentry", iVendorAddress.DocEntry),
                                       New SqlParameter("VendorCode", lastID),
                                       New SqlParameter("ContP", iVendorAddress.ContP),
                                       New SqlParameter("Email", iVendorAddress.Email),
                                       New SqlParameter("ContN", iVendorAddress.ContN),
                                       New SqlParameter("Brand", iVendorAddress.Brand),
                                       New SqlParameter("VendorAddress", iVendorAddress.Addrss))
                    Next
                End If

                sql.Transaction.Commit()

                _hasError = False
                ' Cleared after commit so the helper no longer refers to the finished transaction.
                sql.Transaction = Nothing
                Return True
            Catch ex As Exception
                ' A failure in either step rolls back the vendor and address writes together and
                ' keeps the exception text in ErrorMessage.
                sql.Transaction.Rollback()
                _hasError = True
                _ErrorMessage = ex.Message
                Return False
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Deletes address rows with the given Docentry. It returns True only when ExecNonQry reports a
    ''' count above zero, so an unmatched Docentry gives False. It leaves hasError and ErrorMessage
    ''' untouched.
    ''' </summary>
    Public Function RemoveAddressByDocentry(docentry As Integer) As Boolean Implements IVendor.RemoveAddressByDocentry
        Using sql As New sqlHelper
            Dim rtn As Integer = sql.ExecNonQry("Delete from VendorAdd where Docentry =" & docentry)
            Return rtn > 0
        End Using
    End Function

End Class
End Namespace
