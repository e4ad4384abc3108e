' Customer contract split into header and detail records: headers found by name or code, details
' by code or search text, each saved separately.
Namespace InventorySystem
Public Interface ICustomer

    Function GetCustomerHeader(ByVal name As String) As DataTable

    Function GetCustomerHeaderByCode(ByVal code As Integer) As CustMasterHdr

    Function GetCustomerDetailByCode(ByVal code As Integer) As DataTable

    Function SearchCustomerDetail(ByVal searchstring As String) As DataTable

    Function SaveCustomerHeader(ByVal custmasterhdr As CustMasterHdr) As Boolean

    Function SaveCustomerDetail(ByVal custmasterdtl As CustMasterDtl) As Boolean

End Interface
End Namespace
