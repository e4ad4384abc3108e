' Holds one vendor address entry as seven String properties, with no checks and no database
' access; each property stores exactly what it is given.
Namespace InventorySystem
Public Class VendorAdd
    ''' <summary>
    ''' DocEntry is a String here, unlike the Integer keys in VendorMaint and CustMasterHdr, so a
    ''' value such as "007" keeps its leading zeros and non-numeric text is accepted.
    ''' </summary>
    Private _DocEntry As String
    Public Property DocEntry() As String
        Get
            Return _DocEntry
        End Get
        Set(ByVal value As String)
            _DocEntry = value
        End Set
    End Property
    Private _VendorCode As String
    Public Property VendorCode() As String
        Get
            Return _VendorCode
        End Get
        Set(ByVal value As String)
            _VendorCode = value
        End Set
    End Property
    ''' <summary>
    ''' Addrss, ContP and ContN are the public property names as they stand, and renaming any of
    ''' them changes the name that every caller uses.
    ''' </summary>
    Private _Addrss As String
    Public Property Addrss() As String
        Get
            Return _Addrss
        End Get
        Set(ByVal value As String)
            _Addrss = value
        End Set
    End Property
    Private _ContP As String
    Public Property ContP() As String
        Get
            Return _ContP
        End Get
        Set(ByVal value As String)
            _ContP = value
        End Set
    End Property
    Private _Email As String
    Public Property Email() As String
        Get
            Return _Email
        End Get
        Set(ByVal value As String)
            _Email = value
        End Set
    End Property

    Private _ContN As String
    Public Property ContN() As String
        Get
            Return _ContN
        End Get
        Set(ByVal value As String)
            _ContN = value
        End Set
    End Property

    Private _Brand As String
    Public Property Brand() As String
        Get
            Return _Brand
        End Get
        Set(ByVal value As String)
            _Brand = value
        End Set
    End Property
End Class
End Namespace
