' Holds an encoder's ID and name; EncoderID and EncoderName read and write the private ID and Name
' fields as plain strings without checks.
Namespace InventorySystem
Public Class UserClass
    Private ID As String
    Private Name As String

    Public Property EncoderID() As String
        Get
            Return Me.ID
        End Get
        Set(ByVal Value As String)
            Me.ID = Value
        End Set
    End Property

    Public Property EncoderName() As String
        Get
            Return Me.Name
        End Get

        Set(ByVal value As String)
            Me.Name = value
        End Set
    End Property

End Class
End Namespace
