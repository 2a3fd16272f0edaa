''' <summary>
''' Exception type whose constructors pass nothing, a message, or a message plus inner exception to
''' the base Exception.
''' </summary>
Public Class ServerMaintenanceException
    Inherits Exception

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
