' Holds a customer's header values as plain properties with no checks: an Integer Docentry, a
' name, an active flag and a group code. Unset Integers read as 0 and the name reads as Nothing.
Imports System.Data.SqlClient
Namespace InventorySystem
Public Class CustMasterHdr

    Private _Docentry As Integer
    Public Property Docentry() As Integer
        Get
            Return _Docentry
        End Get
        Set(ByVal value As Integer)
            _Docentry = value
        End Set
    End Property
    Private _CustomerName As String
    Public Property CustomerName() As String
        Get
            Return _CustomerName
        End Get
        Set(ByVal value As String)
            _CustomerName = value
        End Set
    End Property
    ''' <summary>
    ''' isActive is an Integer here too, so any number is stored as given.
    ''' </summary>
    Private _isActive As Integer
    Public Property isActive() As Integer
        Get
            Return _isActive
        End Get
        Set(ByVal value As Integer)
            _isActive = value
        End Set
    End Property
    Private _GroupCode As Integer
    Public Property GroupCode() As Integer
        Get
            Return _GroupCode
        End Get
        Set(ByVal value As Integer)
            _GroupCode = value
        End Set
    End Property

End Class
End Namespace
