Partial Public Class ActivityManager
    Inherits System.Collections.Generic.List(Of Activity)

    Public Function Create() As Activity
        Dim newActivity As New Activity
        Me.Add(newActivity)
        Return newActivity
    End Function

    Public Sub Save(ByVal act As Activity)
        If act.EventID = 0 Then
            db.tblCurrentEvents.InsertOnSubmit(act.ActivityTable)
        End If
        If act.Deleted = True Then
            db.tblCurrentEvents.DeleteOnSubmit(act.ActivityTable)
        End If
        db.SubmitChanges()
    End Sub


    ''' <summary>
    ''' Each activity is submitted separately, so if one submit throws, the activities before it
    ''' stay saved and the rest are not sent.
    ''' </summary>
    Public Sub SaveAll()
        For Each act In Me
            If act.EventID = 0 Then
                db.tblCurrentEvents.InsertOnSubmit(act.ActivityTable)
            End If
            If act.Deleted = True Then
                db.tblCurrentEvents.DeleteOnSubmit(act.ActivityTable)
            End If
            db.SubmitChanges()
        Next
    End Sub

    ''' <summary>
    ''' Linear search that returns the first match. Unsaved activities all have EventID 0, so asking
    ''' for 0 returns the first of them. A stored event that this list did not load is read and
    ''' added, so that Save updates it; with neither, Nothing.
    ''' </summary>
    Public Function GetActivity(ByVal EventID As Integer) As Activity
        For Each act As Activity In Me
            If act.EventID = EventID Then
                Return act
            End If
        Next
        Dim row = db.tblCurrentEvents.FirstOrDefault(Function(r) r.fldEventID = EventID)
        If row Is Nothing Then Return Nothing
        GetActivity = New Activity(row)
        Me.Add(GetActivity)
    End Function

    Public Enum OrderBy As Integer
        Unread = 0
        EventDate = 1
        EventTime = 2
        EventType = 3
        Company = 4
        Contact = 5
        Description = 6
        Hours = 7
        Priority = 8
        Alerts = 9
    End Enum

    Public Enum EventTypes As Integer
        PhoneCall = 1
        ToDo = 2
        Schedule = 3
        Assignment = 5
        Project = 8
        Email = 10
        Document = 13
        Alert = 16
    End Enum

End Class
