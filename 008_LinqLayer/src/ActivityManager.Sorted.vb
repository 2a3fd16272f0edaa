' Loads one employee's rows from tblCurrentEvents into this list of Activity objects, sorted by a
' column the caller picks. The constructor assigns the db field to a new OfficeToolsDataContext,
' then chooses a branch in three steps: the sort direction, then the OrderBy value, then whether
' rows with fldDone set are kept. Each branch builds a LINQ query, enumerates it, wraps each row
' in an Activity, and appends it, so the list's order is the query's order. Only the key, the
' direction and the fldDone filter differ between the eighteen query shapes in each half.
Partial Public Class ActivityManager
    Inherits List(Of Activity)

    ''' <summary>
    ''' Fills the new list at construction, so callers get a ready, sorted list with no further
    ''' call. To change the sort or filter, build a new ActivityManager. An Order value that matches
    ''' none of the Case labels adds nothing and leaves the list empty, because neither Select Case
    ''' has a Case Else.
    ''' </summary>
    Public Sub New(ByVal EmployeeID As Integer, ByVal Order As OrderBy, ByVal descending As Boolean, ByVal ShowCompleted As Boolean)
        ' The context is created from Utility.GetSQLConnectionString and stored in db before any
        ' query is built. It stays on the instance after the constructor returns.
        db = New OfficeToolsDataContext(Utility.GetSQLConnectionString)
        ' True selects the half whose Order By clauses all end in Descending. Every query in that
        ' half uses the same filter as its match in the ascending half.
        If descending Then
            ' Each Case maps an OrderBy value to the table column used as the sort key. To add a
            ' sort option, add a Case here and a matching Case in the ascending half, or that
            ' option will sort in one direction only.
            Select Case Order
                Case OrderBy.Company
                    ' With ShowCompleted True, only the employee filter applies, so finished and
                    ' unfinished rows are both listed. With False, the sibling query also requires
                    ' fldDone = False.
                    If ShowCompleted = True Then
                        ' The query is deferred: nothing is read until the For Each below
                        ' enumerates it.
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID Order By a.fldCompanyName Descending
                        ' The loop variable is typed tblCurrentEvent, the row type of
                        ' db.tblCurrentEvents. Rows arrive in sorted order, and Add appends them,
                        ' so list index 0 is the first row of the sort.
                        For Each item As tblCurrentEvent In q
                            ' Each row is passed to the Activity constructor. This list holds the
                            ' Activity wrappers, not the raw table rows.
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    Else
                        ' In a query Where clause both conditions must hold, so a row appears only
                        ' if it belongs to EmployeeID and its fldDone equals False.
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID And a.fldDone = False Order By a.fldCompanyName Descending
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    End If
                ' The Contact option sorts by fldEventFrom, not by any column named for a contact.
                Case OrderBy.Contact
                    If ShowCompleted = True Then
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID Order By a.fldEventFrom Descending
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    Else
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID And a.fldDone = False Order By a.fldEventFrom Descending
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    End If
                ' The Description option orders rows by the text in fldDesc.
                Case OrderBy.Description
                    If ShowCompleted = True Then
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID Order By a.fldDesc Descending
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    Else
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID And a.fldDone = False Order By a.fldDesc Descending
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    End If
                ' EventDate sorts by fldDate alone. Rows sharing a date are not ordered by time
                ' here, unlike the EventTime case.
                Case OrderBy.EventDate
                    If ShowCompleted = True Then
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID Order By a.fldDate Descending
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    Else
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID And a.fldDone = False Order By a.fldDate Descending
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    End If
                ' EventTime uses two keys: fldDate first, then fldTime within the same date.
                Case OrderBy.EventTime
                    If ShowCompleted = True Then
                        ' Both keys are Descending. Rows dated day 2 at 09:00, day 2 at 14:00 and
                        ' day 1 at 16:00 come out as day 2 14:00, day 2 09:00, day 1 16:00. Time
                        ' breaks ties only within a date.
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID Order By a.fldDate Descending, a.fldTime Descending
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    Else
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID And a.fldDone = False Order By a.fldDate Descending, a.fldTime Descending
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    End If
                ' Sorts by the stored fldEventTypeID value itself, so rows group by that ID, not
                ' by any type name.
                Case OrderBy.EventType
                    If ShowCompleted = True Then
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID Order By a.fldEventTypeID Descending
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    Else
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID And a.fldDone = False Order By a.fldEventTypeID Descending
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    End If
                ' The Hours option sorts on fldBudgetHours. In this half, larger values come
                ' first.
                Case OrderBy.Hours
                    If ShowCompleted = True Then
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID Order By a.fldBudgetHours Descending
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    Else
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID And a.fldDone = False Order By a.fldBudgetHours Descending
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    End If
                ' Orders by fldPriority. In this half, the highest stored value is listed first.
                Case OrderBy.Priority
                    If ShowCompleted = True Then
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID Order By a.fldPriority Descending
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    Else
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID And a.fldDone = False Order By a.fldPriority Descending
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    End If
                ' Sorts on fldUnread. In this half, the greater value of that column is listed
                ' first.
                Case OrderBy.Unread
                    If ShowCompleted = True Then
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID Order By a.fldUnread Descending
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    Else
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID And a.fldDone = False Order By a.fldUnread Descending
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    End If

            End Select
        Else
            ' Ascending half: each query here repeats its descending counterpart's filter but
            ' omits the Descending keyword.
            Select Case Order
                Case OrderBy.Company
                    If ShowCompleted = True Then
                        ' With no direction keyword, Order By sorts ascending, so for Company the
                        ' lowest fldCompanyName value comes first.
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID Order By a.fldCompanyName
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    Else
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID And a.fldDone = False Order By a.fldCompanyName
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    End If
                Case OrderBy.Contact
                    If ShowCompleted = True Then
                        ' Ascending sort on fldEventFrom, matching the descending Contact branch.
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID Order By a.fldEventFrom
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    Else
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID And a.fldDone = False Order By a.fldEventFrom
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    End If
                Case OrderBy.Description
                    If ShowCompleted = True Then
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID Order By a.fldDesc
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    Else
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID And a.fldDone = False Order By a.fldDesc
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    End If
                Case OrderBy.EventDate
                    If ShowCompleted = True Then
                        ' Same single fldDate key as the descending EventDate case, in the
                        ' opposite direction.
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID Order By a.fldDate
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    Else
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID And a.fldDone = False Order By a.fldDate
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    End If
                Case OrderBy.EventTime
                    If ShowCompleted = True Then
                        ' Ascending on both keys. The example rows day 1 16:00, day 2 09:00 and
                        ' day 2 14:00 come out in exactly that order.
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID Order By a.fldDate, a.fldTime
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    Else
                        ' Pending-only version of the two-key ascending sort. fldTime still orders
                        ' rows only within a shared fldDate.
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID And a.fldDone = False Order By a.fldDate, a.fldTime
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    End If
                Case OrderBy.EventType
                    If ShowCompleted = True Then
                        ' Ascending on fldEventTypeID, so the smallest stored ID is listed first.
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID Order By a.fldEventTypeID
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    Else
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID And a.fldDone = False Order By a.fldEventTypeID
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    End If
                Case OrderBy.Hours
                    If ShowCompleted = True Then
                        ' Ascending on fldBudgetHours, so the smallest value is listed first.
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID Order By a.fldBudgetHours
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    Else
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID And a.fldDone = False Order By a.fldBudgetHours
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    End If
                Case OrderBy.Priority
                    If ShowCompleted = True Then
                        ' Ascending on fldPriority, so the lowest stored value is listed first.
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID Order By a.fldPriority
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    Else
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID And a.fldDone = False Order By a.fldPriority
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    End If
                Case OrderBy.Unread
                    If ShowCompleted = True Then
                        ' Ascending on fldUnread, so the lesser value of that column is listed
                        ' first.
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID Order By a.fldUnread
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    Else
                        ' Last branch: pending rows for the employee, ascending by fldUnread. If
                        ' OrderBy gains new members, each needs a Case in both halves, or those
                        ' orders leave the list empty.
                        Dim q = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID And a.fldDone = False Order By a.fldUnread
                        For Each item As tblCurrentEvent In q
                            Dim r As New Activity(item)
                            Add(r)
                        Next
                    End If
            End Select
        End If
    End Sub

End Class
