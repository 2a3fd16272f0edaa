' Loads one employee's current events into this manager, which is itself a list of Activity
' objects. The constructor builds a LINQ to SQL query on tblCurrentEvents that filters by
' employee, activity list date and completion, and sorts by one of nine columns in the chosen
' direction. The rows are fetched when that query is first enumerated. They are then narrowed in
' memory, first by the event-type flags and then by a case-insensitive match on the description,
' keeping the database order. Each surviving row is wrapped in an Activity and added to the
' manager.
Imports System.Data.Linq.SqlClient

Partial Public Class ActivityManager
    Inherits List(Of Activity)
    Sub New(ByVal EmployeeID As Integer, ByVal ToDo As Boolean, ByVal Calls As Boolean, ByVal Schedule As Boolean, ByVal Projects As Boolean, ByVal Assignments As Boolean, ByVal Documents As Boolean, ByVal Email As Boolean, ByVal Alerts As Boolean, ByVal ShowCompleted As Boolean, ByVal dtDate As DateTime, ByVal Order As OrderBy, ByVal descending As Boolean, ByVal Desc As String)
        ' The data context goes into the class's db member rather than a local, so the rest of the
        ' class shares it, and every query below reads from it.
        db = New OfficeToolsDataContext(Utility.GetSQLConnectionString)
        ' The date bound is inclusive. When ShowCompleted is True, the Or is always true, so both
        ' done and open events pass. When it is False, only rows whose fldDone is False remain.
        ' This unsorted query stays in q if Order matches none of the cases below.
        Dim q As IQueryable(Of tblCurrentEvent) = _
            From a In db.tblCurrentEvents _
            Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate And (a.fldDone = ShowCompleted Or ShowCompleted = True)
        ' The two branches differ only in sort direction. The default query and every case repeat
        ' the same Where clause, so a filter change must be made in all nineteen queries.
        If descending Then
            Select Case Order
                Case OrderBy.Company
                    q = _
                        From a In db.tblCurrentEvents _
                        Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate And (a.fldDone = ShowCompleted Or ShowCompleted = True) _
                        Order By a.fldCompanyName Descending
                Case OrderBy.Contact
                    q = _
                        From a In db.tblCurrentEvents _
                        Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate And (a.fldDone = ShowCompleted Or ShowCompleted = True) _
                        Order By a.fldEventFrom Descending
                Case OrderBy.Description
                    q = _
                        From a In db.tblCurrentEvents _
                        Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate And (a.fldDone = ShowCompleted Or ShowCompleted = True) _
                        Order By a.fldDesc Descending
                Case OrderBy.EventDate
                    q = _
                        From a In db.tblCurrentEvents _
                        Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate And (a.fldDone = ShowCompleted Or ShowCompleted = True) _
                        Order By a.fldDate Descending
                ' Sorting by fldDate first and fldTime second means times are compared only within
                ' the same day. Descending, 09:00 on the 2nd comes before 17:00 on the 1st.
                Case OrderBy.EventTime
                    q = _
                        From a In db.tblCurrentEvents _
                        Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate And (a.fldDone = ShowCompleted Or ShowCompleted = True) _
                        Order By a.fldDate Descending, a.fldTime Descending
                Case OrderBy.EventType
                    q = _
                        From a In db.tblCurrentEvents _
                        Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate And (a.fldDone = ShowCompleted Or ShowCompleted = True) _
                        Order By a.fldEventTypeID Descending
                Case OrderBy.Hours
                    q = _
                        From a In db.tblCurrentEvents _
                        Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate And (a.fldDone = ShowCompleted Or ShowCompleted = True) _
                        Order By a.fldBudgetHours Descending
                Case OrderBy.Priority
                    q = _
                        From a In db.tblCurrentEvents _
                        Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate And (a.fldDone = ShowCompleted Or ShowCompleted = True) _
                        Order By a.fldPriority Descending
                Case OrderBy.Unread
                    q = _
                        From a In db.tblCurrentEvents _
                        Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate And (a.fldDone = ShowCompleted Or ShowCompleted = True) _
                        Order By a.fldUnread Descending
            End Select
        Else
            Select Case Order
                Case OrderBy.Company
                    q = _
                        From a In db.tblCurrentEvents _
                        Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate And (a.fldDone = ShowCompleted Or ShowCompleted = True) _
                        Order By a.fldCompanyName
                Case OrderBy.Contact
                    q = _
                        From a In db.tblCurrentEvents _
                        Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate And (a.fldDone = ShowCompleted Or ShowCompleted = True) _
                        Order By a.fldEventFrom
                Case OrderBy.Description
                    q = _
                        From a In db.tblCurrentEvents _
                        Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate And (a.fldDone = ShowCompleted Or ShowCompleted = True) _
                        Order By a.fldDesc
                Case OrderBy.EventDate
                    q = _
                        From a In db.tblCurrentEvents _
                        Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate And (a.fldDone = ShowCompleted Or ShowCompleted = True) _
                        Order By a.fldDate
                ' With the ascending date-then-time sort, 17:00 on the 1st precedes 09:00 on the
                ' 2nd, because the date decides first.
                Case OrderBy.EventTime
                    q = _
                        From a In db.tblCurrentEvents _
                        Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate And (a.fldDone = ShowCompleted Or ShowCompleted = True) _
                        Order By a.fldDate, a.fldTime
                Case OrderBy.EventType
                    q = _
                        From a In db.tblCurrentEvents _
                        Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate And (a.fldDone = ShowCompleted Or ShowCompleted = True) _
                        Order By a.fldEventTypeID
                Case OrderBy.Hours
                    q = _
                        From a In db.tblCurrentEvents _
                        Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate And (a.fldDone = ShowCompleted Or ShowCompleted = True) _
                        Order By a.fldBudgetHours
                Case OrderBy.Priority
                    q = _
                        From a In db.tblCurrentEvents _
                        Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate And (a.fldDone = ShowCompleted Or ShowCompleted = True) _
                        Order By a.fldPriority
                Case OrderBy.Unread
                    q = _
                        From a In db.tblCurrentEvents _
                        Where a.fldEmployeeID = EmployeeID And a.fldActivityListDate <= dtDate And (a.fldDone = ShowCompleted Or ShowCompleted = True) _
                        Order By a.fldUnread
            End Select
        End If
        ' The database is not read until this loop enumerates q, so the query runs here. The type
        ' and description filters below are not part of the SQL, so every row passing the Where
        ' clause is transferred and then discarded in memory if it fails them.
        Dim Activities As New List(Of tblCurrentEvent)
        For Each evt As tblCurrentEvent In q
            ' Because this is an ElseIf chain, each event is added at most once. An event is
            ' dropped when the flag for its type is off or when its type is none of the eight
            ' listed. With all eight flags False, Activities ends up empty and so does the
            ' manager. Rows are appended in the order q returns them, so the sort survives.
            If ToDo AndAlso evt.fldEventTypeID = EventTypes.ToDo Then
                Activities.Add(evt)
            ElseIf Calls AndAlso evt.fldEventTypeID = EventTypes.PhoneCall Then
                Activities.Add(evt)

            ElseIf Schedule AndAlso evt.fldEventTypeID = EventTypes.Schedule Then
                Activities.Add(evt)

            ElseIf Projects AndAlso evt.fldEventTypeID = EventTypes.Project Then
                Activities.Add(evt)

            ElseIf Assignments AndAlso evt.fldEventTypeID = EventTypes.Assignment Then
                Activities.Add(evt)

            ElseIf Documents AndAlso evt.fldEventTypeID = EventTypes.Document Then
                Activities.Add(evt)

            ElseIf Email AndAlso evt.fldEventTypeID = EventTypes.Email Then
                Activities.Add(evt)

            ElseIf Alerts AndAlso evt.fldEventTypeID = EventTypes.Alert Then
                Activities.Add(evt)

            End If
        Next

        ' This second pass upper-cases both the description and Desc before testing containment,
        ' which makes the match case-insensitive. For example, Desc "call" matches "Follow-up CALL
        ' with client". ToUpper uses the current culture, so the comparison follows that culture's
        ' casing rules.
        For Each evt As tblCurrentEvent In Activities
            If evt.fldDesc.ToUpper.Contains(Desc.ToUpper) Then
                ' Each kept row is wrapped in a new Activity and added to this instance. Callers
                ' read the results by enumerating the manager, in the sort order chosen above.
                Me.Add(New Activity(evt))
            End If
        Next

    End Sub
End Class
