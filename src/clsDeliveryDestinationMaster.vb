' Holds one delivery destination (id, description and status) and lists, saves and checks
' destinations through the SPDeliveryDestination procedure, choosing the action with the @param
' value. GetDestination returns a search table, Save inserts or updates and reports the outcome in
' a message box, and isValid runs the check-if-exists action on the description and id. Each call
' creates its own sqlHelper.
Imports System.Data.SqlClient

Namespace InventorySystem
Public Class clsDeliveryDestinationMaster

    Private StoredProcedureName As String = "SPDeliveryDestination"
    Private _DestinationId As Integer
    Public Property DestinationId As Integer
        Get
            Return _DestinationId
        End Get
        Set(ByVal value As Integer)
            _DestinationId = value
        End Set
    End Property
    Private _Vendor As VendorAdd
    Private _DestinationDesc As String
    Public Property DestinationDesc As String
        Get
            Return _DestinationDesc
        End Get
        Set(ByVal value As String)
            _DestinationDesc = value
        End Set
    End Property
    Private _Status As Integer
    Public Property Status As Integer
        Get
            Return _Status
        End Get
        Set(ByVal value As Integer)
            _Status = value
        End Set
    End Property


    Public Function GetDestination(Optional ByVal SearchString As String = "", Optional ByVal isActiveOnly As Boolean = True) As DataTable
        Dim helper As New sqlHelper

        Return helper.getdt(StoredProcedureName, _
            New SqlParameter("@param", "Select"), _
            New SqlParameter("@DestinationDesc", SearchString), _
            New SqlParameter("@IsActive", If(isActiveOnly, 1, DBNull.Value)))
    End Function

    Public Function Save() As Boolean
        Dim helper As New sqlHelper
        Dim param As String
        ' An id of 0 marks a new row, so 0 sends "Insert", while an id such as 7 sends "Update"
        ' for that id.
        param = If(DestinationId = 0, "Insert", "Update")

        Dim result As Integer = _
            helper.ExecNonQry(StoredProcedureName, _
            New SqlParameter("@param", param), _
            New SqlParameter("@DestinationId", DestinationId), _
            New SqlParameter("@DestinationDesc", DestinationDesc), _
            New SqlParameter("@IsActive", Status), _
            New SqlParameter("@CreatedBy", empName))

        ' Only a result above 0 counts as saved. Either outcome shows a message box before the
        ' Boolean is returned.
        If result > 0 Then
            MsgBox(clsConstant.SUCCESS_SAVED, MsgBoxStyle.Information)
        Else
            MsgBox(clsConstant.ERROR_MESSAGE, MsgBoxStyle.Information)
        End If

        Return result > 0

    End Function

    Public Function isValid() As Boolean
        Dim result As Object
        Using helper As New sqlHelper
            result = helper.ExecScalar(StoredProcedureName, _
                             New SqlParameter("@param", "check-if-exists"), _
                             New SqlParameter("@DestinationDesc", DestinationDesc), _
                             New SqlParameter("@DestinationId", DestinationId))
        End Using

        ' Any non-empty result means a match was found, so the user sees ALREADY_EXIST and False
        ' is returned. Nothing or an empty result returns True with no message.
        If Not String.IsNullOrEmpty(result) Then MsgBox(clsConstant.ALREADY_EXIST)
        Return String.IsNullOrEmpty(result)
    End Function
End Class
End Namespace
