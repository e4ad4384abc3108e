' Returns users as a typed list, or one user by string ID or name.
Namespace InventorySystem
Public Interface IUser

    Function GetUserList() As List(Of userMaster)

    Function GetUserByID(ByVal ID As String) As userMaster

    Function GetUserByName(ByVal name As String) As userMaster

End Interface
End Namespace
