' Keeps the signed-in employee's ID, name and access level as module-wide shared properties,
' alongside an access-level enum.
Imports System.Data.SqlClient
Namespace InventorySystem
Module ModUser
    Public Enum AccessLevel
        User = 0
        SalesPerson
        OIC
        Management
    End Enum
    Public Property EmployeeID() As String
    Public Property EmployeeName() As String
    Public Property EmployeeAccessLevel() As String


End Module
End Namespace
