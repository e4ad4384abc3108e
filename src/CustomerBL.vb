' Passes customer header searches and lookups, and separate header and detail saves, straight to
' the ICustomer data layer it is given. Header and detail are saved by separate calls, each
' returning its own Boolean, so one can succeed while the other fails.
Imports System.Data.SqlClient


Namespace InventorySystem
Public Class CustomerBL

    ''' <summary>
    ''' This is the only dependency, supplied by the constructor, and it cannot be replaced later.
    ''' </summary>
    Private ReadOnly _customer As ICustomer

    Public Sub New(ByVal customer As ICustomer)
        _customer = customer
    End Sub

    Public Function GetCustomerHeader(ByVal name As String) As System.Data.DataTable
        GetCustomerHeader = _customer.GetCustomerHeader(name)
    End Function
    Public Function GetCustomerHeaderByCode(ByVal code As Integer) As CustMasterHdr
        GetCustomerHeaderByCode = _customer.GetCustomerHeaderByCode(code)
    End Function

    Public Function SaveCustomerHeader(ByVal custmasterhdr As CustMasterHdr) As Boolean
        SaveCustomerHeader = _customer.SaveCustomerHeader(custmasterhdr)
    End Function

    Public Function SaveCustomerDetail(ByVal custmasterdtl As CustMasterDtl) As Boolean
        SaveCustomerDetail = _customer.SaveCustomerDetail(custmasterdtl)
    End Function

End Class
End Namespace
