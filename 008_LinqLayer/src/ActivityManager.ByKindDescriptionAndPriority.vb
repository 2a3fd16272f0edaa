Imports System.Collections.Generic
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq
Imports System.Linq.Expressions
Partial Public Class ActivityManager
    Inherits List(Of Activity)


#Region "Instance Methods"
    ''' <summary>
    ''' The list fills itself when constructed: one database query, then in-memory filters by event
    ''' type, priority and description. The result keeps the order the query returns, since each
    ''' filter only appends.
    ''' </summary>
    Sub New(ByVal EmployeeID As Integer, ByVal ToDo As Boolean, ByVal Calls As Boolean, ByVal Schedule As Boolean, ByVal Projects As Boolean, ByVal Assignments As Boolean, ByVal Documents As Boolean, ByVal Email As Boolean, ByVal Alerts As Boolean, ByVal ShowCompleted As Boolean, ByVal dtDate As Date, ByVal Order As orderby, ByVal descending As Boolean, ByVal Desc As String, ByVal Priority As Integer)
        ' Stores the context in the class's db field. Save, SaveAll and GetActivity also query and
        ' submit through that field, so rows they insert or delete are tracked by the same context
        ' that loads these rows.
        db = New OfficeToolsDataContext(Utility.GetSQLConnectionString)
        ' The query expressions below capture dt and ds as variables. LINQ to SQL reads their
        ' values when the For Each translates the query, and since neither is reassigned, those
        ' values are the EmployeeID and dtDate arguments.
        Dim dt As Integer = EmployeeID
        ' ds bounds fldActivityListDate inclusively, so a row dated exactly dtDate is kept. The
        ' sort keys below use other columns, such as fldDate, never this one.
        Dim ds As Date = dtDate
        ' This base query applies only the employee and date limits. If Order matches none of the
        ' cases below, it stays in use, so completed events are kept even when ShowCompleted is
        ' False, and no sort is applied.
        Dim activityQuery = From a In db.tblCurrentEvents Where (a.fldEmployeeID = dt) And (a.fldActivityListDate <= ds)

        ' Each branch replaces the whole query. Nothing reaches the database until the For Each
        ' below enumerates it, so the fldDone filter and the sort both run in SQL.
        If descending Then
            ' The descending cases cover nine of the ten OrderBy values. OrderBy.Alerts (9) has no
            ' Case here, so it falls back to the unsorted base query.
            Select Case Order
                Case orderby.Company
                    ' In every case, ShowCompleted True keeps only the employee and date limits,
                    ' while False adds fldDone = False to the same Where, so completed rows are
                    ' removed on the server. The And in these lambdas becomes SQL AND, so
                    ' short-circuiting plays no part in them.
                    If ShowCompleted Then activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldActivityListDate <= ds))).OrderByDescending(Function(a) a.fldCompanyName) Else activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldDone = False) And (a.fldActivityListDate <= ds))).OrderByDescending(Function(a) a.fldCompanyName)
                Case orderby.Contact
                    ' Contact order reads fldEventFrom and has no second key, so rows with equal
                    ' values come back in whatever order the database gives.
                    If ShowCompleted Then activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldActivityListDate <= ds))).OrderByDescending(Function(a) a.fldEventFrom) Else activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldDone = False) And (a.fldActivityListDate <= ds))).OrderByDescending(Function(a) a.fldEventFrom)
                Case orderby.Description
                    If ShowCompleted Then activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldActivityListDate <= ds))).OrderByDescending(Function(a) a.fldDesc) Else activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldDone = False) And (a.fldActivityListDate <= ds))).OrderByDescending(Function(a) a.fldDesc)
                Case orderby.EventDate
                    ' EventDate sorts by fldDate, while the date limit tests fldActivityListDate,
                    ' so the filter and the sort read different columns.
                    If ShowCompleted Then activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldActivityListDate <= ds))).OrderByDescending(Function(a) a.fldDate) Else activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldDone = False) And (a.fldActivityListDate <= ds))).OrderByDescending(Function(a) a.fldDate)
                Case orderby.EventTime
                    ' Sorting by time orders by date first, then by time within each date. Times
                    ' on different days are never compared directly.
                    If ShowCompleted Then activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldActivityListDate <= ds))).OrderByDescending(Function(a) a.fldDate).ThenByDescending(Function(a) a.fldTime) Else activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldDone = False) And (a.fldActivityListDate <= ds))).OrderByDescending(Function(a) a.fldDate).ThenByDescending(Function(a) a.fldTime)
                Case orderby.EventType
                    If ShowCompleted Then activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldActivityListDate <= ds))).OrderByDescending(Function(a) a.fldEventTypeID) Else activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldDone = False) And (a.fldActivityListDate <= ds))).OrderByDescending(Function(a) a.fldEventTypeID)
                Case orderby.Hours
                    If ShowCompleted Then activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldActivityListDate <= ds))).OrderByDescending(Function(a) a.fldBudgetHours) Else activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldDone = False) And (a.fldActivityListDate <= ds))).OrderByDescending(Function(a) a.fldBudgetHours)
                Case orderby.Priority
                    ' The final loop keeps only rows whose fldPriority equals Priority, so every
                    ' surviving row has the same value for this key. The sort therefore leaves the
                    ' survivors in whatever order the database returns equal values.
                    If ShowCompleted Then activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldActivityListDate <= ds))).OrderByDescending(Function(a) a.fldPriority) Else activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldDone = False) And (a.fldActivityListDate <= ds))).OrderByDescending(Function(a) a.fldPriority)
                Case orderby.Unread
                    ' fldUnread is the only key, so rows that share a value keep the database's
                    ' order among themselves.
                    If ShowCompleted Then activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldActivityListDate <= ds))).OrderByDescending(Function(a) a.fldUnread) Else activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldDone = False) And (a.fldActivityListDate <= ds))).OrderByDescending(Function(a) a.fldUnread)
            End Select
        Else
            ' The same rule holds as in the descending branch: OrderBy.Alerts has no Case here
            ' either and keeps the unsorted base query.
            Select Case Order
                Case orderby.Company
                    If ShowCompleted Then activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldActivityListDate <= ds))).OrderBy(Function(a) a.fldCompanyName) Else activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldDone = False) And (a.fldActivityListDate <= ds))).OrderBy(Function(a) a.fldCompanyName)
                Case orderby.Contact
                    If ShowCompleted Then activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldActivityListDate <= ds))).OrderBy(Function(a) a.fldEventFrom) Else activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldDone = False) And (a.fldActivityListDate <= ds))).OrderBy(Function(a) a.fldEventFrom)
                Case orderby.Description
                    If ShowCompleted Then activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldActivityListDate <= ds))).OrderBy(Function(a) a.fldDesc) Else activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldDone = False) And (a.fldActivityListDate <= ds))).OrderBy(Function(a) a.fldDesc)
                Case orderby.EventDate
                    If ShowCompleted Then activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldActivityListDate <= ds))).OrderBy(Function(a) a.fldDate) Else activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldDone = False) And (a.fldActivityListDate <= ds))).OrderBy(Function(a) a.fldDate)
                Case orderby.EventTime
                    ' Ascending, the earliest fldDate comes first. Two rows on the same date are
                    ' then ordered by fldTime, so 9:00 precedes 14:00 only when their dates match.
                    If ShowCompleted Then activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldActivityListDate <= ds))).OrderBy(Function(a) a.fldDate).ThenBy(Function(a) a.fldTime) Else activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldDone = False) And (a.fldActivityListDate <= ds))).OrderBy(Function(a) a.fldDate).ThenBy(Function(a) a.fldTime)
                Case orderby.EventType
                    If ShowCompleted Then activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldActivityListDate <= ds))).OrderBy(Function(a) a.fldEventTypeID) Else activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldDone = False) And (a.fldActivityListDate <= ds))).OrderBy(Function(a) a.fldEventTypeID)
                Case orderby.Hours
                    If ShowCompleted Then activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldActivityListDate <= ds))).OrderBy(Function(a) a.fldBudgetHours) Else activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldDone = False) And (a.fldActivityListDate <= ds))).OrderBy(Function(a) a.fldBudgetHours)
                Case orderby.Priority
                    ' As in the descending branch, the later exact-priority filter gives every
                    ' kept row the same value for this key, so this sort does not reorder them.
                    If ShowCompleted Then activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldActivityListDate <= ds))).OrderBy(Function(a) a.fldPriority) Else activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldDone = False) And (a.fldActivityListDate <= ds))).OrderBy(Function(a) a.fldPriority)
                Case orderby.Unread
                    If ShowCompleted Then activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldActivityListDate <= ds))).OrderBy(Function(a) a.fldUnread) Else activityQuery = db.tblCurrentEvents.Where(Function(a) ((a.fldEmployeeID = dt) And (a.fldDone = False) And (a.fldActivityListDate <= ds))).OrderBy(Function(a) a.fldUnread)

            End Select
        End If
        ' Type filtering runs in memory after every matching row has been fetched. The Else chain
        ' adds a row at most once, because each row has a single fldEventTypeID. Rows whose type
        ' is not one of the eight checked IDs are always dropped.
        Dim _Activities As New List(Of tblCurrentEvent)
        ' Enumerating the query sends it to the database once and streams the rows back. Every row
        ' that passed the SQL filter is read here even if its type flag is off, so the flags do
        ' not reduce what is fetched.
        For Each c As tblCurrentEvent In activityQuery
            If ToDo = True AndAlso c.fldEventTypeID = EventTypes.ToDo Then
                _Activities.Add(c)
            Else
                If Calls = True AndAlso c.fldEventTypeID = EventTypes.PhoneCall Then
                    _Activities.Add(c)
                Else
                    If Schedule = True AndAlso c.fldEventTypeID = EventTypes.Schedule Then
                        _Activities.Add(c)
                    Else
                        If Projects = True AndAlso c.fldEventTypeID = EventTypes.Project Then
                            _Activities.Add(c)
                        Else
                            If Assignments = True AndAlso c.fldEventTypeID = EventTypes.Assignment Then
                                _Activities.Add(c)
                            Else
                                If Documents = True AndAlso c.fldEventTypeID = EventTypes.Document Then
                                    _Activities.Add(c)
                                Else
                                    If Email = True AndAlso c.fldEventTypeID = EventTypes.Email Then
                                        _Activities.Add(c)
                                    Else
                                        ' A row whose type matches but whose flag is False is
                                        ' dropped as well. With all eight flags False, _Activities
                                        ' stays empty and the constructor adds nothing to the
                                        ' list.
                                        If Alerts = True AndAlso c.fldEventTypeID = EventTypes.Alert Then
                                            _Activities.Add(c)
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If

        Next
        ' Priority must match exactly. There is no value that means any priority, so a row with
        ' fldPriority 3 is dropped when Priority is 0.
        For Each c As tblCurrentEvent In _Activities
            ' The description match ignores case because both sides are upper-cased. An empty Desc
            ' matches every row, since Contains("") is True. Because And does not short-circuit,
            ' both tests always run.
            If c.fldPriority = Priority And c.fldDesc.ToUpper.Contains(Desc.ToUpper) Then Add(New Activity(c))
        Next
    End Sub


#End Region

End Class
