Imports System.Data.Linq

''' <summary>
''' Wraps one tblToDo row. Every getter passes the column through Utility.nz, so a null column reads
''' as 0, False, "" or Utility.NullDate. Every setter writes the row directly and sets HasChanged.
''' </summary>
Public Class ToDo

    ''' <summary>
    ''' The row is held by reference, so edits here change the same tblToDo instance that a data
    ''' context may be tracking.
    ''' </summary>
    Private _ToDoTable As tblToDo

    Sub New()
        ToDoTable = New tblToDo
    End Sub
    ''' <summary>
    ''' This also goes through the property, so a task wrapped around a loaded row is marked changed
    ''' before any edit.
    ''' </summary>
    Sub New(ByVal tdTable As tblToDo)
        ToDoTable = tdTable
    End Sub

    Private _HasChanged As Boolean = False

    ''' <summary>
    ''' The class only ever raises this flag and nothing here clears it. A caller that wants to
    ''' detect later edits must reset it to False once it has dealt with the current state.
    ''' </summary>
    Public Property HasChanged() As Boolean
        Get
            Return _HasChanged
        End Get
        Set(ByVal value As Boolean)
            _HasChanged = value
        End Set
    End Property

    ''' <summary>
    ''' Every getter and setter below dereferences this row, so it has to hold a row before any of
    ''' them is used. Both constructors assign it.
    ''' </summary>
    Public Property ToDoTable() As tblToDo
        Get
            Return _ToDoTable
        End Get
        Set(ByVal value As tblToDo)
            ' Replacing the row changes every property at once, because all later reads come from
            ' the new row.
            _ToDoTable = value
            ' This is set unconditionally, even when the same row is assigned again.
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' There is no setter, so the ID can only come from the row itself. A row whose ID column is
    ''' null reads as 0 here.
    ''' </summary>
    ReadOnly Property ToDoID() As Integer
        Get
            Return Utility.nz(ToDoTable.fldToDoID, 0)
        End Get
    End Property

    Property ContactID() As Integer
        Get
            Return Utility.nz(ToDoTable.fldToDoContactID, 0)
        End Get
        Set(ByVal value As Integer)
            ToDoTable.fldToDoContactID = value
            ' Like every setter below, this marks the task changed without comparing against the
            ' old value. Writing back the value already held, for example ContactID = ContactID,
            ' still sets HasChanged to True.
            HasChanged = True
        End Set
    End Property

    Property Notes() As String
        Get
            ' An empty string and a null column both read as "", so callers cannot tell them apart
            ' through this property.
            Return Utility.nz(ToDoTable.fldToDoNotes, "")
        End Get
        Set(ByVal value As String)
            ToDoTable.fldToDoNotes = value
            HasChanged = True
        End Set
    End Property

    Property Subject() As String
        Get
            Return Utility.nz(ToDoTable.fldToDoSubject, "")
        End Get
        Set(ByVal value As String)
            ToDoTable.fldToDoSubject = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Date and time are kept in separate columns. A null value reads as Utility.NullDate, and the
    ''' String properties below test for it so they can show an empty string.
    ''' </summary>
    Property ToDoDate() As Date
        Get
            Return Utility.nz(ToDoTable.fldToDoDate, Utility.NullDate)
        End Get
        Set(ByVal value As Date)
            ' The value is written as given. Assigning Utility.NullDate stores that date in the
            ' column rather than null, and it then reads back exactly like a null column.
            ToDoTable.fldToDoDate = value
            HasChanged = True
        End Set
    End Property

    Property ToDoTime() As Date
        Get
            Return Utility.nz(ToDoTable.fldToDoTime, Utility.NullDate)
        End Get
        Set(ByVal value As Date)
            ToDoTable.fldToDoTime = value
            HasChanged = True
        End Set
    End Property

    Property EmployeeID() As Integer
        Get
            Return Utility.nz(ToDoTable.fldToDoEmployeeID, 0)
        End Get
        Set(ByVal value As Integer)
            ToDoTable.fldToDoEmployeeID = value
            HasChanged = True
        End Set
    End Property

    Property Priority() As Integer
        Get
            Return Utility.nz(ToDoTable.fldToDoPriority, 0)
        End Get
        Set(ByVal value As Integer)
            ToDoTable.fldToDoPriority = value
            HasChanged = True
        End Set
    End Property

    Property Completed() As Boolean
        Get
            ' Completed, CompletedDate, CompletedTime and CompletedStaffID are independent
            ' columns, and setting this flag does not fill or clear any of the others.
            Return Utility.nz(ToDoTable.fldToDoCompleted, False)
        End Get
        Set(ByVal value As Boolean)
            ToDoTable.fldToDoCompleted = value
            HasChanged = True
        End Set
    End Property

    Property ToDoFor() As String
        Get
            Return Utility.nz(ToDoTable.fldToDoFor, "")
        End Get
        Set(ByVal value As String)
            ToDoTable.fldToDoFor = value
            HasChanged = True
        End Set
    End Property

    Property CompletedDate() As Date
        Get
            Return Utility.nz(ToDoTable.fldToDoDateCompleted, Utility.NullDate)
        End Get
        Set(ByVal value As Date)
            ToDoTable.fldToDoDateCompleted = value
            HasChanged = True
        End Set
    End Property

    Property ReminderOn() As Boolean
        Get
            ' ReminderOn, ReminderUnit, ReminderValue and ReminderDateTime are stored separately.
            ' Nothing in this class derives the reminder time from the unit and value.
            Return Utility.nz(ToDoTable.fldToDoReminderOn, False)
        End Get
        Set(ByVal value As Boolean)
            ToDoTable.fldToDoReminderOn = value
            HasChanged = True
        End Set
    End Property

    Property ReminderUnit() As Integer
        Get
            Return Utility.nz(ToDoTable.fldToDoReminderUnit, 0)
        End Get
        Set(ByVal value As Integer)
            ToDoTable.fldToDoReminderUnit = value
            HasChanged = True
        End Set
    End Property

    Property ReminderValue() As Integer
        Get
            Return Utility.nz(ToDoTable.fldToDoReminderValue, 0)
        End Get
        Set(ByVal value As Integer)
            ToDoTable.fldToDoReminderValue = value
            HasChanged = True
        End Set
    End Property

    Property Results() As String
        Get
            Return Utility.nz(ToDoTable.fldToDoResults, "")
        End Get
        Set(ByVal value As String)
            ToDoTable.fldToDoResults = value
            HasChanged = True
        End Set
    End Property

    Property ProjectID() As Integer
        Get
            Return Utility.nz(ToDoTable.fldToDoProjectID, 0)
        End Get
        Set(ByVal value As Integer)
            ToDoTable.fldToDoProjectID = value
            HasChanged = True
        End Set
    End Property

    Property ToDoNew() As Boolean
        Get
            ' The default here is the number 0, which converts to False, so a null column reads as
            ' not new.
            Return Utility.nz(ToDoTable.fldToDoNew, 0)
        End Get
        Set(ByVal value As Boolean)
            ' This writes fldToDoNew only. IsNew further down maps to a different column, and
            ' neither setter updates the other.
            ToDoTable.fldToDoNew = value
            HasChanged = True
        End Set
    End Property

    Property ReminderDateTime() As Date
        Get
            Return Utility.nz(ToDoTable.fldToDoReminderDateTime, Utility.NullDate)
        End Get
        Set(ByVal value As Date)
            ToDoTable.fldToDoReminderDateTime = value
            HasChanged = True
        End Set
    End Property

    Property CreatedByID() As Integer
        Get
            ' This is one of three creator columns, alongside CreatedStaffID and CreatedBy.
            ' CreatedByString below reads only CreatedBy.
            Return Utility.nz(ToDoTable.fldToDoCreatedByID, 0)
        End Get
        Set(ByVal value As Integer)
            ToDoTable.fldToDoCreatedByID = value
            HasChanged = True
        End Set
    End Property

    Property Popup() As Boolean
        Get
            Return Utility.nz(ToDoTable.fldToDoPopup, False)
        End Get
        Set(ByVal value As Boolean)
            ToDoTable.fldToDoPopup = value
            HasChanged = True
        End Set
    End Property

    Property Recurring() As Boolean
        Get
            Return Utility.nz(ToDoTable.fldToDoRecuring, False)
        End Get
        Set(ByVal value As Boolean)
            ToDoTable.fldToDoRecuring = value
            HasChanged = True
        End Set
    End Property

    Property Maker() As Integer
        Get
            Return Utility.nz(ToDoTable.fldToDoMaker, 0)
        End Get
        Set(ByVal value As Integer)
            ToDoTable.fldToDoMaker = value
            HasChanged = True
        End Set
    End Property

    Property HistoryID() As Integer
        Get
            Return Utility.nz(ToDoTable.fldHistoryID, 0)
        End Get
        Set(ByVal value As Integer)
            ToDoTable.fldHistoryID = value
            HasChanged = True
        End Set
    End Property

    Property SentToTimeCard() As Boolean
        Get
            Return Utility.nz(ToDoTable.fldSentToTimeCard, False)
        End Get
        Set(ByVal value As Boolean)
            ToDoTable.fldSentToTimeCard = value
            HasChanged = True
        End Set
    End Property

    Property CreatedDate() As DateTime
        Get
            ' CreatedDate and CreatedTime are separate columns, and CreatedDateString formats only
            ' this one.
            Return Utility.nz(ToDoTable.fldCreatedDate, Utility.NullDate)
        End Get
        Set(ByVal value As DateTime)
            ToDoTable.fldCreatedDate = value
            HasChanged = True
        End Set
    End Property

    Property IsArchived() As Boolean
        Get
            Return Utility.nz(ToDoTable.IsArchived, False)
        End Get
        Set(ByVal value As Boolean)
            ToDoTable.IsArchived = value
            HasChanged = True
        End Set
    End Property

    Property IsDeleted() As Boolean
        Get
            Return Utility.nz(ToDoTable.IsDeleted, False)
        End Get
        Set(ByVal value As Boolean)
            ToDoTable.IsDeleted = value
            HasChanged = True
        End Set
    End Property

    Property IsDirty() As Boolean
        Get
            ' IsDirty is a column on the row and is separate from HasChanged. Setting IsDirty
            ' raises HasChanged like any setter, but raising or clearing HasChanged never writes
            ' IsDirty.
            Return Utility.nz(ToDoTable.IsDirty, False)
        End Get
        Set(ByVal value As Boolean)
            ToDoTable.IsDirty = value
            HasChanged = True
        End Set
    End Property

    Property IsNew() As Boolean
        Get
            Return Utility.nz(ToDoTable.IsNew, False)
        End Get
        Set(ByVal value As Boolean)
            ToDoTable.IsNew = value
            HasChanged = True
        End Set
    End Property

    Property IsPrivate() As Boolean
        Get
            Return Utility.nz(ToDoTable.IsPrivate, False)
        End Get
        Set(ByVal value As Boolean)
            ToDoTable.IsPrivate = value
            HasChanged = True
        End Set
    End Property

    Property UniqueID() As Integer
        Get
            Return Utility.nz(ToDoTable.UniqueID, 0)
        End Get
        Set(ByVal value As Integer)
            ToDoTable.UniqueID = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' A null column reads as 0, so no hours and zero hours cannot be told apart.
    ''' </summary>
    Property BudgetHours() As Double
        Get
            ' The Integer default 0 is converted to Double on return, so a null column and a
            ' stored 0.0 give the same result.
            Return Utility.nz(ToDoTable.fldBudgetHours, 0)
        End Get
        Set(ByVal value As Double)
            ToDoTable.fldBudgetHours = value
            HasChanged = True
        End Set
    End Property

    Property ActualHours() As Double
        Get
            ' Budget and actual hours are independent values, and nothing here computes
            ' ActualHours from StartTime and StopTime.
            Return Utility.nz(ToDoTable.fldActualHours, 0)
        End Get
        Set(ByVal value As Double)
            ToDoTable.fldActualHours = value
            HasChanged = True
        End Set
    End Property

    Property CreatedTime() As DateTime
        Get
            Return Utility.nz(ToDoTable.fldCreatedTime, Utility.NullDate)
        End Get
        Set(ByVal value As DateTime)
            ToDoTable.fldCreatedTime = value
            HasChanged = True
        End Set
    End Property

    Property CompletedTime() As DateTime
        Get
            Return Utility.nz(ToDoTable.fldCompletedTime, Utility.NullDate)
        End Get
        Set(ByVal value As DateTime)
            ToDoTable.fldCompletedTime = value
            HasChanged = True
        End Set
    End Property

    Property StartTime() As DateTime
        Get
            ' StartTime and StopTime are stored as given, and no check keeps StopTime after
            ' StartTime.
            Return Utility.nz(ToDoTable.fldStartTime, Utility.NullDate)
        End Get
        Set(ByVal value As DateTime)
            ToDoTable.fldStartTime = value
            HasChanged = True
        End Set
    End Property

    Property StopTime() As DateTime
        Get
            Return Utility.nz(ToDoTable.fldStopTime, Utility.NullDate)
        End Get
        Set(ByVal value As DateTime)
            ToDoTable.fldStopTime = value
            HasChanged = True
        End Set
    End Property
    Property CreatedStaffID() As Integer
        Get
            Return Utility.nz(ToDoTable.fldToDoCreatedStaffID, 0)
        End Get
        Set(ByVal value As Integer)
            ToDoTable.fldToDoCreatedStaffID = value
            HasChanged = True
        End Set
    End Property

    Property EditedStaffID() As Integer
        Get
            ' EditedStaffID and EditedDateTime are separate from ModifiedBy and ModifiedDate. The
            ' ModifiedByString and ModifiedDateString properties below read only the latter pair.
            Return Utility.nz(ToDoTable.fldToDoEditedStaffID, 0)
        End Get
        Set(ByVal value As Integer)
            ToDoTable.fldToDoEditedStaffID = value
            HasChanged = True
        End Set
    End Property

    Property CompletedStaffID() As Integer
        Get
            ' This is the ID that CompletedByString passes to Utility.GetStaffInitials.
            Return Utility.nz(ToDoTable.fldToDoCompletedStaffID, 0)
        End Get
        Set(ByVal value As Integer)
            ToDoTable.fldToDoCompletedStaffID = value
            HasChanged = True
        End Set
    End Property

    Property EditedDateTime() As DateTime
        Get
            Return Utility.nz(ToDoTable.fldToDoEditedDateTime, Utility.NullDate)
        End Get
        Set(ByVal value As DateTime)
            ToDoTable.fldToDoEditedDateTime = value
            HasChanged = True
        End Set
    End Property

    Property ModifiedDate() As DateTime
        Get
            Return Utility.nz(ToDoTable.fldModifiedDate, Utility.NullDate)
        End Get
        Set(ByVal value As DateTime)
            ToDoTable.fldModifiedDate = value
            HasChanged = True
        End Set
    End Property

    Property ModifiedBy() As Integer
        Get
            Return Utility.nz(ToDoTable.fldModifiedBy, 0)
        End Get
        Set(ByVal value As Integer)
            ToDoTable.fldModifiedBy = value
            HasChanged = True
        End Set
    End Property

    Property CreatedBy() As Integer
        Get
            Return Utility.nz(ToDoTable.fldCreatedBy, 0)
        End Get
        Set(ByVal value As Integer)
            ToDoTable.fldCreatedBy = value
            HasChanged = True
        End Set
    End Property

    Property PhoneNumber() As String
        Get
            Return Utility.nz(ToDoTable.fldPhoneNumber, "")
        End Get
        Set(ByVal value As String)
            ToDoTable.fldPhoneNumber = value
            HasChanged = True
        End Set
    End Property

    Property Audit() As String
        Get
            Return Utility.nz(ToDoTable.fldAudit, "")
        End Get
        Set(ByVal value As String)
            ToDoTable.fldAudit = value
            HasChanged = True
        End Set
    End Property

    Property EventTypeID() As Integer
        Get
            Return Utility.nz(ToDoTable.fldEventTypeID, 0)
        End Get
        Set(ByVal value As Integer)
            ToDoTable.fldEventTypeID = value
            HasChanged = True
        End Set
    End Property

    Property OutlookEntryID() As String
        Get
            Return Utility.nz(ToDoTable.fldOutlookEntryID, "")
        End Get
        Set(ByVal value As String)
            ToDoTable.fldOutlookEntryID = value
            HasChanged = True
        End Set
    End Property

    Property OutlookDirty() As Boolean
        Get
            ' Like IsDirty, this flag is a stored column that only its own setter writes, so it
            ' and HasChanged move independently.
            Return Utility.nz(ToDoTable.fldOutlookDirty, False)
        End Get
        Set(ByVal value As Boolean)
            ToDoTable.fldOutlookDirty = value
            HasChanged = True
        End Set
    End Property

    Property OutlookLastModified() As DateTime
        Get
            Return Utility.nz(ToDoTable.fldOutlookLastModified, Utility.NullDate)
        End Get
        Set(ByVal value As DateTime)
            ToDoTable.fldOutlookLastModified = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' A staff ID of 0 means no staff member. In that case no initials lookup is done and an empty
    ''' string is returned.
    ''' </summary>
    ReadOnly Property CreatedByString() As String
        Get
            ' Only 0 counts as no staff member, and any other value, including a negative one, is
            ' passed on. For example, CreatedBy = 12 calls GetStaffInitials(12), while a null
            ' fldCreatedBy reads as 0 and returns "".
            If CreatedBy <> 0 Then
                Return Utility.GetStaffInitials(CreatedBy)
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Comparing against Utility.NullDate keeps the placeholder date from being shown. The short
    ''' date format follows the current culture.
    ''' </summary>
    ReadOnly Property CreatedDateString() As String
        Get
            ' A null fldCreatedDate and a column that actually holds Utility.NullDate both produce
            ' "". Any other value is reduced to its date part, so a stored time of day is dropped.
            If CreatedDate <> Utility.NullDate Then
                Return CreatedDate.ToShortDateString
            Else
                Return ""
            End If
        End Get

    End Property

    ReadOnly Property ModifiedByString() As String
        Get
            ' This reads ModifiedBy (fldModifiedBy), not EditedStaffID. A 0 or null ID gives ""
            ' without a lookup.
            If ModifiedBy <> 0 Then
                Return Utility.GetStaffInitials(ModifiedBy)
            Else
                Return ""
            End If
        End Get
    End Property

    ReadOnly Property ModifiedDateString() As String
        Get
            ' The same test as CreatedDateString, applied to fldModifiedDate. EditedDateTime is
            ' not consulted.
            If ModifiedDate <> Utility.NullDate Then
                Return ModifiedDate.ToShortDateString
            Else
                Return ""
            End If
        End Get
    End Property

    ReadOnly Property CompletedByString() As String
        Get
            ' Because the columns are set independently, initials can come back here even while
            ' Completed is False.
            If CompletedStaffID <> 0 Then
                Return Utility.GetStaffInitials(CompletedStaffID)
            Else
                Return ""
            End If
        End Get
    End Property

    ReadOnly Property CompletedDateString() As String
        Get
            ' Only the date column fldToDoDateCompleted is shown, and CompletedTime is never
            ' combined into this string.
            If CompletedDate <> Utility.NullDate Then
                Return CompletedDate.ToShortDateString
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Unlike StartTimeString, the getter has no NullDate check, so a null time shows the
    ''' time-of-day part of Utility.NullDate.
    ''' </summary>
    Property TodoTimeString() As String
        Get
            Return ToDoTime.ToShortTimeString
        End Get
        Set(ByVal value As String)
            Dim dteToDoTime As Object
            Try
                ' The variable is seeded from Utility.NewDate before ValidateTime sees it. If
                ' validation succeeds without replacing it, that seed is what gets stored.
                dteToDoTime = Utility.NewDate

                If Utility.ValidateTime(value, dteToDoTime, Nothing) Then
                    ToDoTime = dteToDoTime
                End If
            Catch ex As Exception
                ' Any exception is shown in a message box and then swallowed, so setting this
                ' property never throws to the caller.
                MsgBox(ex.Message)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' A missing start time returns an empty string instead of the NullDate placeholder.
    ''' </summary>
    ReadOnly Property StartTimeString() As String
        Get
            ' A real start time equal to Utility.NullDate would also be hidden, because this test
            ' cannot tell it apart from a null column.
            If StartTime <> Utility.NullDate Then
                Return StartTime.ToShortTimeString
            Else
                Return ""
            End If
        End Get
    End Property

    ReadOnly Property StopTimeString() As String
        Get
            ' This applies the same rule as StartTimeString to the stop time. The two are
            ' formatted independently, and no duration is derived from them.
            If StopTime <> Utility.NullDate Then
                Return StopTime.ToShortTimeString
            Else
                Return ""
            End If
        End Get
    End Property

End Class
