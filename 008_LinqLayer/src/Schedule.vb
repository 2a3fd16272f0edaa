''' <summary>
''' Wraps one tblSchedule row and exposes each of its columns as a typed property, so callers read
''' and edit a schedule entry through typed members instead of the row itself. Each getter passes
''' its column to nz along with a typed fallback (0, False, an empty string or NullDate), and each
''' column setter writes the column and then raises HasChanged, which no code in this class lowers
''' again. Time-of-day columns are put onto one fixed base date with seconds dropped. ScheduleDate,
''' ScheduleBegin and ScheduleEnd also fill their paired time column. The String properties near the
''' end turn the NullDate sentinel into empty text, and two functions fetch contact lists through
''' ContactManager.
''' </summary>
Public Class Schedule
    ''' <summary>
    ''' Starts from a freshly constructed tblSchedule. Nothing else is set up here, and HasChanged
    ''' stays False until a column setter runs.
    ''' </summary>
    Public Sub New()
        ScheduleTable = New tblSchedule
    End Sub
    ''' <summary>
    ''' Wraps a row obtained elsewhere without reading or checking any column. HasChanged starts
    ''' False even when the row already holds data. Passing Nothing is accepted here, but every
    ''' later property access then throws a NullReferenceException.
    ''' </summary>
    Public Sub New(ByVal schedTable As tblSchedule)
        ScheduleTable = schedTable
    End Sub

    ''' <summary>
    ''' Backing row for every property below. Each access reads it afresh, so assigning a different
    ''' row switches all properties to that row at once. Replacing the row does not touch
    ''' HasChanged.
    ''' </summary>
    Public Property ScheduleTable() As tblSchedule

    ''' <summary>
    ''' Declared without an As clause, so the field is an Object holding a Boolean, and the
    ''' HasChanged property converts it on read. It starts False and changes only through the
    ''' HasChanged setter.
    ''' </summary>
    Private _HasChanged = False

    ''' <summary>
    ''' Dirty flag raised by each column setter whether or not the new value differs from the stored
    ''' one, so assigning the same ContactID twice still leaves it True. Nothing in this class
    ''' resets it, so callers clear it through this setter when they want to track later edits.
    ''' </summary>
    Public Property HasChanged() As Boolean
        Get
            Return _HasChanged
        End Get
        Set(ByVal Value As Boolean)
            _HasChanged = Value
        End Set
    End Property

    Public Property ScheduleID() As Integer
        Get
            Return nz(ScheduleTable.fldScheduleID, 0)
        End Get
        Set(ByVal Value As Integer)
            ' Writing the key marks the object changed just as a data edit does, so code checking
            ' HasChanged cannot tell the two apart.
            ScheduleTable.fldScheduleID = Value
            HasChanged = True
        End Set
    End Property

    Public Property ContactID() As Integer
        Get
            Return nz(ScheduleTable.fldScheduleContactID, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldScheduleContactID = Value
            HasChanged = True
        End Set
    End Property

    Public Property EmployeeID() As Integer
        Get
            Return nz(ScheduleTable.fldScheduleEmployeeID, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldScheduleEmployeeID = Value
            HasChanged = True
        End Set
    End Property

    Public Property ContactName() As String
        Get
            Return nz(ScheduleTable.fldScheduleContactName, "")
        End Get
        Set(ByVal Value As String)
            ScheduleTable.fldScheduleContactName = Value
            HasChanged = True
        End Set
    End Property

    Public Property ScheduleDate() As Date
        Get
            ' Returns only the stored date column. This setter writes that column with the time
            ' cut to midnight, and the time of day is kept in ScheduleTime.
            Return CDate(nz(ScheduleTable.fldScheduleDate, NullDate))
        End Get
        Set(ByVal Value As Date)
            ' Splits one value across two columns. For a value at 14:37:52, fldScheduleDate gets
            ' that same day at 00:00:00 and fldScheduleTime gets the base date at 14:37:00.
            ScheduleTable.fldScheduleDate = Value.Date
            ' Only the hour and minute are kept, so the seconds are dropped, and the value is
            ' built directly on the base date without parsing text.
            ScheduleTable.fldScheduleTime = New Date(1899, 12, 30, Value.Hour, Value.Minute, 0)
            HasChanged = True
            HasChanged = True
        End Set
    End Property

    Public Property ScheduleTime() As Date
        Get
            ' Holds only a time of day on the base date. To get the full moment, combine the date
            ' part of ScheduleDate with the TimeOfDay of this value.
            Return CDate(nz(ScheduleTable.fldScheduleTime, NullDate))
        End Get
        Set(ByVal Value As Date)
            ' Only the time column changes here. The date column and fldScheduleBeginTime keep
            ' their old values, unlike TimeString, which updates ScheduleTime, ScheduleBeginTime
            ' and ScheduleBegin together.
            ScheduleTable.fldScheduleTime = New Date(1899, 12, 30, Value.Hour, Value.Minute, 0)
            HasChanged = True
        End Set
    End Property

    Public Property Notes() As String
        Get
            Return nz(ScheduleTable.fldScheduleNotes, "")
        End Get
        Set(ByVal Value As String)
            ScheduleTable.fldScheduleNotes = Value
            HasChanged = True
        End Set
    End Property

    Public Property Duration() As String
        Get
            Return nz(ScheduleTable.fldScheduleDuration, 0)
        End Get
        Set(ByVal Value As String)
            ScheduleTable.fldScheduleDuration = Value
            HasChanged = True
        End Set
    End Property

    Public Property Completed() As Boolean
        Get
            Return nz(ScheduleTable.fldScheduleCompleted, False)
        End Get
        Set(ByVal Value As Boolean)
            ScheduleTable.fldScheduleCompleted = Value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' ReminderOn, ReminderUnit, ReminderValue and ReminderTime are independent columns, and
    ''' setting one of them does not recalculate or clear the others.
    ''' </summary>
    Public Property ReminderOn() As Boolean
        Get
            Return nz(ScheduleTable.fldScheduleReminderOn, False)
        End Get
        Set(ByVal Value As Boolean)
            ScheduleTable.fldScheduleReminderOn = Value
            HasChanged = True
        End Set
    End Property

    Public Property ReminderUnit() As Integer
        Get
            Return nz(ScheduleTable.fldScheduleReminderUnit, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldScheduleReminderUnit = Value
            HasChanged = True
        End Set
    End Property

    Public Property ReminderValue() As Integer
        Get
            Return nz(ScheduleTable.fldScheduleReminderValue, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldScheduleReminderValue = Value
            HasChanged = True
        End Set
    End Property

    Public Property Results() As String
        Get
            Return nz(ScheduleTable.fldScheduleResults, "")
        End Get
        Set(ByVal Value As String)
            ScheduleTable.fldScheduleResults = Value
            HasChanged = True
        End Set
    End Property

    Public Property CompletedDate() As Date
        Get
            Return CDate(nz(ScheduleTable.fldScheduleCompletedDate, NullDate))
        End Get
        Set(ByVal Value As Date)
            ' Stored exactly as given, time included. Like most date properties here, and unlike
            ' ScheduleDate, nothing is split into separate date and time columns.
            ScheduleTable.fldScheduleCompletedDate = Value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' DurationHr and DurationMin are stored apart from Duration, and no property keeps the three
    ''' in step.
    ''' </summary>
    Public Property DurationHr() As Integer
        Get
            Return nz(ScheduleTable.fldScheduleDurationHr, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldScheduleDurationHr = Value
            HasChanged = True
        End Set
    End Property

    Public Property DurationMin() As Integer
        Get
            Return nz(ScheduleTable.fldScheduleDurationMin, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldScheduleDurationMin = Value
            HasChanged = True
        End Set
    End Property

    Public Property ProjectID() As Integer
        Get
            Return nz(ScheduleTable.fldScheduleProjectID, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldScheduleProjectID = Value
            HasChanged = True
        End Set
    End Property

    Public Property Position() As Integer
        Get
            Return nz(ScheduleTable.fldSchedulePosition, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldSchedulePosition = Value
            HasChanged = True
        End Set
    End Property

    Public Property Conflict() As Boolean
        Get
            Return nz(ScheduleTable.fldScheduleConflict, False)
        End Get
        Set(ByVal Value As Boolean)
            ScheduleTable.fldScheduleConflict = Value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Popup, PopupValue and PopupUnit are separate columns, and changing one leaves the others as
    ''' they were.
    ''' </summary>
    Public Property Popup() As Boolean
        Get
            Return nz(ScheduleTable.fldSchedulePopup, False)
        End Get
        Set(ByVal Value As Boolean)
            ScheduleTable.fldSchedulePopup = Value
            HasChanged = True
        End Set
    End Property

    Public Property ReminderTime() As Date
        Get
            Return CDate(nz(ScheduleTable.fldScheduleReminderTime, NullDate))
        End Get
        Set(ByVal Value As Date)
            ScheduleTable.fldScheduleReminderTime = Value
            HasChanged = True
        End Set
    End Property

    Public Property Maker() As Integer
        Get
            Return nz(ScheduleTable.fldScheduleMaker, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldScheduleMaker = Value
            HasChanged = True
        End Set
    End Property

    Public Property HistoryID() As Integer
        Get
            Return nz(ScheduleTable.fldHistoryID, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldHistoryID = Value
            HasChanged = True
        End Set
    End Property

    Public Property SentToTimeCard() As Boolean
        Get
            Return nz(ScheduleTable.fldSentToTimeCard, False)
        End Get
        Set(ByVal Value As Boolean)
            ScheduleTable.fldSentToTimeCard = Value
            HasChanged = True
        End Set
    End Property

    Public Property PrintClientReminder() As Boolean
        Get
            Return nz(ScheduleTable.fldPrintClientReminder, False)
        End Get
        Set(ByVal Value As Boolean)
            ScheduleTable.fldPrintClientReminder = Value
            HasChanged = True
        End Set
    End Property

    Public Property Recur() As Boolean
        Get
            Return nz(ScheduleTable.fldScheduleRecur, False)
        End Get
        Set(ByVal Value As Boolean)
            ScheduleTable.fldScheduleRecur = Value
            HasChanged = True
        End Set
    End Property

    Public Property Personal() As Boolean
        Get
            Return nz(ScheduleTable.fldSchedulePersonal, False)
        End Get
        Set(ByVal Value As Boolean)
            ScheduleTable.fldSchedulePersonal = Value
            HasChanged = True
        End Set
    End Property

    Public Property ScheduleMultipleID() As Integer
        Get
            Return nz(ScheduleTable.fldScheduleMultipleID, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldScheduleMultipleID = Value
            HasChanged = True
        End Set
    End Property

    Public Property CreatedDate() As Date
        Get
            Return CDate(nz(ScheduleTable.fldCreatedDate, NullDate))
        End Get
        Set(ByVal Value As Date)
            ScheduleTable.fldCreatedDate = Value
            HasChanged = True
        End Set
    End Property

    Public Property IsArchived() As Boolean
        Get
            Return nz(ScheduleTable.IsArchived, False)
        End Get
        Set(ByVal Value As Boolean)
            ScheduleTable.IsArchived = Value
            HasChanged = True
        End Set
    End Property

    Public Property IsDeleted() As Boolean
        Get
            Return nz(ScheduleTable.IsDeleted, False)
        End Get
        Set(ByVal Value As Boolean)
            ScheduleTable.IsDeleted = Value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' IsDirty is a column of the row and is distinct from this wrapper's HasChanged flag. Setting
    ''' IsDirty, even to False, still raises HasChanged like any other column.
    ''' </summary>
    Public Property IsDirty() As Boolean
        Get
            Return nz(ScheduleTable.IsDirty, False)
        End Get
        Set(ByVal Value As Boolean)
            ScheduleTable.IsDirty = Value
            HasChanged = True
        End Set
    End Property

    Public Property IsNew() As Boolean
        Get
            Return nz(ScheduleTable.IsNew, False)
        End Get
        Set(ByVal Value As Boolean)
            ScheduleTable.IsNew = Value
            HasChanged = True
        End Set
    End Property

    Public Property IsPrivate() As Boolean
        Get
            Return nz(ScheduleTable.IsPrivate, False)
        End Get
        Set(ByVal Value As Boolean)
            ScheduleTable.IsPrivate = Value
            HasChanged = True
        End Set
    End Property

    Public Property UniqueID() As Integer
        Get
            Return nz(ScheduleTable.UniqueID, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.UniqueID = Value
            HasChanged = True
        End Set
    End Property

    Public Property ActualHours() As Double
        Get
            ' Whatever nz returns is converted to Double when returned, since the property type is
            ' Double.
            Return nz(ScheduleTable.fldActualHours, 0)
        End Get
        Set(ByVal Value As Double)
            ScheduleTable.fldActualHours = Value
            HasChanged = True
        End Set
    End Property

    Public Property BudgetHours() As Double
        Get
            Return nz(ScheduleTable.fldBudgetHours, 0)
        End Get
        Set(ByVal Value As Double)
            ScheduleTable.fldBudgetHours = Value
            HasChanged = True
        End Set
    End Property

    Public Property ActualMin() As Double
        Get
            Return nz(ScheduleTable.fldActualMin, 0)
        End Get
        Set(ByVal Value As Double)
            ScheduleTable.fldActualMin = Value
            HasChanged = True
        End Set
    End Property

    Public Property CreatedTime() As Date
        Get
            Return CDate(nz(ScheduleTable.fldCreatedTime, NullDate))
        End Get
        Set(ByVal Value As Date)
            ' CreatedDate and CreatedTime are written independently. Neither setter fills or trims
            ' the other column.
            ScheduleTable.fldCreatedTime = Value
            HasChanged = True
        End Set
    End Property

    Public Property CompletedTime() As Date
        Get
            Return CDate(nz(ScheduleTable.fldCompletedTime, NullDate))
        End Get
        Set(ByVal Value As Date)
            ScheduleTable.fldCompletedTime = Value
            HasChanged = True
        End Set
    End Property

    Public Property StartTime() As Date
        Get
            Return CDate(nz(ScheduleTable.fldStartTime, NullDate))
        End Get
        Set(ByVal Value As Date)
            ScheduleTable.fldStartTime = Value
            HasChanged = True
        End Set
    End Property

    Public Property StopTime() As Date
        Get
            Return CDate(nz(ScheduleTable.fldStopTime, NullDate))
        End Get
        Set(ByVal Value As Date)
            ScheduleTable.fldStopTime = Value
            HasChanged = True
        End Set
    End Property

    Public Property DisplayAs() As String
        Get
            Return nz(ScheduleTable.fldDisplayAs, "")
        End Get
        Set(ByVal Value As String)
            ScheduleTable.fldDisplayAs = Value
            HasChanged = True
        End Set
    End Property

    Public Property PhoneNumber() As String
        Get
            Return nz(ScheduleTable.fldSchedulePhoneNumber, "")
        End Get
        Set(ByVal Value As String)
            ScheduleTable.fldSchedulePhoneNumber = Value
            HasChanged = True
        End Set
    End Property

    Public Property ConfirmationCall() As Boolean
        Get
            Return nz(ScheduleTable.fldConfirmationCall, False)
        End Get
        Set(ByVal Value As Boolean)
            ScheduleTable.fldConfirmationCall = Value
            HasChanged = True
        End Set
    End Property

    Public Property ScheduleTypeDesc() As String
        Get
            Return nz(ScheduleTable.fldScheduleTypeDesc, "")
        End Get
        Set(ByVal Value As String)
            ScheduleTable.fldScheduleTypeDesc = Value
            HasChanged = True
        End Set
    End Property

    Public Property ScheduleTypeColor() As Integer
        Get
            Return nz(ScheduleTable.fldScheduleTypeColor, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldScheduleTypeColor = Value
            HasChanged = True
        End Set
    End Property

    Public Property ScheduleTypeID() As Integer
        Get
            Return nz(ScheduleTable.fldScheduleTypeID, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldScheduleTypeID = Value
            HasChanged = True
        End Set
    End Property

    Public Property Confirmed() As Boolean
        Get
            Return nz(ScheduleTable.fldScheduleConfirmed, False)
        End Get
        Set(ByVal Value As Boolean)
            ScheduleTable.fldScheduleConfirmed = Value
            HasChanged = True
        End Set
    End Property

    Public Property Cancelled() As Boolean
        Get
            Return nz(ScheduleTable.fldScheduleCancelled, False)
        End Get
        Set(ByVal Value As Boolean)
            ScheduleTable.fldScheduleCancelled = Value
            HasChanged = True
        End Set
    End Property

    Public Property EditedStaffID() As Integer
        Get
            Return nz(ScheduleTable.fldScheduleEditedStaffID, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldScheduleEditedStaffID = Value
            HasChanged = True
        End Set
    End Property

    Public Property ConfirmedStaffID() As Integer
        Get
            Return nz(ScheduleTable.fldScheduleConfirmedStaffID, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldScheduleConfirmedStaffID = Value
            HasChanged = True
        End Set
    End Property

    Public Property ConfirmedDateTime() As Date
        Get
            Return CDate(nz(ScheduleTable.fldScheduleConfirmedDateTime, NullDate))
        End Get
        Set(ByVal Value As Date)
            ScheduleTable.fldScheduleConfirmedDateTime = Value
            HasChanged = True
        End Set
    End Property

    Public Property CompletedStaffID() As Integer
        Get
            Return nz(ScheduleTable.fldScheduleCompletedStaffID, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldScheduleCompletedStaffID = Value
            HasChanged = True
        End Set
    End Property

    Public Property ModifiedDate() As Date
        Get
            Return CDate(nz(ScheduleTable.fldModifiedDate, NullDate))
        End Get
        Set(ByVal Value As Date)
            ScheduleTable.fldModifiedDate = Value
            HasChanged = True
        End Set
    End Property

    Public Property ModifiedBy() As Integer
        Get
            Return nz(ScheduleTable.fldModifiedBy, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldModifiedBy = Value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' ConfirmedDate and ConfirmedDateTime are separate columns, and setting one leaves the other
    ''' unchanged.
    ''' </summary>
    Public Property ConfirmedDate() As Date
        Get
            Return CDate(nz(ScheduleTable.fldConfirmedDate, NullDate))
        End Get
        Set(ByVal Value As Date)
            ScheduleTable.fldConfirmedDate = Value
            HasChanged = True
        End Set
    End Property

    Public Property ConfirmedBy() As Integer
        Get
            Return nz(ScheduleTable.fldConfirmedBy, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldConfirmedBy = Value
            HasChanged = True
        End Set
    End Property

    Public Property CancelledDate() As Date
        Get
            Return CDate(nz(ScheduleTable.fldCancelledDate, NullDate))
        End Get
        Set(ByVal Value As Date)
            ScheduleTable.fldCancelledDate = Value
            HasChanged = True
        End Set
    End Property

    Public Property CancelledBy() As Integer
        Get
            Return nz(ScheduleTable.fldCancelledby, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldCancelledby = Value
            HasChanged = True
        End Set
    End Property

    Public Property WorkCodeID() As Integer
        Get
            Return nz(ScheduleTable.fldWorkCodeID, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldWorkCodeID = Value
            HasChanged = True
        End Set
    End Property

    Public Property StatusCodeID() As Integer
        Get
            Return nz(ScheduleTable.fldStatusCodeID, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldStatusCodeID = Value
            HasChanged = True
        End Set
    End Property

    Public Property Location() As Integer
        Get
            Return nz(ScheduleTable.fldLocation, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldLocation = Value
            HasChanged = True
        End Set
    End Property

    Public Property Arrival() As Boolean
        Get
            Return nz(ScheduleTable.fldArrival, False)
        End Get
        Set(ByVal Value As Boolean)
            ScheduleTable.fldArrival = Value
            HasChanged = True
        End Set
    End Property

    Public Property ArrivalTime() As Date
        Get
            Return CDate(nz(ScheduleTable.fldArrivalTime, NullDate))
        End Get
        Set(ByVal Value As Date)
            ScheduleTable.fldArrivalTime = Value
            HasChanged = True
        End Set
    End Property

    Public Property ScheduleRepeatID() As Integer
        Get
            Return nz(ScheduleTable.fldScheduleRepeatID, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldScheduleRepeatID = Value
            HasChanged = True
        End Set
    End Property

    Public Property Selector() As Integer
        Get
            Return nz(ScheduleTable.fldSelector, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldSelector = Value
            HasChanged = True
        End Set
    End Property

    Public Property ErrorDescription() As String
        Get
            Return nz(ScheduleTable.fldErrorDescription, "")
        End Get
        Set(ByVal Value As String)
            ScheduleTable.fldErrorDescription = Value
            HasChanged = True
        End Set
    End Property

    Public Property ScheduleBegin() As Date
        Get
            ' Returns the full stored begin value, date and time together, unlike ScheduleDate,
            ' which holds only the day.
            Return CDate(nz(ScheduleTable.fldScheduleBegin, NullDate))
        End Get
        Set(ByVal Value As Date)
            ' Keeps the complete value and also writes its hour and minute into
            ' fldScheduleBeginTime, so both columns agree to the minute afterwards. A value at
            ' 09:15:40 leaves 09:15:40 in fldScheduleBegin but 09:15:00 in fldScheduleBeginTime.
            ScheduleTable.fldScheduleBegin = Value
            ScheduleTable.fldScheduleBeginTime = New Date(1899, 12, 30, Value.Hour, Value.Minute, 0)
            HasChanged = True
        End Set
    End Property

    Public Property ScheduleEnd() As Date
        Get
            Return CDate(nz(ScheduleTable.fldScheduleEnd, NullDate))
        End Get
        Set(ByVal Value As Date)
            ' Same split as ScheduleBegin: the full value goes here, and only the hour and minute
            ' go into fldScheduleEndTime on the base date.
            ScheduleTable.fldScheduleEnd = Value
            ScheduleTable.fldScheduleEndTime = New Date(1899, 12, 30, Value.Hour, Value.Minute, 0)
            HasChanged = True
        End Set
    End Property

    Public Property ScheduleBeginTime() As Date
        Get
            Return CDate(nz(ScheduleTable.fldScheduleBeginTime, NullDate))
        End Get
        Set(ByVal Value As Date)
            ' Changes only the time column, so fldScheduleBegin keeps its old time until
            ' ScheduleBegin is set again. TimeString sets this and then ScheduleBegin to bring the
            ' two back in line.
            ScheduleTable.fldScheduleBeginTime = New Date(1899, 12, 30, Value.Hour, Value.Minute, 0)
            HasChanged = True
        End Set
    End Property

    Public Property ScheduleEndTime() As Date
        Get
            Return CDate(nz(ScheduleTable.fldScheduleEndTime, NullDate))
        End Get
        Set(ByVal Value As Date)
            ' As with ScheduleBeginTime, fldScheduleEnd is not touched, so the end value and the
            ' end time can differ until ScheduleEnd is set.
            ScheduleTable.fldScheduleEndTime = New Date(1899, 12, 30, Value.Hour, Value.Minute, 0)
            HasChanged = True
        End Set
    End Property

    Public Property DayOfWeek() As Integer
        Get
            Return nz(ScheduleTable.fldScheduleDayOfWeek, 0)
        End Get
        Set(ByVal Value As Integer)
            ' CShort narrows the Integer to a 16-bit Short. A value outside -32768 to 32767, such
            ' as 40000, throws OverflowException before the column or HasChanged changes.
            ScheduleTable.fldScheduleDayOfWeek = CShort(Value)
            HasChanged = True
        End Set
    End Property

    Public Property ProjectSessionID() As Integer
        Get
            Return nz(ScheduleTable.fldProjectSessionID, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldProjectSessionID = Value
            HasChanged = True
        End Set
    End Property

    Public Property Audit() As String
        Get
            Return nz(ScheduleTable.fldAudit, "")
        End Get
        Set(ByVal Value As String)
            ScheduleTable.fldAudit = Value
            HasChanged = True
        End Set
    End Property

    Public Property SendEmailReminder() As Boolean
        Get
            Return nz(ScheduleTable.fldSendEmailReminder, False)
        End Get
        Set(ByVal Value As Boolean)
            ScheduleTable.fldSendEmailReminder = Value
            HasChanged = True
        End Set
    End Property

    Public Property PopupValue() As Integer
        Get
            Return nz(ScheduleTable.fldSchedulePopupValue, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldSchedulePopupValue = Value
            HasChanged = True
        End Set
    End Property

    Public Property PopupUnit() As Integer
        Get
            Return nz(ScheduleTable.fldSchedulePopupUnit, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldSchedulePopupUnit = Value
            HasChanged = True
        End Set
    End Property

    Public Property OutlookEntryID() As String
        Get
            Return nz(ScheduleTable.fldOutlookEntryID, "")
        End Get
        Set(ByVal Value As String)
            ScheduleTable.fldOutlookEntryID = Value
            HasChanged = True
        End Set
    End Property

    Public Property Priority() As Integer
        Get
            Return nz(ScheduleTable.fldPriority, 0)
        End Get
        Set(ByVal Value As Integer)
            ScheduleTable.fldPriority = Value
            HasChanged = True
        End Set
    End Property

    Public Property OutlookDirty() As Boolean
        Get
            Return nz(ScheduleTable.fldOutlookDirty, False)
        End Get
        Set(ByVal Value As Boolean)
            ' A column flag separate from HasChanged. Setting it raises HasChanged like any other
            ' column.
            ScheduleTable.fldOutlookDirty = Value
            HasChanged = True
        End Set
    End Property

    Public Property OutlookLastModified() As Date
        Get
            Return CDate(nz(ScheduleTable.fldOutlookLastModified, NullDate))
        End Get
        Set(ByVal Value As Date)
            ScheduleTable.fldOutlookLastModified = Value
            HasChanged = True
        End Set
    End Property

    Public ReadOnly Property StartTimeString() As String
        Get
            ' Tests the value read back through StartTime against the NullDate sentinel. Any other
            ' value is formatted with the current culture's short time pattern, so 14:05 shows as
            ' 2:05 PM under en-US and 14:05 under many other cultures.
            If StartTime = NullDate Then
                Return ""
            Else
                Return StartTime.ToShortTimeString
            End If
        End Get
    End Property

    Public ReadOnly Property StopTimeString() As String
        Get
            ' Same sentinel rule as StartTimeString, applied to StopTime.
            If StopTime = NullDate Then
                Return ""
            Else
                Return StopTime.ToShortTimeString
            End If
        End Get
    End Property

    Public Property TimeString() As String
        Get
            ' ScheduleTime carries the base date as its date part, so only the time of day matters
            ' once it is formatted.
            If ScheduleTime = NullDate Then
                Return ""
            Else
                Return ScheduleTime.ToShortTimeString
            End If
        End Get
        Set(ByVal Value As String)
            ' Parses text into a time and spreads it over three properties in this order:
            ' ScheduleTime, ScheduleBeginTime, then ScheduleBegin. Each step raises HasChanged
            ' through its own setter.
            Dim ScheduleStartDate As Date
            Try
                ' Seeds the variable with the base date so the result lines up with what the time
                ' setters store. Whatever ScheduleStartDate holds after ValidateTime becomes the
                ' new time. If ValidateTime leaves it unchanged, the time written is midnight.
                ScheduleStartDate = #12/30/1899#
                ' An exception thrown here jumps straight to the outer Catch, so none of the three
                ' properties changes when ValidateTime throws. An exception from the two setters
                ' below skips the remaining steps in the same way.
                ValidateTime(Value, _
                             ScheduleStartDate, Nothing)
                Me.ScheduleTime = ScheduleStartDate
                ' Writes the begin time column directly. ScheduleBegin below writes the same hour
                ' and minute into it again when the inner step succeeds.
                Me.ScheduleBeginTime = ScheduleStartDate
                ' The empty Catch swallows any failure in the text round trip, so ScheduleTime and
                ' ScheduleBeginTime keep their new values while ScheduleBegin keeps its old one.
                Try
                    ' Rebuilds the begin value from text: the stored begin date as a short date, a
                    ' space, and the new short time, parsed back by CDate under the current
                    ' culture. A begin stored on some day at 08:00, given new text 10:30, becomes
                    ' that same day at 10:30.
                    Me.ScheduleBegin = CDate(ScheduleBegin.Date.ToShortDateString & " " & ScheduleStartDate.ToShortTimeString)
                Catch
                End Try
            Catch ex As Exception
                ' Shows the failure in a message box instead of rethrowing, so a caller assigning
                ' TimeString gets no exception from these steps. It must compare the stored values
                ' if it needs to know the text was rejected.
                MsgBox(ex.Message)
            End Try

        End Set
    End Property

    Public ReadOnly Property CreatedDateString() As String
        Get
            If CreatedDate = NullDate Then
                Return ""
            Else
                ' Shows only the date part in the current culture's short date pattern.
                ' CreatedTime is a separate column and is not included.
                Return CreatedDate.ToShortDateString
            End If
        End Get
    End Property

    Public ReadOnly Property CreatedByString() As String
        Get
            ' Looks up initials for the Maker staff ID through Utility.GetStaffInitials on each
            ' read, and nothing is cached here. ModifiedByString does the same with ModifiedBy.
            Return Utility.GetStaffInitials(Maker)
        End Get
    End Property

    Public ReadOnly Property ModifiedDateString() As String
        Get
            ' Same pattern as CreatedDateString, applied to ModifiedDate.
            If ModifiedDate = NullDate Then
                Return ""
            Else
                Return ModifiedDate.ToShortDateString
            End If
        End Get
    End Property

    Public ReadOnly Property ModifiedByString() As String
        Get
            Return Utility.GetStaffInitials(ModifiedBy)
        End Get
    End Property

    Public Function GetContactList() As List(Of Contact)
        ' The ContactManager built with True becomes the function's result directly. Nothing from
        ' this schedule, such as ContactID, is passed to it.
        GetContactList = New ContactManager(True)
    End Function

    Public Function GetAltContactList() As List(Of AltContact)
        ' For a ContactID of 0 the result is a new empty list, and no ContactManager is built.
        If nz(ContactID, 0) = 0 Then
            GetAltContactList = New List(Of AltContact)
            Exit Function
        End If
        ' Builds a ContactManager for this one ContactID and uses only the first match's
        ' AltContacts, ignoring any further matches. With no match, a new empty list is returned,
        ' so this path and the zero-ID path both give callers a list rather than Nothing.
        With New ContactManager(ContactID, ContactManager.ID_Type.ContactID)
            If .Count > 0 Then
                ' Return leaves the With block and the function at once. The other paths assign
                ' the function name and fall through to End Function.
                Return .Item(0).AltContacts
            Else
                GetAltContactList = New List(Of AltContact)
            End If
        End With
    End Function


End Class
