' Holds one customer record as plain settable properties, with no database access and no logic of
' its own; each property reads or writes only its own private backing field. Nothing here checks
' ranges, formats or required values, so whatever a caller assigns is kept as given. Until
' something assigns them, Strings read as Nothing, Integers as 0 and DateTimes as
' DateTime.MinValue, and a caller that passes on an unfilled object gets those defaults rather
' than an error.
Imports System.Data.SqlClient
Namespace InventorySystem
Public Class CustMasterDtl
    ''' <summary>
    ''' Reads as 0 until assigned, and nothing in this class can tell an unassigned code from a real
    ''' 0.
    ''' </summary>
    Private _CustomerCode As Integer
    Public Property CustomerCode() As Integer
        Get
            Return _CustomerCode
        End Get
        Set(ByVal value As Integer)
            _CustomerCode = value
        End Set
    End Property
    ''' <summary>
    ''' A second Integer with the same 0 default; this class enforces no link between BaseEntry and
    ''' CustomerCode.
    ''' </summary>
    Private _BaseEntry As Integer
    Public Property BaseEntry() As Integer
        Get
            Return _BaseEntry
        End Get
        Set(ByVal value As Integer)
            _BaseEntry = value
        End Set
    End Property
    Private _Branch As String
    Public Property Branch() As String
        Get
            Return _Branch
        End Get
        Set(ByVal value As String)
            _Branch = value
        End Set
    End Property
    Private _Address As String
    Public Property Address() As String
        Get
            Return _Address
        End Get
        Set(ByVal value As String)
            _Address = value
        End Set
    End Property
    Private _TraderName As String
    Public Property TraderName() As String
        Get
            Return _TraderName
        End Get
        Set(ByVal value As String)
            _TraderName = value
        End Set
    End Property
    Private _Owner As String
    Public Property Owner() As String
        Get
            Return _Owner
        End Get
        Set(ByVal value As String)
            _Owner = value
        End Set
    End Property
    ''' <summary>
    ''' PayerCode is a String although CustomerCode is an Integer, so a code such as "007" keeps its
    ''' leading zeros and non-numeric text is accepted.
    ''' </summary>
    Private _PayerCode As String
    Public Property PayerCode() As String
        Get
            Return _PayerCode
        End Get
        Set(ByVal value As String)
            _PayerCode = value
        End Set
    End Property
    Private _PayerDescription As String
    Public Property PayerDescription() As String
        Get
            Return _PayerDescription
        End Get
        Set(ByVal value As String)
            _PayerDescription = value
        End Set
    End Property

    Private _Division As String
    Public Property Division() As String
        Get
            Return _Division
        End Get
        Set(ByVal value As String)
            _Division = value
        End Set
    End Property

    ''' <summary>
    ''' Method is free text; nothing limits it to a fixed set of values.
    ''' </summary>
    Private _Method As String
    Public Property Method() As String
        Get
            Return _Method
        End Get
        Set(ByVal value As String)
            _Method = value
        End Set
    End Property

    Private _SalesPerson As String
    Public Property SalesPerson() As String
        Get
            Return _SalesPerson
        End Get
        Set(ByVal value As String)
            _SalesPerson = value
        End Set
    End Property
    Private _SalesPosition As String
    Public Property SalesPosition() As String
        Get
            Return _SalesPosition
        End Get
        Set(ByVal value As String)
            _SalesPosition = value
        End Set
    End Property
    ''' <summary>
    ''' Mobile, Telephone and EmailAddress are stored exactly as typed, with no format check, so an
    ''' empty string and Nothing are both possible.
    ''' </summary>
    Private _Mobile As String
    Public Property Mobile() As String
        Get
            Return _Mobile
        End Get
        Set(ByVal value As String)
            _Mobile = value
        End Set
    End Property
    Private _Telephone As String
    Public Property Telephone() As String
        Get
            Return _Telephone
        End Get
        Set(ByVal value As String)
            _Telephone = value
        End Set
    End Property
    Private _EmailAddress As String
    Public Property EmailAddress() As String
        Get
            Return _EmailAddress
        End Get
        Set(ByVal value As String)
            _EmailAddress = value
        End Set
    End Property
    Private _OrderType As String
    Public Property OrderType() As String
        Get
            Return _OrderType
        End Get
        Set(ByVal value As String)
            _OrderType = value
        End Set
    End Property
    Private _Terms As String
    Public Property Terms() As String
        Get
            Return _Terms
        End Get
        Set(ByVal value As String)
            _Terms = value
        End Set
    End Property
    ''' <summary>
    ''' CreditLimit and CheckLimit are Strings, so "50,000.00" is stored exactly as typed, and any
    ''' code that does arithmetic with them must parse them first; an empty or non-numeric string is
    ''' accepted here without complaint.
    ''' </summary>
    Private _CreditLimit As String
    Public Property CreditLimit() As String
        Get
            Return _CreditLimit
        End Get
        Set(ByVal value As String)
            _CreditLimit = value
        End Set
    End Property
    Private _CheckLimit As String
    Public Property CheckLimit() As String
        Get
            Return _CheckLimit
        End Get
        Set(ByVal value As String)
            _CheckLimit = value
        End Set
    End Property
    ''' <summary>
    ''' ReqSL and SL are separate String properties; setting one never changes the other.
    ''' </summary>
    Private _ReqSL As String
    Public Property ReqSL() As String
        Get
            Return _ReqSL
        End Get
        Set(ByVal value As String)
            _ReqSL = value
        End Set
    End Property

    Private _SL As String
    Public Property SL() As String
        Get
            Return _SL
        End Get
        Set(ByVal value As String)
            _SL = value
        End Set
    End Property
    Private _Remarks As String
    Public Property Remarks() As String
        Get
            Return _Remarks
        End Get
        Set(ByVal value As String)
            _Remarks = value
        End Set
    End Property
    ''' <summary>
    ''' The By values are free Strings, and this class never stamps the current time, so CreateDate
    ''' and UpdateDate stay DateTime.MinValue unless a caller sets them.
    ''' </summary>
    Private _CreateBy As String
    Public Property CreateBy() As String
        Get
            Return _CreateBy
        End Get
        Set(ByVal value As String)
            _CreateBy = value
        End Set
    End Property
    Private _CreateDate As DateTime
    Public Property CreateDate() As DateTime
        Get
            Return _CreateDate
        End Get
        Set(ByVal value As DateTime)
            _CreateDate = value
        End Set
    End Property

    Private _UpdateBy As String
    Public Property UpdateBy() As String
        Get
            Return _UpdateBy
        End Get
        Set(ByVal value As String)
            _UpdateBy = value
        End Set
    End Property
    Private _UpdateDate As DateTime
    Public Property UpdateDate() As DateTime
        Get
            Return _UpdateDate
        End Get
        Set(ByVal value As DateTime)
            _UpdateDate = value
        End Set
    End Property
    ''' <summary>
    ''' isActive is an Integer, not a Boolean, so 0, 1, 2 or any other number is accepted; which
    ''' values count as active is decided outside this class.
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
End Class
End Namespace
