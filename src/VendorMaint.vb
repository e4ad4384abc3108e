' Holds one vendor's code, name, status and entry and update audit values as plain properties.
' Nothing here validates these values or sets the dates.
Namespace InventorySystem
Public Class VendorMaint
    ''' <summary>
    ''' VendorCode is an Integer here, while VendorAdd stores VendorCode as a String. Passing a code
    ''' from one to the other needs a conversion, and a code such as "007" loses its leading zeros
    ''' once it is parsed.
    ''' </summary>
    Private _VendorCode As Integer
    Public Property VendorCode() As Integer
        Get
            Return _VendorCode
        End Get
        Set(ByVal value As Integer)
            _VendorCode = value
        End Set
    End Property
    Private _VendorName As String
    Public Property VendorName() As String
        Get
            Return _VendorName
        End Get
        Set(ByVal value As String)
            _VendorName = value
        End Set
    End Property
    ''' <summary>
    ''' Stat is a plain Integer, so any number is accepted; what each value means is decided outside
    ''' this class.
    ''' </summary>
    Private _Stat As Integer
    Public Property Stat() As Integer
        Get
            Return _Stat
        End Get
        Set(ByVal value As Integer)
            _Stat = value
        End Set
    End Property
    Private _EnBy As String
    Public Property EnBy() As String
        Get
            Return _EnBy
        End Get
        Set(ByVal value As String)
            _EnBy = value
        End Set
    End Property
    ''' <summary>
    ''' EnDate and UpdDate stay DateTime.MinValue until a caller assigns them.
    ''' </summary>
    Private _EnDate As DateTime
    Public Property EnDate() As DateTime
        Get
            Return _EnDate
        End Get
        Set(ByVal value As DateTime)
            _EnDate = value
        End Set
    End Property
    Private _UpdBy As String
    Public Property UpdBy() As String
        Get
            Return _UpdBy
        End Get
        Set(ByVal value As String)
            _UpdBy = value
        End Set
    End Property
    Private _UpdDate As DateTime
    Public Property UpdDate() As DateTime
        Get
            Return _UpdDate
        End Get
        Set(ByVal value As DateTime)
            _UpdDate = value
        End Set
    End Property
End Class
End Namespace
