''' <summary>
''' Holds an integer ID paired with a message text, both changeable after construction; ToString
''' returns only the text, so the object shows as its message wherever it is converted to a string.
''' </summary>
Public Class clsMessage

    Private myID As Integer
    Private myMessage As String
    
    Public Sub New(ByVal ID As Integer, ByVal Message As String)
        myID = ID
        myMessage = Message
    End Sub

    Public Property [Message]() As String
        Get
            Return Me.myMessage
        End Get
        Set(ByVal Value As String)
            Me.myMessage = Value
        End Set
    End Property

    Public Property [ID]() As Integer
        Get
            Return Me.myID
        End Get
        Set(ByVal Value As Integer)
            Me.myID = Value
        End Set
    End Property

    Public Overrides Function ToString() As String
        Return Me.myMessage
    End Function

End Class
