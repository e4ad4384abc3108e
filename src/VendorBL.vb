' Passes vendor searches, address lists and address removal to the IVendor data layer, and wraps
' vendor saving with message boxes that report the outcome.
Namespace InventorySystem
Public Class VendorBL

    Private ReadOnly _IVendor As IVendor

    Public Sub New(ByVal vendor As IVendor)

        _IVendor = vendor
    End Sub

    ''' <summary>
    ''' IsSearchByID and SearchString are passed on unchanged, and SearchString defaults to an empty
    ''' string.
    ''' </summary>
    Public Function GetVendorList(IsSearchByID As Boolean, Optional ByVal SearchString As String = "") As System.Data.DataTable
        GetVendorList = _IVendor.GetVendorList(IsSearchByID, SearchString)
    End Function

    Public Function GetVendorAddressList(ByVal ID As Integer) As System.Data.DataTable
        GetVendorAddressList = _IVendor.GetVendorAddressListByID(ID)
    End Function

    Public Function SaveVendor(ByVal Vendor As VendorMaint, ByVal VendorAddress As List(Of VendorAdd)) As Boolean
        SaveVendor = _IVendor.SaveVendor(Vendor, VendorAddress)
        ' The Boolean from the data layer is replaced here, so the result depends only on
        ' hasError. When it is set, ErrorMessage is shown and False is returned; otherwise a
        ' success box appears and True is returned.
        If _IVendor.hasError Then
            MsgBox("Failed to save! Error: " & _IVendor.ErrorMessage, MsgBoxStyle.Exclamation)
            SaveVendor = False
        Else
            MsgBox("Vendor successfully added.", MsgBoxStyle.Information)
            SaveVendor = True
        End If
    End Function

    Public Function RemoveVendorAddressByDocentry(ByVal Docentry As Integer) As Boolean
        RemoveVendorAddressByDocentry = _IVendor.RemoveAddressByDocentry(Docentry)
    End Function

End Class
End Namespace
