' Vendor contract that exposes failure through the hasError and ErrorMessage properties alongside
' Boolean results; vendors are listed by ID or search text.
Namespace InventorySystem
Public Interface IVendor

    Property hasError() As Boolean
    Property ErrorMessage() As String

    ''' <summary>
    ''' SearchString defaults to an empty string when omitted.
    ''' </summary>
    Function GetVendorList(ByVal IsSearchByID As Boolean, Optional ByVal SearchString As String = "") As DataTable

    Function GetVendorAddressListByID(ByVal ID As Integer) As DataTable

    Function GetVendorDetailsByID(ByVal ID As Integer) As DataTable

    ''' <summary>
    ''' A vendor and its address list are saved in one call, while one address is removed separately
    ''' by docentry.
    ''' </summary>
    Function SaveVendor(ByVal Vendor As VendorMaint, ByVal VendorAddress As List(Of VendorAdd)) As Boolean

    Function RemoveAddressByDocentry(ByVal docentry As Integer) As Boolean

End Interface
End Namespace
