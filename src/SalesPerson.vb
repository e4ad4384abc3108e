' Holds one sales person's ID, name, position ID, mobile number and email as plain properties,
' with no validation and no database access.
Namespace InventorySystem
Public Class SalesPerson
    ''' <summary>
    ''' The backing fields are declared together up front; until set, the Integers read as 0 and the
    ''' Strings as Nothing.
    ''' </summary>
    Private _SalesPersonID As Integer
    Private _SalesPersonName As String
    Private _PositionID As Integer
    Private _Mobile As String
    Private _Email As String

    Public Property SalesPersonID() As Integer
        Get
            Return _SalesPersonID
        End Get
        Set(ByVal value As Integer)
            _SalesPersonID = value
        End Set
    End Property


    Public Property SalesPersonName() As String
        Get
            Return _SalesPersonName
        End Get
        Set(ByVal value As String)
            _SalesPersonName = value
        End Set
    End Property


    ''' <summary>
    ''' PositionID is an Integer, while CustMasterDtl keeps SalesPosition as a String, so moving a
    ''' value between the two needs a conversion.
    ''' </summary>
    Public Property PositionID() As Integer
        Get
            Return _PositionID
        End Get
        Set(ByVal value As Integer)
            _PositionID = value
        End Set
    End Property


    Public Property Mobile() As String
        Get
            Return _Mobile
        End Get
        Set(ByVal value As String)
            _Mobile = value
        End Set
    End Property


    Public Property Email() As String
        Get
            Return _Email
        End Get
        Set(ByVal value As String)
            _Email = value
        End Set
    End Property

End Class

End Namespace
