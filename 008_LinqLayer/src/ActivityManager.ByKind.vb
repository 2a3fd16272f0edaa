' Builds an in-memory list of Activity objects for one employee from rows of tblCurrentEvents, and
' because the class inherits List(Of Activity), the instance itself holds the result. The
' constructor first composes a database query. It filters by employee and by list date, optionally
' drops finished rows, and sorts by one chosen column in the chosen direction. It then runs the
' query and keeps only rows whose event type is switched on by one of the kind flags. Each kept
' row is wrapped in an Activity and appended in query order.
Partial Public Class ActivityManager
    Inherits List(Of Activity)

    Public Sub New(ByVal EmployeeID As Integer, ByVal ToDo As Boolean, ByVal Calls As Boolean, ByVal Schedule As Boolean, ByVal Projects As Boolean, ByVal Assignments As Boolean, ByVal Documents As Boolean, ByVal Email As Boolean, ByVal Alerts As Boolean, ByVal ShowCompleted As Boolean, ByVal dtDate As Date, ByVal Order As OrderBy, ByVal descending As Boolean)

        ' The data context is created from Utility.GetSQLConnectionString and kept in db, and
        ' every query below goes through it.
        db = New OfficeToolsDataContext(Utility.GetSQLConnectionString)

        ' Typed as IQueryable so every branch, ordered or not, can be assigned to it. An OrderBy
        ' result is still an IQueryable. Nothing reaches the database until the For Each further
        ' down enumerates it.
        Dim orderedActs As System.Linq.IQueryable(Of tblCurrentEvent)
        ' Every case builds the same Where filter in two forms, and the only difference is that
        ' ShowCompleted removes the fldDone = False test. A new sort key means adding a case with
        ' all four combinations of ShowCompleted and descending.
        Select Case Order
            Case OrderBy.Alerts
                If ShowCompleted Then
                    ' No ordering is applied for Alerts, and descending is ignored, so rows arrive
                    ' in whatever order the database returns them. The lambda is turned into an
                    ' expression tree for the query provider, so And here acts as a condition in
                    ' the generated query and not as a .NET bitwise operation.
                    orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate)
                Else
                    ' Unfinished rows only, meaning fldDone is False. Rows dated after dtDate are
                    ' excluded in both branches.
                    orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate)
                End If
            ' Sorts by fldCompanyName.
            Case OrderBy.Company
                If descending Then
                    If ShowCompleted Then
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate).OrderByDescending(Function(a) a.fldCompanyName)
                    Else
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate).OrderByDescending(Function(a) a.fldCompanyName)
                    End If
                Else
                    If ShowCompleted Then
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate).OrderBy(Function(a) a.fldCompanyName)
                    Else
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate).OrderBy(Function(a) a.fldCompanyName)
                    End If
                End If
            ' Sorts by fldEventFrom.
            Case OrderBy.Contact
                If descending Then
                    If ShowCompleted Then
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate).OrderByDescending(Function(a) a.fldEventFrom)
                    Else
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate).OrderByDescending(Function(a) a.fldEventFrom)
                    End If
                Else
                    If ShowCompleted Then
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate).OrderBy(Function(a) a.fldEventFrom)
                    Else
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate).OrderBy(Function(a) a.fldEventFrom)
                    End If
                End If
            ' Sorts by fldDesc.
            Case OrderBy.Description
                If descending Then
                    If ShowCompleted Then
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate).OrderByDescending(Function(a) a.fldDesc)
                    Else
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate).OrderByDescending(Function(a) a.fldDesc)
                    End If
                Else
                    If ShowCompleted Then
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate).OrderBy(Function(a) a.fldDesc)
                    Else
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate).OrderBy(Function(a) a.fldDesc)
                    End If
                End If
            ' Sorts by fldDate alone, so rows sharing a date have no defined order among
            ' themselves. EventTime below breaks that tie.
            Case OrderBy.EventDate
                If descending Then
                    If ShowCompleted Then
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate).OrderByDescending(Function(a) a.fldDate)
                    Else
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate).OrderByDescending(Function(a) a.fldDate)
                    End If
                Else
                    If ShowCompleted Then
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate).OrderBy(Function(a) a.fldDate)
                    Else
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate).OrderBy(Function(a) a.fldDate)
                    End If
                End If
            ' Sorts by fldDate first and then by fldTime, both in the same direction. For example,
            ' with ascending order, rows dated the same day at 14:00 and 09:00 come out 09:00 then
            ' 14:00. With descending order the later date comes first, and within a date the later
            ' time comes first.
            Case OrderBy.EventTime
                If descending Then
                    If ShowCompleted Then
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate).OrderByDescending(Function(a) a.fldDate).ThenByDescending(Function(a) a.fldTime)
                    Else
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate).OrderByDescending(Function(a) a.fldDate).ThenByDescending(Function(a) a.fldTime)
                    End If
                Else
                    If ShowCompleted Then
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate).OrderBy(Function(a) a.fldDate).ThenBy(Function(a) a.fldTime)
                    Else
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate).OrderBy(Function(a) a.fldDate).ThenBy(Function(a) a.fldTime)
                    End If
                End If
            ' Sorts by the numeric fldEventTypeID, which places rows of the same kind next to each
            ' other.
            Case OrderBy.EventType
                If descending Then
                    If ShowCompleted Then
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate).OrderByDescending(Function(a) a.fldEventTypeID)
                    Else
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate).OrderByDescending(Function(a) a.fldEventTypeID)
                    End If
                Else
                    If ShowCompleted Then
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate).OrderBy(Function(a) a.fldEventTypeID)
                    Else
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate).OrderBy(Function(a) a.fldEventTypeID)
                    End If
                End If
            ' Sorts by fldBudgetHours.
            Case OrderBy.Hours
                If descending Then
                    If ShowCompleted Then
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate).OrderByDescending(Function(a) a.fldBudgetHours)
                    Else
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate).OrderByDescending(Function(a) a.fldBudgetHours)
                    End If
                Else
                    If ShowCompleted Then
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate).OrderBy(Function(a) a.fldBudgetHours)
                    Else
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate).OrderBy(Function(a) a.fldBudgetHours)
                    End If
                End If
            ' Sorts by fldPriority.
            Case OrderBy.Priority
                If descending Then
                    If ShowCompleted Then
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate).OrderByDescending(Function(a) a.fldPriority)
                    Else
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate).OrderByDescending(Function(a) a.fldPriority)
                    End If
                Else
                    If ShowCompleted Then
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate).OrderBy(Function(a) a.fldPriority)
                    Else
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate).OrderBy(Function(a) a.fldPriority)
                    End If
                End If
            ' Sorts by fldUnread.
            Case OrderBy.Unread
                If descending Then
                    If ShowCompleted Then
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate).OrderByDescending(Function(a) a.fldUnread)
                    Else
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate).OrderByDescending(Function(a) a.fldUnread)
                    End If
                Else
                    If ShowCompleted Then
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate).OrderBy(Function(a) a.fldUnread)
                    Else
                        orderedActs = db.tblCurrentEvents.Where(Function(a) a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate).OrderBy(Function(a) a.fldUnread)
                    End If
                End If
        End Select

        ' Holds the rows that pass the kind filter, in the order the query produced them.
        Dim actList As New List(Of tblCurrentEvent)

        ' Enumerating orderedActs runs the query. The kind flags are applied here in memory and
        ' not in the database query, so rows of disabled kinds are still fetched and then
        ' discarded.
        For Each evt As tblCurrentEvent In orderedActs

            If ToDo AndAlso evt.fldEventTypeID = EventTypes.ToDo Then
                actList.Add(evt)
                ' Continue For skips the remaining checks once a row is added. Since a row carries
                ' one type id, a later check could not match it anyway.
                Continue For
            End If

            ' Phone calls, kept when Calls is set.
            If Calls AndAlso evt.fldEventTypeID = EventTypes.PhoneCall Then
                actList.Add(evt)
                Continue For
            End If

            ' Schedule rows, kept when Schedule is set.
            If Schedule AndAlso evt.fldEventTypeID = EventTypes.Schedule Then
                actList.Add(evt)
                Continue For
            End If

            ' Project rows, kept when Projects is set.
            If Projects AndAlso evt.fldEventTypeID = EventTypes.Project Then
                actList.Add(evt)
                Continue For
            End If

            ' Assignment rows, kept when Assignments is set.
            If Assignments AndAlso evt.fldEventTypeID = EventTypes.Assignment Then
                actList.Add(evt)
                Continue For
            End If

            ' Document rows, kept when Documents is set.
            If Documents AndAlso evt.fldEventTypeID = EventTypes.Document Then
                actList.Add(evt)
                Continue For
            End If

            ' Email rows, kept when Email is set.
            If Email AndAlso evt.fldEventTypeID = EventTypes.Email Then
                actList.Add(evt)
                Continue For
            End If

            ' Alert rows, kept when Alerts is set. This is independent of OrderBy.Alerts, which
            ' only affects sorting.
            If Alerts AndAlso evt.fldEventTypeID = EventTypes.Alert Then
                actList.Add(evt)
                Continue For
            End If

        Next

        ' The second pass wraps each kept row in an Activity and appends it with the inherited
        ' List.Add. This keeps the sort order chosen above and makes the instance the finished
        ' result.
        For Each evt In actList
            Add(New Activity(evt))
        Next


    End Sub

End Class
