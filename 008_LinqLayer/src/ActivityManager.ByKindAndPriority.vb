' Loads one employee's current events from the database into this list as Activity objects,
' filtered by a listing-date cutoff, completion state, a set of event-kind switches and an exact
' priority. The constructor first builds a filtered query and may replace it with a sorted version
' chosen by Order and descending. It then runs the query once, keeping rows whose fldEventTypeID
' matches an enabled switch. Last, it wraps each kept row whose fldPriority equals Priority in an
' Activity and adds it to Me. The new object is itself the result, and db is set here before any
' query is built.
Partial Public Class ActivityManager
    Inherits List(Of Activity)

    Public Sub New(ByVal EmployeeID As Integer, ByVal ToDo As Boolean, ByVal Calls As Boolean, ByVal Schedule As Boolean, ByVal Projects As Boolean, ByVal Assignments As Boolean, ByVal Documents As Boolean, ByVal Email As Boolean, ByVal Alerts As Boolean, ByVal ShowCompleted As Boolean, ByVal dtDate As Date, ByVal Order As OrderBy, ByVal descending As Boolean, ByVal Priority As Integer)
        ' The query below is deferred, so it needs this context until the For Each at 274
        ' enumerates it, which is the only point where the database is read.
        db = New OfficeToolsDataContext(Utility.GetSQLConnectionString)

        ' This is the starting query. It applies the same filters as every sorted branch below:
        ' fldDone = False Or ShowCompleted keeps done rows only when ShowCompleted is True. The
        ' date test keeps rows whose fldActivityListDate is on or before dtDate.
        Dim query As IQueryable(Of tblCurrentEvent) =
            From a In db.tblCurrentEvents
            Where a.fldEmployeeID = EmployeeID And (a.fldDone = False Or ShowCompleted = True) And a.fldActivityListDate <= dtDate
            Select a
        ' Each branch builds the whole query for one sort direction. An OrderBy value with no Case,
        ' such as Alerts, keeps the unsorted query above. A new sort column must be added to both.
        If descending Then
            ' In this branch each Case writes its Order By with Descending on every key. Each Case
            ' also repeats the Where clause in two forms, one per ShowCompleted value.
            Select Case Order
                Case OrderBy.Company
                    ' With ShowCompleted True the fldDone test is left out entirely, which matches
                    ' the starting query, where the Or makes that test always pass.
                    If ShowCompleted Then
                        query =
                            From a In db.tblCurrentEvents
                   Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate
                            Order By a.fldCompanyName Descending
                        Select a
                    Else
                        ' With ShowCompleted False only rows with fldDone = False survive, the
                        ' same rows the starting query would give for this input.
                        query =
                            From a In db.tblCurrentEvents
                    Where a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate
                            Order By a.fldCompanyName Descending
                        Select a
                    End If
                ' The Contact choice sorts on fldEventFrom.
                Case OrderBy.Contact
                    If ShowCompleted Then
                        query =
                            From a In db.tblCurrentEvents
                   Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate
                            Order By a.fldEventFrom Descending
                        Select a
                    Else
                        query =
                            From a In db.tblCurrentEvents
                    Where a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate
                            Order By a.fldEventFrom Descending
                        Select a
                    End If
                ' The Description choice sorts on fldDesc.
                Case OrderBy.Description
                    If ShowCompleted Then
                        query =
                            From a In db.tblCurrentEvents
                   Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate
                            Order By a.fldDesc Descending
                        Select a
                    Else
                        query =
                            From a In db.tblCurrentEvents
                    Where a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate
                            Order By a.fldDesc Descending
                        Select a
                    End If
                ' The EventDate choice sorts on fldDate alone, so rows sharing a date come back in
                ' no set order.
                Case OrderBy.EventDate
                    If ShowCompleted Then
                        query =
                            From a In db.tblCurrentEvents
                   Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate
                            Order By a.fldDate Descending
                        Select a
                    Else
                        query =
                            From a In db.tblCurrentEvents
                    Where a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate
                            Order By a.fldDate Descending
                        Select a
                    End If
                ' fldTime only breaks ties between rows with the same fldDate. For example, a row
                ' dated the 10th at 08:00 still comes before a row dated the 9th at 17:00, because
                ' descending date wins first.
                Case OrderBy.EventTime
                    If ShowCompleted Then
                        query =
                            From a In db.tblCurrentEvents
                   Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate
                            Order By a.fldDate Descending, a.fldTime Descending
                        Select a
                    Else
                        query =
                            From a In db.tblCurrentEvents
                    Where a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate
                            Order By a.fldDate Descending, a.fldTime Descending
                        Select a
                    End If
                ' This sorts on the numeric type ID, so the order follows the ID values and not
                ' any display name of the kind.
                Case OrderBy.EventType
                    If ShowCompleted Then
                        query =
                            From a In db.tblCurrentEvents
                   Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate
                            Order By a.fldEventTypeID Descending
                        Select a
                    Else
                        query =
                            From a In db.tblCurrentEvents
                    Where a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate
                            Order By a.fldEventTypeID Descending
                        Select a
                    End If
                ' The Hours choice sorts on fldBudgetHours.
                Case OrderBy.Hours
                    If ShowCompleted Then
                        query =
                            From a In db.tblCurrentEvents
                   Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate
                            Order By a.fldBudgetHours Descending
                        Select a
                    Else
                        query =
                            From a In db.tblCurrentEvents
                    Where a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate
                            Order By a.fldBudgetHours Descending
                        Select a
                    End If
                ' Sorting by fldPriority has no visible effect on the final list, because the loop
                ' at 324 keeps only rows whose fldPriority equals Priority. Those rows then tie on
                ' this key and come back in whatever order the database returns.
                Case OrderBy.Priority
                    If ShowCompleted Then
                        query =
                            From a In db.tblCurrentEvents
                   Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate
                            Order By a.fldPriority Descending
                        Select a
                    Else
                        query =
                            From a In db.tblCurrentEvents
                    Where a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate
                            Order By a.fldPriority Descending
                        Select a
                    End If
                ' The Unread choice sorts on fldUnread.
                Case OrderBy.Unread
                    If ShowCompleted Then
                        query =
                            From a In db.tblCurrentEvents
                   Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate
                            Order By a.fldUnread Descending
                        Select a
                    Else
                        query =
                            From a In db.tblCurrentEvents
                    Where a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate
                            Order By a.fldUnread Descending
                        Select a
                    End If
            End Select
        Else
            ' This branch mirrors the descending one case for case, with ascending order on the
            ' same keys. A change to one branch's filter or key has to be made in the other as
            ' well.
            Select Case Order
                Case OrderBy.Company
                    If ShowCompleted Then
                        query =
                            From a In db.tblCurrentEvents
                   Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate
                            Order By a.fldCompanyName
                        Select a
                    Else
                        query =
                            From a In db.tblCurrentEvents
                    Where a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate
                            Order By a.fldCompanyName
                        Select a
                    End If
                Case OrderBy.Contact
                    If ShowCompleted Then
                        query =
                            From a In db.tblCurrentEvents
                   Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate
                            Order By a.fldEventFrom
                        Select a
                    Else
                        query =
                            From a In db.tblCurrentEvents
                    Where a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate
                            Order By a.fldEventFrom
                        Select a
                    End If
                Case OrderBy.Description
                    If ShowCompleted Then
                        query =
                            From a In db.tblCurrentEvents
                   Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate
                            Order By a.fldDesc
                        Select a
                    Else
                        query =
                            From a In db.tblCurrentEvents
                    Where a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate
                            Order By a.fldDesc
                        Select a
                    End If
                Case OrderBy.EventDate
                    If ShowCompleted Then
                        query =
                            From a In db.tblCurrentEvents
                   Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate
                            Order By a.fldDate
                        Select a
                    Else
                        query =
                            From a In db.tblCurrentEvents
                    Where a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate
                            Order By a.fldDate
                        Select a
                    End If
                ' Ascending by date, then by time within a date. For example, the 9th at 17:00
                ' comes before the 10th at 08:00, which comes before the 10th at 09:00.
                Case OrderBy.EventTime
                    If ShowCompleted Then
                        query =
                            From a In db.tblCurrentEvents
                   Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate
                            Order By a.fldDate, a.fldTime
                        Select a
                    Else
                        query =
                            From a In db.tblCurrentEvents
                    Where a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate
                            Order By a.fldDate, a.fldTime
                        Select a
                    End If
                ' As in the descending branch, this orders by the type ID value.
                Case OrderBy.EventType
                    If ShowCompleted Then
                        query =
                            From a In db.tblCurrentEvents
                   Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate
                            Order By a.fldEventTypeID
                        Select a
                    Else
                        query =
                            From a In db.tblCurrentEvents
                    Where a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate
                            Order By a.fldEventTypeID
                        Select a
                    End If
                Case OrderBy.Hours
                    If ShowCompleted Then
                        query =
                            From a In db.tblCurrentEvents
                   Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate
                            Order By a.fldBudgetHours
                        Select a
                    Else
                        query =
                            From a In db.tblCurrentEvents
                    Where a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate
                            Order By a.fldBudgetHours
                        Select a
                    End If
                ' As at 114, the priority filter at 324 leaves every surviving row with the same
                ' key, so this ordering does not change the result.
                Case OrderBy.Priority
                    If ShowCompleted Then
                        query =
                            From a In db.tblCurrentEvents
                   Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate
                            Order By a.fldPriority
                        Select a
                    Else
                        query =
                            From a In db.tblCurrentEvents
                    Where a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate
                            Order By a.fldPriority
                        Select a
                    End If
                Case OrderBy.Unread
                    If ShowCompleted Then
                        query =
                            From a In db.tblCurrentEvents
                   Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate
                            Order By a.fldUnread
                        Select a
                    Else
                        query =
                            From a In db.tblCurrentEvents
                    Where a.fldEmployeeID = EmployeeID And a.fldDone = False And a.fldActivityListDate <= dtDate
                            Order By a.fldUnread
                        Select a
                    End If
            End Select
        End If
        ' temp holds rows that pass the kind switches, in the order the query returned them. The
        ' priority filter runs over it afterwards.
        Dim temp As New List(Of tblCurrentEvent)
        ' The SQL runs here. For each row the switches are checked in turn, and Continue For moves
        ' on at the first match, so a row is added at most once.
        For Each req As tblCurrentEvent In query
            If ToDo Then
                If req.fldEventTypeID = EventTypes.ToDo Then
                    temp.Add(req)
                    Continue For
                End If
            End If
            ' Each block below follows the same pattern: the switch is on and the row's type is
            ' that kind.
            If Calls Then
                If req.fldEventTypeID = EventTypes.PhoneCall Then
                    temp.Add(req)
                    Continue For
                End If
            End If
            If Schedule Then
                If req.fldEventTypeID = EventTypes.Schedule Then
                    temp.Add(req)
                    Continue For
                End If
            End If
            If Projects Then
                If req.fldEventTypeID = EventTypes.Project Then
                    temp.Add(req)
                    Continue For
                End If
            End If
            If Assignments Then
                If req.fldEventTypeID = EventTypes.Assignment Then
                    temp.Add(req)
                    Continue For
                End If
            End If
            If Documents Then
                If req.fldEventTypeID = EventTypes.Document Then
                    temp.Add(req)
                    Continue For
                End If
            End If
            If Email Then
                If req.fldEventTypeID = EventTypes.Email Then
                    temp.Add(req)
                    Continue For
                End If
            End If
            ' Alerts is the last test. A row whose type matches no enabled switch falls out of the
            ' loop without being added.
            If Alerts Then
                If req.fldEventTypeID = EventTypes.Alert Then
                    temp.Add(req)
                    Continue For
                End If
            End If
        Next
        ' The second pass keeps only exact priority matches and preserves the sort order. For
        ' example, with Priority = 2 and rows of priority 1, 2, 3 and 2, two Activities are added,
        ' in the same relative order. No Priority value stands for all priorities, so a value that
        ' no row has gives an empty list.
        For Each req In temp
            If req.fldPriority = Priority Then
                ' Each kept row becomes one Activity built from that row and is appended to this
                ' list, so the list order is the query's sort order.
                Me.Add(New Activity(req))
            End If
        Next
    End Sub

End Class
