Imports System.Data.Linq.Mapping
Imports System.Data.Linq

''' <summary>
''' Typed wrapper over one tblCall row. Getters replace database nulls with defaults (0, "", False,
''' NullDate, and 3 for Priority), so callers compare against those values rather than Nothing.
''' Every setter except ModifiedBy and ModifiedDate sets CallHasChanged.
''' </summary>
Public Class Calls

    ''' <summary>
    ''' Holds the wrapped row. Every property reads or writes it directly with no check, so the row
    ''' passed to the constructor or to CallsTable must not be Nothing.
    ''' </summary>
    Private _CallsTable As tblCall
    ''' <summary>
    ''' Starts False for both constructors. Only the CallHasChanged setter alters it, and nothing in
    ''' this class sets it back after a save.
    ''' </summary>
    Private _CallChanged As Boolean = False
    ''' <summary>
    ''' A fresh row starts unchanged; nothing is stamped until a property is set.
    ''' </summary>
    Public Sub New()
        ' Assigns through the CallsTable property, which neither sets the flag nor stamps. Every
        ' column of the new row stays unset, so getters return 0, "", False, NullDate, and 3 for
        ' Priority until something is assigned.
        CallsTable = New tblCall
    End Sub
    ''' <summary>
    ''' Wraps an existing row as it is, so loading never touches ModifiedBy or ModifiedDate.
    ''' </summary>
    Public Sub New(ByVal CallTable As tblCall)
        ' The CallsTable setter does not touch the flag, so CallHasChanged reads False right after
        ' wrapping, whatever the row already holds.
        CallsTable = CallTable
    End Sub
    ''' <summary>
    ''' The getter only reports the flag. Tracked setters set it True and nothing here clears it, so
    ''' any reset is done from outside this class, and per the setter comment that reset also
    ''' restamps ModifiedBy and ModifiedDate.
    ''' </summary>
    Public Property CallHasChanged() As Boolean
        Get
            Return _CallChanged
        End Get
        Set(ByVal value As Boolean)
            ' Any assignment, False included, stamps the current employee and time, so clearing
            ' the flag also rewrites ModifiedBy and ModifiedDate.
            _CallChanged = value
            ' The ModifiedBy and ModifiedDate setters do not set CallHasChanged. If they did, this
            ' setter would call itself without end.
            ModifiedBy = GetEmployeeID()
            ' Date.Now includes the time of day, so ModifiedDate holds both date and time.
            ' ModifiedDateString later shows only the date part.
            ModifiedDate = Date.Now()
        End Set
    End Property
    ''' <summary>
    ''' Swapping in another row leaves _CallChanged as it was and stamps nothing, so a True flag
    ''' carries over to the new row.
    ''' </summary>
    Public Property CallsTable() As tblCall
        Get
            Return _CallsTable
        End Get
        Set(ByVal value As tblCall)
            _CallsTable = value
        End Set
    End Property
    Public Property CallID() As Integer
        Get
            ' A null key and an explicit 0 both read as 0, so the two cannot be told apart through
            ' this property.
            Return nz(_CallsTable.fldCallID, 0)
        End Get
        Set(ByVal value As Integer)
            ' Setting the key counts as a change like any other field. CallsManager reads 0 here
            ' as a row not yet inserted.
            _CallsTable.fldCallID = value
            ' Every tracked setter ends this way, so each assignment calls GetEmployeeID again and
            ' takes a new Date.Now. Setting Subject and then Notes stamps twice, and the second
            ' stamp wins.
            CallHasChanged = True
        End Set
    End Property

    Public Property ContactID() As Integer
        Get
            Return nz(_CallsTable.fldContactID, 0)
        End Get
        Set(ByVal value As Integer)
            ' Integer setters store the value as given. No lookup checks that the id refers to an
            ' existing record.
            _CallsTable.fldContactID = value
            CallHasChanged = True
        End Set
    End Property

    Public Property CallDate() As Date
        Get
            ' An unset date reads as NullDate. Test against that value, not Nothing or
            ' Date.MinValue.
            Return nz(_CallsTable.fldCallDate, NullDate)
        End Get
        Set(ByVal value As Date)
            ' Stores the value with no check. Assigning NullDate reads back as NullDate, the same
            ' as a date that was never set.
            _CallsTable.fldCallDate = value
            CallHasChanged = True
        End Set
    End Property

    Public Property CallTime() As Date
        Get
            ' CallTimeString reads this getter and shows a blank when it returns NullDate.
            Return nz(_CallsTable.fldCallTime, NullDate)
        End Get
        Set(ByVal value As Date)
            ' This column is set either here or through CallTimeString. Both paths mark the call
            ' changed and stamp it.
            _CallsTable.fldCallTime = value
            CallHasChanged = True
        End Set
    End Property

    Public Property CallFor() As Integer
        Get
            Return nz(_CallsTable.fldFor, 0)
        End Get
        Set(ByVal value As Integer)
            _CallsTable.fldFor = value
            CallHasChanged = True
        End Set
    End Property

    Public Property CallFrom() As String
        Get
            ' A null and a stored empty string both read as "", so callers cannot tell whether the
            ' column was ever written.
            Return nz(_CallsTable.fldFrom, "")
        End Get
        Set(ByVal value As String)
            _CallsTable.fldFrom = value
            CallHasChanged = True
        End Set
    End Property

    Public Property Subject() As String
        Get
            Return nz(_CallsTable.fldSubject, "")
        End Get
        Set(ByVal value As String)
            _CallsTable.fldSubject = value
            CallHasChanged = True
        End Set
    End Property

    Public Property Notes() As String
        Get
            Return nz(_CallsTable.fldNotes, "")
        End Get
        Set(ByVal value As String)
            _CallsTable.fldNotes = value
            CallHasChanged = True
        End Set
    End Property

    Public Property ReturnedYourCall() As Boolean
        Get
            ' Booleans read False when null, so an unset flag and an explicit False look the same
            ' to callers.
            Return nz(_CallsTable.fldReturnedYourCall, False)
        End Get
        Set(ByVal value As Boolean)
            _CallsTable.fldReturnedYourCall = value
            CallHasChanged = True
        End Set
    End Property

    Public Property PleaseCallBack() As Boolean
        Get
            Return nz(_CallsTable.fldPleaseCallBack, False)
        End Get
        Set(ByVal value As Boolean)
            _CallsTable.fldPleaseCallBack = value
            CallHasChanged = True
        End Set
    End Property

    Public Property WillCallagain() As Boolean
        Get
            Return nz(_CallsTable.fldWillCallAgain, False)
        End Get
        Set(ByVal value As Boolean)
            _CallsTable.fldWillCallAgain = value
            CallHasChanged = True
        End Set
    End Property

    Public Property CallTaker() As Integer
        Get
            Return nz(_CallsTable.fldCallTaker, 0)
        End Get
        Set(ByVal value As Integer)
            _CallsTable.fldCallTaker = value
            CallHasChanged = True
        End Set
    End Property

    Public Property Completed() As Boolean
        Get
            Return nz(_CallsTable.fldCompleted, False)
        End Get
        Set(ByVal value As Boolean)
            _CallsTable.fldCompleted = value
            CallHasChanged = True
        End Set
    End Property

    Public Property Priority() As Integer
        Get
            ' An unset priority reads as 3, not 0, so a new call reports priority 3 before
            ' anything is assigned.
            Return nz(_CallsTable.fldPriority, 3)
        End Get
        Set(ByVal value As Integer)
            ' There is no range check. Only a null column reads as 3, so storing 0 reads back as
            ' 0, not 3.
            _CallsTable.fldPriority = value
            CallHasChanged = True
        End Set
    End Property

    Public Property DateCompleted() As Date
        Get
            Return nz(_CallsTable.fldCallDateCompleted, NullDate)
        End Get
        Set(ByVal value As Date)
            ' DateCompleted and Completed are separate columns. Setting one does not set the
            ' other, so the two can disagree.
            _CallsTable.fldCallDateCompleted = value
            CallHasChanged = True
        End Set
    End Property

    Public Property Results() As String
        Get
            Return nz(_CallsTable.fldCallResults, "")
        End Get
        Set(ByVal value As String)
            _CallsTable.fldCallResults = value
            CallHasChanged = True
        End Set
    End Property

    Public Property OutGoing() As Boolean
        Get
            Return nz(_CallsTable.fldCallOutGoing, False)
        End Get
        Set(ByVal value As Boolean)
            _CallsTable.fldCallOutGoing = value
            CallHasChanged = True
        End Set
    End Property

    Public Property ProjectID() As Integer
        Get
            Return nz(_CallsTable.fldCallProjectID, 0)
        End Get
        Set(ByVal value As Integer)
            _CallsTable.fldCallProjectID = value
            CallHasChanged = True
        End Set
    End Property

    Public Property Popup() As Boolean
        Get
            Return nz(_CallsTable.fldCallPopup, False)
        End Get
        Set(ByVal value As Boolean)
            _CallsTable.fldCallPopup = value
            CallHasChanged = True
        End Set
    End Property

    Public Property ReminderDateTime() As Date
        Get
            Return nz(_CallsTable.fldCallReminderDateTime, NullDate)
        End Get
        Set(ByVal value As Date)
            _CallsTable.fldCallReminderDateTime = value
            CallHasChanged = True
        End Set
    End Property

    Public Property PleaseCall() As Boolean
        Get
            Return nz(_CallsTable.fldPleaseCall, False)
        End Get
        Set(ByVal value As Boolean)
            _CallsTable.fldPleaseCall = value
            CallHasChanged = True
        End Set
    End Property

    Public Property WantsToSeeYou() As Boolean
        Get
            Return nz(_CallsTable.fldWantsToSeeYou, False)
        End Get
        Set(ByVal value As Boolean)
            _CallsTable.fldWantsToSeeYou = value
            CallHasChanged = True
        End Set
    End Property

    Public Property TaskList() As Boolean
        Get
            Return nz(_CallsTable.fldTaskList, False)
        End Get
        Set(ByVal value As Boolean)
            _CallsTable.fldTaskList = value
            CallHasChanged = True
        End Set
    End Property

    Public Property CameToSeeYou() As Boolean
        Get
            Return nz(_CallsTable.fldCameToSeeYou, False)
        End Get
        Set(ByVal value As Boolean)
            _CallsTable.fldCameToSeeYou = value
            CallHasChanged = True
        End Set
    End Property

    Public Property Telephoned() As Boolean
        Get
            Return nz(_CallsTable.fldTelephoned, False)
        End Get
        Set(ByVal value As Boolean)
            _CallsTable.fldTelephoned = value
            CallHasChanged = True
        End Set
    End Property

    Public Property HistoryID() As Integer
        Get
            Return nz(_CallsTable.fldHistoryID, 0)
        End Get
        Set(ByVal value As Integer)
            _CallsTable.fldHistoryID = value
            CallHasChanged = True
        End Set
    End Property

    Public Property SentToTimeCard() As Boolean
        Get
            Return nz(_CallsTable.fldSentToTimeCard, False)
        End Get
        Set(ByVal value As Boolean)
            _CallsTable.fldSentToTimeCard = value
            CallHasChanged = True
        End Set
    End Property

    Public Property CreatedBy() As Integer
        Get
            Return nz(_CallsTable.fldCreatedByID, 0)
        End Get
        Set(ByVal value As Integer)
            ' Setting the creator counts as a change, so it also stamps ModifiedBy and
            ' ModifiedDate with the current employee and time.
            _CallsTable.fldCreatedByID = value
            CallHasChanged = True
        End Set
    End Property

    Public Property CreatedDate() As Date
        Get
            Return nz(_CallsTable.fldCreatedDate, NullDate)
        End Get
        Set(ByVal value As Date)
            ' CreatedDate and CreatedTime are separate columns, and this class never combines
            ' them.
            _CallsTable.fldCreatedDate = value
            CallHasChanged = True
        End Set
    End Property

    Public Property BudgetHours() As Double
        Get
            ' Unset hours read as 0, which cannot be told apart from a recorded zero.
            Return nz(_CallsTable.fldBudgetHours, 0)
        End Get
        Set(ByVal value As Double)
            _CallsTable.fldBudgetHours = value
            CallHasChanged = True
        End Set
    End Property

    Public Property ActualHours() As Double
        Get
            Return nz(_CallsTable.fldActualHours, 0)
        End Get
        Set(ByVal value As Double)
            _CallsTable.fldActualHours = value
            CallHasChanged = True
        End Set
    End Property

    Public Property CreatedTime() As Date
        Get
            Return nz(_CallsTable.fldCreatedTime, NullDate)
        End Get
        Set(ByVal value As Date)
            _CallsTable.fldCreatedTime = value
            CallHasChanged = True
        End Set
    End Property

    Public Property CompletedTime() As Date
        Get
            Return nz(_CallsTable.fldCompletedTime, NullDate)
        End Get
        Set(ByVal value As Date)
            _CallsTable.fldCompletedTime = value
            CallHasChanged = True
        End Set
    End Property

    Public Property StartTime() As Date
        Get
            Return nz(_CallsTable.fldStartTime, NullDate)
        End Get
        Set(ByVal value As Date)
            _CallsTable.fldStartTime = value
            CallHasChanged = True
        End Set
    End Property

    Public Property StopTime() As Date
        Get
            Return nz(_CallsTable.fldStopTime, NullDate)
        End Get
        Set(ByVal value As Date)
            _CallsTable.fldStopTime = value
            CallHasChanged = True
        End Set
    End Property

    Public Property ScheduleSource() As Integer
        Get
            ' ScheduleSource and ScheduleSourceID are stored independently. Nothing here keeps the
            ' two consistent.
            Return nz(_CallsTable.fldScheduleSource, 0)
        End Get
        Set(ByVal value As Integer)
            _CallsTable.fldScheduleSource = value
            CallHasChanged = True
        End Set
    End Property

    Public Property ScheduleSourceID() As Integer
        Get
            Return nz(_CallsTable.fldScheduleSourceID, 0)
        End Get
        Set(ByVal value As Integer)
            _CallsTable.fldScheduleSourceID = value
            CallHasChanged = True
        End Set
    End Property

    Public Property EventID() As Integer
        Get
            Return nz(_CallsTable.fldEventID, 0)
        End Get
        Set(ByVal value As Integer)
            _CallsTable.fldEventID = value
            CallHasChanged = True
        End Set
    End Property

    Public Property EditedStaffID() As Integer
        Get
            Return nz(_CallsTable.fldCallEditedStaffID, 0)
        End Get
        Set(ByVal value As Integer)
            _CallsTable.fldCallEditedStaffID = value
            CallHasChanged = True
        End Set
    End Property

    Public Property EditedDateTime() As Date
        Get
            ' EditedStaffID and EditedDateTime are plain columns, separate from the automatic
            ' ModifiedBy and ModifiedDate stamp. No setter here fills them on its own.
            Return nz(_CallsTable.fldCallEditedDateTime, NullDate)
        End Get
        Set(ByVal value As Date)
            _CallsTable.fldCallEditedDateTime = value
            CallHasChanged = True
        End Set
    End Property

    Public Property CompletedStaffID() As Integer
        Get
            ' CompletedByString reads this column. A value of 0 leaves that string blank.
            Return nz(_CallsTable.fldCallCompletedStaffID, 0)
        End Get
        Set(ByVal value As Integer)
            _CallsTable.fldCallCompletedStaffID = value
            CallHasChanged = True
        End Set
    End Property

    Public Property ModifiedDate() As Date
        Get
            ' Reads NullDate until a tracked setter stamps it or a caller assigns it directly.
            Return nz(_CallsTable.fldModifiedDate, NullDate)
        End Get
        Set(ByVal value As Date)
            ' Must not set CallHasChanged, because that setter assigns this property and the two
            ' would recurse.
            _CallsTable.fldModifiedDate = value
        End Set
    End Property

    Public Property ModifiedBy() As Integer
        Get
            ' Reads 0 until stamped. ModifiedByString treats 0 as blank.
            Return nz(_CallsTable.fldModifiedBy, 0)
        End Get
        Set(ByVal value As Integer)
            ' Same rule as ModifiedDate: setting CallHasChanged here would recurse.
            _CallsTable.fldModifiedBy = value
        End Set
    End Property

    Public Property PhoneNumber() As String
        Get
            Return nz(_CallsTable.fldPhoneNumber, "")
        End Get
        Set(ByVal value As String)
            _CallsTable.fldPhoneNumber = value
            CallHasChanged = True
        End Set
    End Property

    Public Property Audit() As String
        Get
            ' Audit changes only when a caller assigns it. No setter here appends to it.
            Return nz(_CallsTable.fldAudit, "")
        End Get
        Set(ByVal value As String)
            _CallsTable.fldAudit = value
            CallHasChanged = True
        End Set
    End Property

    Public Property EventTypeID() As Integer
        Get
            Return nz(_CallsTable.fldEventTypeID, 0)
        End Get
        Set(ByVal value As Integer)
            _CallsTable.fldEventTypeID = value
            CallHasChanged = True
        End Set
    End Property

    Public Property OutlookEntryID() As String
        Get
            Return nz(_CallsTable.fldOutlookEntryID, "")
        End Get
        Set(ByVal value As String)
            _CallsTable.fldOutlookEntryID = value
            CallHasChanged = True
        End Set
    End Property

    Public Property OutlookDirty() As Boolean
        Get
            Return nz(_CallsTable.fldOutlookDirty, False)
        End Get
        Set(ByVal value As Boolean)
            _CallsTable.fldOutlookDirty = value
            ' Assigning the value a property already holds still sets CallHasChanged and restamps,
            ' because no setter compares the old value with the new one.
            CallHasChanged = True
        End Set
    End Property

    Public Property OutlookLastModified() As Date
        Get
            Return nz(_CallsTable.fldOutlookLastModified, NullDate)
        End Get
        Set(ByVal value As Date)
            _CallsTable.fldOutlookLastModified = value
            ' Only callers set this column. The automatic stamp writes ModifiedDate, not this one.
            CallHasChanged = True
        End Set
    End Property

    Public Property CallTimeString() As String
        Get
            ' NullDate marks an unset time and shows as an empty string instead of a formatted
            ' placeholder.
            If CallTime <> NullDate Then
                Return CallTime.ToShortTimeString
            Else
                Return ""
            End If
        End Get
        Set(ByVal value As String)
            ' The Catch covers both the ValidateTime call and the CallTime assignment.
            Try
                ' Seeded with NewDate. ValidateTime fills it only for input it accepts.
                Dim DateWork As Object = NewDate
                ' Input that fails validation leaves CallTime as it was, does not set
                ' CallHasChanged, and raises no error.
                If ValidateTime(value, DateWork, Nothing) Then
                    ' Goes through the CallTime property, so an accepted value sets CallHasChanged
                    ' and stamps ModifiedBy and ModifiedDate. DateWork is an Object and is
                    ' converted to Date on assignment.
                    CallTime = DateWork
                End If
            Catch ex As Exception
                ' Errors are shown to the user and swallowed, so the caller cannot tell the
                ' assignment failed.
                MsgBox(ex.Message)
            End Try
        End Set
    End Property

    Public ReadOnly Property CompletedByString() As String
        Get
            ' Staff id 0 means unset, so no initials lookup is made and the value is blank.
            If CompletedStaffID <> 0 Then
                ' GetStaffInitials is called on every read, because nothing here caches the
                ' result.
                Return GetStaffInitials(CompletedStaffID)
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property CompletedDateString() As String
        Get
            ' Unset dates display as blank rather than as the NullDate value itself.
            If DateCompleted <> NullDate Then
                ' Only the date part shows, so any time of day held in DateCompleted is dropped.
                Return DateCompleted.ToShortDateString
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property ModifiedByString() As String
        Get
            ' Any tracked property change sets ModifiedBy, even before the call is saved.
            If ModifiedBy <> 0 Then
                ' ModifiedBy holds whatever GetEmployeeID returned at the last stamp, and this
                ' turns it into initials.
                Return GetStaffInitials(ModifiedBy)
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property ModifiedDateString() As String
        Get
            ' After any tracked change this is the day of the last stamp, because that setter uses
            ' Date.Now.
            If ModifiedDate <> NullDate Then
                Return ModifiedDate.ToShortDateString
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property CreatedByString() As String
        Get
            ' No code in this class fills CreatedBy, so a new call shows a blank here until a
            ' caller assigns it.
            If CreatedBy <> 0 Then
                Return GetStaffInitials(CreatedBy)
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property CreatedDateString() As String
        Get
            ' This follows the same rule as the other date strings: NullDate shows blank, and any
            ' other value shows only its date.
            If CreatedDate <> NullDate Then
                Return CreatedDate.ToShortDateString
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property StartTimeString() As String
        Get
            ' Start and stop times show only the time of day in the current culture's short
            ' format. A NullDate value shows blank.
            If StartTime <> NullDate Then
                Return StartTime.ToShortTimeString
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property StopTimeString() As String
        Get
            ' There is no check that StopTime comes after StartTime, because each time is
            ' formatted on its own.
            If StopTime <> NullDate Then
                Return StopTime.ToShortTimeString
            Else
                Return ""
            End If
        End Get
    End Property

End Class
