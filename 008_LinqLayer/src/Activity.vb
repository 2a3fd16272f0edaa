''' <summary>
''' Activity wraps one tblCurrentEvent record and exposes its fields as typed properties. The
''' getters and setters read and write that record directly, so an Activity is a live view of the
''' record rather than a copy of its values. Some getters pass nullable fields through Nz with a
''' fallback value. The two scheduling dates are not taken from the caller; they are recalculated by
''' GetReminderDate from EventDate plus a unit and a value. Those unit and value settings, along
''' with Deleted, are held only in this wrapper and never reach the record, so callers must set them
''' and EventDate before assigning ReminderDate or ActivityListDate.
''' </summary>
Public Class Activity
    'update table

    Private _ActivityTable As tblCurrentEvent
    ''' <summary>
    ''' Every record-backed property below dereferences this, so replacing it points all of them at
    ''' the new record at once. Both constructors set it.
    ''' </summary>
    Public Property ActivityTable() As tblCurrentEvent
        Get
            Return _ActivityTable
        End Get
        Set(ByVal value As tblCurrentEvent)
            _ActivityTable = value
        End Set
    End Property
    'primary key
    Public Property EventID As Integer
        Get
            Return ActivityTable.fldEventID
        End Get
        Set(ByVal value As Integer)
            ActivityTable.fldEventID = value
        End Set
    End Property

    ' fld 1
    Public Property EventDate As DateTime
        Get
            ' Read through Nz with NullDate as the fallback, the same handling EventTime uses. The
            ' setter stores the value unchanged.
            Return Nz(ActivityTable.fldDate, NullDate)
        End Get
        Set(ByVal value As DateTime)
            ActivityTable.fldDate = value
        End Set
    End Property
    ' fld 2
    Public Property EventTime As DateTime
        Get
            Return Nz(ActivityTable.fldTime, NullDate)
        End Get
        Set(ByVal value As DateTime)
            ActivityTable.fldTime = value
        End Set
    End Property
    ' fld 3
    Public Property Description As String
        Get
            Return ActivityTable.fldDesc
        End Get
        Set(ByVal value As String)
            ActivityTable.fldDesc = value
        End Set
    End Property
    ' fld 4
    Public Property Notes As String
        Get
            Return ActivityTable.fldEventNotes
        End Get
        Set(ByVal value As String)
            ActivityTable.fldEventNotes = value
        End Set
    End Property
    ' fld 5
    Public Property ID As Integer
        Get
            Return ActivityTable.fldID
        End Get
        Set(ByVal value As Integer)
            ActivityTable.fldID = value
        End Set
    End Property
    ' fld 6
    Public Property ContactID As Integer
        Get
            Return ActivityTable.fldContactID
        End Get
        Set(ByVal value As Integer)
            ActivityTable.fldContactID = value
        End Set
    End Property
    ' fld 8
    Public Property EventTypeID As Integer
        Get
            Return ActivityTable.fldEventTypeID
        End Get
        Set(ByVal value As Integer)
            ActivityTable.fldEventTypeID = value
        End Set
    End Property

    ' fld 9
    Public Property EventFrom As String
        Get
            Return ActivityTable.fldEventFrom
        End Get
        Set(ByVal value As String)
            ActivityTable.fldEventFrom = value
        End Set
    End Property
    ' fld 10
    Public Property Done As Boolean
        Get
            Return ActivityTable.fldDone
        End Get
        Set(ByVal value As Boolean)
            ActivityTable.fldDone = value
        End Set
    End Property
    ' fld 11
    Public Property Priority As Integer
        Get
            Return ActivityTable.fldPriority
        End Get
        Set(ByVal value As Integer)
            ActivityTable.fldPriority = value
        End Set
    End Property
    ' fld 12
    Public Property CompanyName As String
        Get
            Return ActivityTable.fldCompanyName
        End Get
        Set(ByVal value As String)
            ActivityTable.fldCompanyName = value
        End Set
    End Property
    ' fld 13
    Public Property ReminderDate As DateTime
        Get
            Return ActivityTable.fldReminderDate
        End Get
        Set(ByVal value As DateTime)
            If PopupOn Then
                ' The assigned value is discarded. When PopupOn is True, the stored date comes
                ' from GetReminderDate applied to EventDate, PopupUnit and PopupValue. When
                ' PopupOn is False, the field keeps its previous value. EventDate and both popup
                ' settings are read at this moment, so they must be set first.
                ActivityTable.fldReminderDate = GetReminderDate(EventDate, PopupUnit, PopupValue)
            End If
        End Set
    End Property
    ' fld 14
    Public Property ActivityListDate As DateTime
        Get
            Return ActivityTable.fldActivityListDate
        End Get
        Set(ByVal value As DateTime)
            If ActivityListOn = -1 Then
                ' This follows the ReminderDate pattern, but the switch is an Integer compared
                ' with -1, the value VB's True converts to. Only -1 enables it: 1 or any other
                ' nonzero value leaves the field unchanged.
                ActivityTable.fldActivityListDate = GetReminderDate(EventDate, ActivityListUnit, ActivityListValue)
            End If
        End Set
    End Property
    ' fld 15
    Public Property EmployeeID As Integer
        Get
            Return ActivityTable.fldEmployeeID
        End Get
        Set(ByVal value As Integer)
            ActivityTable.fldEmployeeID = value
        End Set
    End Property
    ' fld 16
    Public Property EstimateQuarter As Integer
        Get
            Return ActivityTable.fldEstimateQuarter
        End Get
        Set(ByVal value As Integer)
            ActivityTable.fldEstimateQuarter = value
        End Set
    End Property
    ' fld 17
    Public Property PopupOption As Integer
        Get
            Return ActivityTable.fldPopupOption
        End Get
        Set(ByVal value As Integer)
            ActivityTable.fldPopupOption = value
        End Set
    End Property
    ' fld 18
    Public Property PopupSnoozeInterval As Integer
        Get
            Return ActivityTable.fldPopupSnoozeInterval
        End Get
        Set(ByVal value As Integer)
            ActivityTable.fldPopupSnoozeInterval = value
        End Set
    End Property
    ' fld 19
    Public Property PopupSnoozeUnits As Integer
        Get
            Return ActivityTable.fldPopupSnoozeUnits
        End Get
        Set(ByVal value As Integer)
            ActivityTable.fldPopupSnoozeUnits = value
        End Set
    End Property
    ' fld 20
    Public Property CompletedFromActivityList As Boolean
        Get
            Return ActivityTable.fldCompletedFromActivityList
        End Get
        Set(ByVal value As Boolean)
            ActivityTable.fldCompletedFromActivityList = value
        End Set
    End Property
    ' fld 21
    Public Property DisplayBallonInEventManager As Boolean
        Get
            Return ActivityTable.fldDisplayBalloonInEventManager
        End Get
        Set(ByVal value As Boolean)
            ActivityTable.fldDisplayBalloonInEventManager = value
        End Set
    End Property
    ' fld 22
    Public Property Dismissed As Boolean
        Get
            Return ActivityTable.fldDismissed
        End Get
        Set(ByVal value As Boolean)
            ActivityTable.fldDismissed = value
        End Set
    End Property
    ' fld 23
    Public Property BudgetHours As Double
        Get
            ' Nz with fallback 0 lets this return a Double even when the field holds no value.
            Return Nz(ActivityTable.fldBudgetHours, 0)
        End Get
        Set(ByVal value As Double)
            ActivityTable.fldBudgetHours = value
        End Set
    End Property
    ' fld 24
    Public Property Unread As Boolean
        Get
            ' The fallback here is True, so an event whose unread field is empty reads as unread,
            ' not read.
            Return Nz(ActivityTable.fldUnread, True)
        End Get
        Set(ByVal value As Boolean)
            ActivityTable.fldUnread = value
        End Set
    End Property
    ' fld 25
    Public Property EntryID As Boolean
        Get
            Return ActivityTable.fldEntryID
        End Get
        Set(ByVal value As Boolean)
            ActivityTable.fldEntryID = value
        End Set
    End Property
    'fld 26 used only for new and delete
    Dim _Deleted As Boolean = False
    ''' <summary>
    ''' Held only in this wrapper, not in the record, so a second Activity built over the same
    ''' record starts with Deleted False.
    ''' </summary>
    Public Property Deleted As Boolean
        Get
            Return _Deleted
        End Get
        Set(ByVal value As Boolean)
            _Deleted = value
        End Set
    End Property
    Dim _PopupOn As Boolean
    ''' <summary>
    ''' PopupOn, PopupValue and PopupUnit are wrapper-only inputs to the ReminderDate setter. They
    ''' are not loaded from the record, so an Activity built over an existing record starts with
    ''' them at False and 0.
    ''' </summary>
    Public Property PopupOn As Boolean
        Get
            Return _PopupOn
        End Get
        Set(ByVal value As Boolean)
            _PopupOn = value
        End Set
    End Property
    Dim _PopupValue As Integer
    Public Property PopupValue As Integer
        Get
            Return _PopupValue
        End Get
        Set(ByVal value As Integer)
            _PopupValue = value
        End Set
    End Property
    Dim _PopupUnit As Integer
    Public Property PopupUnit As Integer
        Get
            Return _PopupUnit
        End Get
        Set(ByVal value As Integer)
            _PopupUnit = value
        End Set
    End Property
    Dim _ActivityListOn As Integer
    ''' <summary>
    ''' ActivityListOn, ActivityListValue and ActivityListUnit feed the ActivityListDate setter in
    ''' the same way. ActivityListOn starts at 0, which keeps that setter inactive until it is set
    ''' to -1.
    ''' </summary>
    Public Property ActivityListOn As Integer
        Get
            Return _ActivityListOn
        End Get
        Set(ByVal value As Integer)
            _ActivityListOn = value
        End Set
    End Property
    Dim _ActivityListValue As Integer
    Public Property ActivityListValue As Integer
        Get
            Return _ActivityListValue
        End Get
        Set(ByVal value As Integer)
            _ActivityListValue = value
        End Set
    End Property
    Dim _ActivityListUnit As Integer
    Public Property ActivityListUnit As Integer
        Get
            Return _ActivityListUnit
        End Get
        Set(ByVal value As Integer)
            _ActivityListUnit = value
        End Set
    End Property


    ''' <summary>
    ''' The backing record exists from construction, so any property can be set immediately.
    ''' Inserting the record into a table is left to the caller.
    ''' </summary>
    Sub New()
        'update values and then create new record then add to table
        ActivityTable = New tblCurrentEvent
    End Sub
    ''' <summary>
    ''' Wraps the record passed in, so property setters change that object itself. It must not be
    ''' Nothing, because every record-backed property dereferences it.
    ''' </summary>
    Sub New(ByVal CurrentEventsTable As tblCurrentEvent)
        'update values
        ActivityTable = CurrentEventsTable
    End Sub
End Class
