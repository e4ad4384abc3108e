' Holds a user's profile, login and approval-flag values, and also reads active users from the
' UserMaster table through the IUser methods. Each lookup opens a sqlHelper in a Using block,
' fetches a DataTable with db.getdt and hands it to a Tool conversion. That conversion runs before
' the Using block disposes the helper. The queries select only ID, empid and empname, so no other
' property on the returned objects can come from them. The methods never read the instance's own
' fields, so even an empty instance can make the calls.
Imports System.Data.SqlClient
Namespace InventorySystem
Public Class userMaster
    Implements IUser
    ''' <summary>
    ''' id is the Integer matched against the ID column, the column GetUserByID filters on.
    ''' </summary>
    Private _id As Integer
    Public Property id() As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property

    Private _empid As String
    Public Property empid() As String
        Get
            Return _empid
        End Get
        Set(ByVal value As String)
            _empid = value
        End Set
    End Property

    Private _empname As String
    Public Property empname() As String
        Get
            Return _empname
        End Get
        Set(ByVal value As String)
            _empname = value
        End Set
    End Property
    Private _docDate As DateTime
    Public Property docDate() As DateTime
        Get
            Return _docDate
        End Get
        Set(ByVal value As DateTime)
            _docDate = value
        End Set
    End Property
    Private _whscode As String
    Public Property whscode() As String
        Get
            Return _whscode
        End Get
        Set(ByVal value As String)
            _whscode = value
        End Set
    End Property

    Private _dept As String
    Public Property dept() As String
        Get
            Return _dept
        End Get
        Set(ByVal value As String)
            _dept = value
        End Set
    End Property

    Private _uType As String
    Public Property uType() As String
        Get
            Return _uType
        End Get
        Set(ByVal value As String)
            _uType = value
        End Set
    End Property

    Private _status As String
    Public Property status() As String
        Get
            Return _status
        End Get
        Set(ByVal value As String)
            _status = value
        End Set
    End Property

    Private _userName As String
    Public Property userName() As String
        Get
            Return _userName
        End Get
        Set(ByVal value As String)
            _userName = value
        End Set
    End Property

    ''' <summary>
    ''' userName and userPassword are plain Strings stored as given; none of the queries in this
    ''' class reads or writes them.
    ''' </summary>
    Private _userPassword As String
    Public Property userPassword() As String
        Get
            Return _userPassword
        End Get
        Set(ByVal value As String)
            _userPassword = value
        End Set
    End Property
    ''' <summary>
    ''' The four approval flags are independent Booleans that default to False; setting one never
    ''' changes another.
    ''' </summary>
    Private _Notedby_Flag As Boolean
    Public Property Notedby_Flag() As Boolean
        Get
            Return _Notedby_Flag
        End Get
        Set(ByVal value As Boolean)
            _Notedby_Flag = value
        End Set
    End Property

    Private _Notedby_Status_Flag As Boolean
    Public Property Notedby_Status_Flag() As Boolean
        Get
            Return _Notedby_Status_Flag
        End Get
        Set(ByVal value As Boolean)
            _Notedby_Status_Flag = value
        End Set
    End Property

    Private _ApprovedBy_Flag As Boolean
    Public Property ApprovedBy_Flag() As Boolean
        Get
            Return _ApprovedBy_Flag
        End Get
        Set(ByVal value As Boolean)
            _ApprovedBy_Flag = value
        End Set
    End Property

    Private _ApprovedBy_Status_Flag As Boolean
    Public Property ApprovedBy_Status_Flag() As Boolean
        Get
            Return _ApprovedBy_Status_Flag
        End Get
        Set(ByVal value As Boolean)
            _ApprovedBy_Status_Flag = value
        End Set
    End Property
    ''' <summary>
    ''' activatedBy, position and the contact fields are free Strings, and none of the queries here
    ''' selects them.
    ''' </summary>
    Private _activatedBy As String
    Public Property activatedBy() As String
        Get
            Return _activatedBy
        End Get
        Set(ByVal value As String)
            _activatedBy = value
        End Set
    End Property

    Private _position As String
    Public Property position() As String
        Get
            Return _position
        End Get
        Set(ByVal value As String)
            _position = value
        End Set
    End Property

    Private _emailAdd As String
    Public Property emailAdd() As String
        Get
            Return _emailAdd
        End Get
        Set(ByVal value As String)
            _emailAdd = value
        End Set
    End Property

    Private _mobileNo As String
    Public Property mobileNo() As String
        Get
            Return _mobileNo
        End Get
        Set(ByVal value As String)
            _mobileNo = value
        End Set
    End Property

    Private _telNo As String
    Public Property telNo() As String
        Get
            Return _telNo
        End Get
        Set(ByVal value As String)
            _telNo = value
        End Set
    End Property


    ''' <summary>
    ''' Filters only on Status = 'ACTIVE', so inactive users are left out, and when no user is
    ''' active an empty table goes to ConvertDtToList.
    ''' </summary>
    Public Function GetUserList() As List(Of userMaster) Implements IUser.GetUserList
        Using db As New sqlHelper
            Dim dtUser As DataTable = db.getdt("Select ID,empid,empname from UserMaster Where Status = 'ACTIVE'")
            Return Tool.ConvertDtToList(Of userMaster)(dtUser)
        End Using
    End Function

    ''' <summary>
    ''' Val keeps only the leading number of ID, so "12" and "12abc" both become 12 and "abc"
    ''' becomes 0, and that number is pasted into the SQL text. When no active row has that ID, an
    ''' empty table goes to ConvertToModel.
    ''' </summary>
    Public Function GetUserByID(ByVal ID As String) As userMaster Implements IUser.GetUserByID
        Using db As New sqlHelper
            Dim dtUser As DataTable = db.getdt("Select ID,empid,empname from UserMaster Where Status = 'ACTIVE' AND ID = " & Val(ID))
            Return Tool.ConvertToModel(Of userMaster)(dtUser)
        End Using
    End Function

    ''' <summary>
    ''' Every single quote in name is doubled, so "O'Neil" is sent as 'O''Neil' and matches a stored
    ''' O'Neil. The comparison uses =, not LIKE, so the whole empname must match, not just a prefix.
    ''' </summary>
    Public Function GetUserByName(ByVal name As String) As userMaster Implements IUser.GetUserByName
        Using db As New sqlHelper
            Dim dtUser As DataTable = db.getdt("Select id,empid,empname from UserMaster Where Status = 'ACTIVE' AND empname = '" & Replace(name, "'", "''") & "'")
            Return Tool.ConvertToModel(Of userMaster)(dtUser)
        End Using
    End Function


End Class
End Namespace
