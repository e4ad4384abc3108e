' Keeps the current user's ID and name in module-level fields that the two properties share across
' the program, and formats customer codes as four-character strings.
Namespace InventorySystem
Module UserAccountModule
    Private _UserID As String
    Private _UserName As String

    Public Property UserID() As String

        Get
            Return _UserID
        End Get
        Set(ByVal value As String)
            _UserID = value
        End Set

    End Property

    Public Property UserName() As String
        Get
            Return _UserName
        End Get
        Set(ByVal value As String)
            _UserName = value
        End Set
    End Property


    Public Function formatCustomerCode(ByVal CustomerCode As Integer) As String

        If String.IsNullOrEmpty(CustomerCode) Then
            CustomerCode = 0
        End If

        If Not IsNumeric(CustomerCode) Then
            CustomerCode = 0
        End If

        ' Right keeps the last four characters of "000" plus the code, so 7 becomes "0007" and
        ' 12345 becomes "2345".
        Return Right("000" & CustomerCode, 4)

    End Function

End Module
End Namespace
