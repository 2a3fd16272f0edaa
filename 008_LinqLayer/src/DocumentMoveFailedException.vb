''' <summary>
''' Exception type with the three standard constructors, each passing its arguments unchanged to the
''' base Exception.
''' </summary>
Public Class DocumentMoveFailedException
    Inherits Exception

    ' Class Initialized with no message
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Message As String)
        MyBase.New(Message)
    End Sub

    Public Sub New(ByVal Message As String, ByVal inner As Exception)
        MyBase.New(Message, inner)
    End Sub
End Class
