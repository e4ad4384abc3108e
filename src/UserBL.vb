' Reads users as a list, by id or by name, through the IUser data layer it is given. User ids are
' strings, not integers.
Namespace InventorySystem
Public Class UserBL

    Private ReadOnly _user As IUser

    Public Sub New(ByVal user As IUser)
        _user = user
    End Sub

    Public Function GetUserList() As List(Of userMaster)
        GetUserList = _user.GetUserList()
    End Function
    Public Function GetUserByID(ByVal ID As String) As userMaster
        GetUserByID = _user.GetUserByID(ID)
    End Function
    Public Function GetUserByName(ByVal name As String) As userMaster
        GetUserByName = _user.GetUserByName(name)
    End Function

End Class
End Namespace
