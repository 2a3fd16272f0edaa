''' <summary>
''' Wraps one shared Reminders instance, returning its current events and passing dismiss-all
''' requests on to it.
''' </summary>
Public Class CurrentEvents
    Public conn As New SqlClient.SqlConnection
    Public evList As New List(Of Reminders)
    Public Reminder As New Reminders


    'gets the current list of events
    Public Function GetCurrentEvents(ByVal EmployeeID As Integer)
        evList = New List(Of Reminders)
        ' Stores the result in the public evList field, so callers that read the field afterwards
        ' see the same list this call returns.
        evList = Reminder.GetCurrentEvents()


        Return evList
    End Function
    Public Function Dismiss()

    End Function
    Public Function DismissAll()
        Reminder.DismissAll()

    End Function
    Private Function Update()


    End Function

    Public Sub GoToEvent()

    End Sub

End Class
