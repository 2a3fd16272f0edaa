' Maps each row of dbo.tblCurrentEvents to an object with one property per column, plus a link to
' the tblEmployee row named by fldEmployeeID. Every column setter skips unchanged values;
' otherwise it raises PropertyChanging, writes the backing field, and raises PropertyChanged. The
' employee link is kept in step from both sides. The tblEmployee setter moves this event between
' employees' tblCurrentEvents collections and copies the key. The fldEmployeeID setter refuses to
' change once that link is loaded or assigned. Concurrency rests on the SSMA_TimeStamp rowversion,
' as every column opts out of update checks.
Imports System
Imports System.Collections.Generic
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel

<Table(Name:="dbo.tblCurrentEvents")> _
Public Class tblCurrentEvent
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared args object with an empty name is reused for every PropertyChanging raise, so
    ''' handlers cannot tell which property is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        ' EntityRef is a structure, so this resets it to its default: no entity and
        ' HasLoadedOrAssignedValue False. That lets fldEmployeeID be written freely until a
        ' reference is loaded or assigned.
        Me._tblEmployee = CType(Nothing, EntityRef(Of tblEmployee))
    End Sub

    Private _fldEventID As Integer

    Private _fldDate As System.Nullable(Of Date)

    Private _fldTime As System.Nullable(Of Date)

    Private _fldDesc As String

    Private _fldEventNotes As String

    Private _fldID As System.Nullable(Of Integer)

    Private _fldContactID As System.Nullable(Of Integer)

    Private _fldEventTypeID As System.Nullable(Of Integer)

    Private _fldEventFrom As String

    Private _fldDone As System.Nullable(Of Boolean)

    Private _fldPriority As System.Nullable(Of Integer)

    Private _fldCompanyName As String

    Private _fldReminderDate As System.Nullable(Of Date)

    Private _fldActivityListDate As System.Nullable(Of Date)

    ''' <summary>
    ''' Holds the foreign key. It is written through fldEmployeeID only while no employee reference
    ''' is set; otherwise the tblEmployee setter copies the employee's own key into it.
    ''' </summary>
    Private _fldEmployeeID As System.Nullable(Of Integer)

    Private _fldEstimateQuarter As System.Nullable(Of Integer)

    Private _fldPopupOption As System.Nullable(Of Integer)

    Private _fldPopupSnoozeInterval As System.Nullable(Of Integer)

    Private _fldPopupSnoozeUnits As System.Nullable(Of Integer)

    Private _fldCompletedFromActivityList As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Filled from the database and compared with the stored rowversion to detect that another
    ''' writer changed the row since it was read.
    ''' </summary>
    Private _SSMA_TimeStamp As System.Data.Linq.Binary

    Private _fldDisplayBalloonInEventManager As System.Nullable(Of Boolean)

    Private _fldDismissed As System.Nullable(Of Boolean)

    Private _fldEntryID As String

    Private _fldBudgetHours As System.Nullable(Of Double)

    Private _fldUnread As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Holds the related employee. Its HasLoadedOrAssignedValue flag decides whether fldEmployeeID
    ''' may still be written directly.
    ''' </summary>
    Private _tblEmployee As EntityRef(Of tblEmployee)

    ''' <summary>
    ''' Identity primary key assigned by the database; AutoSync.OnInsert copies it into the field
    ''' after the insert, so a new event reads 0 before submit. LINQ to SQL writes the Storage
    ''' fields directly, so loading rows raises none of these events.
    ''' </summary>
    <Column(Storage:="_fldEventID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True, UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldEventID() As Integer
        Get
            Return Me._fldEventID
        End Get
        Set(ByVal value As Integer)
            ' Same-value writes return early, so the object is not marked as changed.
            If ((Me._fldEventID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._fldEventID = value
                Me.SendPropertyChanged("fldEventID")
            End If

        End Set
    End Property

    <Column(Storage:="_fldDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldDate() As System.Nullable(Of Date)
        Get
            Return Me._fldDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            ' Nullable(Of Date) Equals compares ticks only. Two dates that differ only in
            ' DateTimeKind count as equal and raise no events. Nothing equals only Nothing.
            If (Me._fldDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldDate = value
                Me.SendPropertyChanged("fldDate")
            End If

        End Set
    End Property

    ''' <summary>
    ''' The column is a full DateTime, so whatever date part the assigned value carries is stored
    ''' along with the time.
    ''' </summary>
    <Column(Storage:="_fldTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldTime() As System.Nullable(Of Date)
        Get
            Return Me._fldTime
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._fldTime.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldTime = value
                Me.SendPropertyChanged("fldTime")
            End If

        End Set
    End Property

    ''' <summary>
    ''' NVarChar(MAX) sets no length for the setter to keep, and Nothing is allowed because the
    ''' column is nullable.
    ''' </summary>
    <Column(Storage:="_fldDesc", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldDesc() As String
        Get
            Return Me._fldDesc
        End Get
        Set(ByVal value As String)
            ' String.Equals is ordinal and case-sensitive, so changing "Notes" to "notes" raises
            ' both events.
            If (String.Equals(Me._fldDesc, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldDesc = value
                Me.SendPropertyChanged("fldDesc")
            End If

        End Set
    End Property

    <Column(Storage:="_fldEventNotes", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldEventNotes() As String
        Get
            Return Me._fldEventNotes
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldEventNotes, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldEventNotes = value
                Me.SendPropertyChanged("fldEventNotes")
            End If

        End Set
    End Property

    ''' <summary>
    ''' This fldID is a plain nullable Int column, not this table's key; fldEventID is the key.
    ''' </summary>
    <Column(Storage:="_fldID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldID() As System.Nullable(Of Integer)
        Get
            Return Me._fldID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldID = value
                Me.SendPropertyChanged("fldID")
            End If

        End Set
    End Property

    <Column(Storage:="_fldContactID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldContactID() As System.Nullable(Of Integer)
        Get
            Return Me._fldContactID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldContactID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldContactID = value
                Me.SendPropertyChanged("fldContactID")
            End If

        End Set
    End Property

    <Column(Storage:="_fldEventTypeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldEventTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._fldEventTypeID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldEventTypeID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldEventTypeID = value
                Me.SendPropertyChanged("fldEventTypeID")
            End If

        End Set
    End Property

    ''' <summary>
    ''' The 50-character limit of NVarChar(50) is not checked here; a longer value fails only when
    ''' the row is written.
    ''' </summary>
    <Column(Storage:="_fldEventFrom", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldEventFrom() As String
        Get
            Return Me._fldEventFrom
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldEventFrom, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldEventFrom = value
                Me.SendPropertyChanged("fldEventFrom")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Bit columns map to Nullable(Of Boolean), so each flag has three states: True, False, and
    ''' Nothing for a NULL in the row.
    ''' </summary>
    <Column(Storage:="_fldDone", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldDone() As System.Nullable(Of Boolean)
        Get
            Return Me._fldDone
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldDone.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldDone = value
                Me.SendPropertyChanged("fldDone")
            End If

        End Set
    End Property

    <Column(Storage:="_fldPriority", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldPriority() As System.Nullable(Of Integer)
        Get
            Return Me._fldPriority
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldPriority.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldPriority = value
                Me.SendPropertyChanged("fldPriority")
            End If

        End Set
    End Property

    <Column(Storage:="_fldCompanyName", DbType:="NVarChar(150)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldCompanyName() As String
        Get
            Return Me._fldCompanyName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldCompanyName, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCompanyName = value
                Me.SendPropertyChanged("fldCompanyName")
            End If

        End Set
    End Property

    <Column(Storage:="_fldReminderDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldReminderDate() As System.Nullable(Of Date)
        Get
            Return Me._fldReminderDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._fldReminderDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldReminderDate = value
                Me.SendPropertyChanged("fldReminderDate")
            End If

        End Set
    End Property

    <Column(Storage:="_fldActivityListDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldActivityListDate() As System.Nullable(Of Date)
        Get
            Return Me._fldActivityListDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._fldActivityListDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldActivityListDate = value
                Me.SendPropertyChanged("fldActivityListDate")
            End If

        End Set
    End Property

    <Column(Storage:="_fldEmployeeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldEmployeeID() As System.Nullable(Of Integer)
        Get
            Return Me._fldEmployeeID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' The value comparison comes before the foreign key guard, so re-assigning the current
            ' id never throws.
            If (Me._fldEmployeeID.Equals(value) = False) Then
                ' Once the employee reference has been loaded or assigned, the id may only change
                ' through the tblEmployee property. Writing it here would leave the key and the
                ' object pointing at different employees. The library exception is thrown before
                ' any event is raised or any field is written.
                If Me._tblEmployee.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._fldEmployeeID = value
                Me.SendPropertyChanged("fldEmployeeID")
            End If

        End Set
    End Property

    <Column(Storage:="_fldEstimateQuarter", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldEstimateQuarter() As System.Nullable(Of Integer)
        Get
            Return Me._fldEstimateQuarter
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldEstimateQuarter.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldEstimateQuarter = value
                Me.SendPropertyChanged("fldEstimateQuarter")
            End If

        End Set
    End Property

    ''' <summary>
    ''' fldPopupOption, fldPopupSnoozeInterval and fldPopupSnoozeUnits are plain nullable Int
    ''' columns; their setters store any integer exactly as given.
    ''' </summary>
    <Column(Storage:="_fldPopupOption", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldPopupOption() As System.Nullable(Of Integer)
        Get
            Return Me._fldPopupOption
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldPopupOption.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldPopupOption = value
                Me.SendPropertyChanged("fldPopupOption")
            End If

        End Set
    End Property

    <Column(Storage:="_fldPopupSnoozeInterval", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldPopupSnoozeInterval() As System.Nullable(Of Integer)
        Get
            Return Me._fldPopupSnoozeInterval
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldPopupSnoozeInterval.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldPopupSnoozeInterval = value
                Me.SendPropertyChanged("fldPopupSnoozeInterval")
            End If

        End Set
    End Property

    <Column(Storage:="_fldPopupSnoozeUnits", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldPopupSnoozeUnits() As System.Nullable(Of Integer)
        Get
            Return Me._fldPopupSnoozeUnits
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldPopupSnoozeUnits.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldPopupSnoozeUnits = value
                Me.SendPropertyChanged("fldPopupSnoozeUnits")
            End If

        End Set
    End Property

    <Column(Storage:="_fldCompletedFromActivityList", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldCompletedFromActivityList() As System.Nullable(Of Boolean)
        Get
            Return Me._fldCompletedFromActivityList
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldCompletedFromActivityList.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCompletedFromActivityList = value
                Me.SendPropertyChanged("fldCompletedFromActivityList")
            End If

        End Set
    End Property

    <Column(Storage:="_SSMA_TimeStamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=False, IsDbGenerated:=True, IsVersion:=True, UpdateCheck:=UpdateCheck.Never)> _
    Public Property SSMA_TimeStamp() As System.Data.Linq.Binary
        Get
            Return Me._SSMA_TimeStamp
        End Get
        Set(ByVal value As System.Data.Linq.Binary)
            ' Object.Equals handles Nothing on either side before deferring to the Binary's own
            ' Equals.
            If (Object.Equals(Me._SSMA_TimeStamp, value) = False) Then
                Me.SendPropertyChanging()
                Me._SSMA_TimeStamp = value
                Me.SendPropertyChanged("SSMA_TimeStamp")
            End If

        End Set
    End Property

    <Column(Storage:="_fldDisplayBalloonInEventManager", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldDisplayBalloonInEventManager() As System.Nullable(Of Boolean)
        Get
            Return Me._fldDisplayBalloonInEventManager
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldDisplayBalloonInEventManager.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldDisplayBalloonInEventManager = value
                Me.SendPropertyChanged("fldDisplayBalloonInEventManager")
            End If

        End Set
    End Property

    <Column(Storage:="_fldDismissed", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldDismissed() As System.Nullable(Of Boolean)
        Get
            Return Me._fldDismissed
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldDismissed.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldDismissed = value
                Me.SendPropertyChanged("fldDismissed")
            End If

        End Set
    End Property

    <Column(Storage:="_fldEntryID", DbType:="NVarChar(255)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldEntryID() As String
        Get
            Return Me._fldEntryID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldEntryID, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldEntryID = value
                Me.SendPropertyChanged("fldEntryID")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Float maps to Double. Nullable Equals on Double treats NaN as equal to NaN, so writing NaN
    ''' twice raises events only on the first write.
    ''' </summary>
    <Column(Storage:="_fldBudgetHours", DbType:="Float", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldBudgetHours() As System.Nullable(Of Double)
        Get
            Return Me._fldBudgetHours
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._fldBudgetHours.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldBudgetHours = value
                Me.SendPropertyChanged("fldBudgetHours")
            End If

        End Set
    End Property

    <Column(Storage:="_fldUnread", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldUnread() As System.Nullable(Of Boolean)
        Get
            Return Me._fldUnread
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldUnread.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldUnread = value
                Me.SendPropertyChanged("fldUnread")
            End If

        End Set
    End Property

    ''' <summary>
    ''' IsForeignKey marks this side as holding the key: fldEmployeeID here pairs with fldEmployeeID
    ''' on tblEmployee, and this setter and the fldEmployeeID setter keep them aligned.
    ''' </summary>
    <Association(Name:="tblEmployee_tblCurrentEvent", Storage:="_tblEmployee", ThisKey:="fldEmployeeID", OtherKey:="fldEmployeeID", IsForeignKey:=True)> _
    Public Property tblEmployee() As tblEmployee
        Get
            Return Me._tblEmployee.Entity
        End Get
        Set(ByVal value As tblEmployee)
            ' The previous employee is captured before anything changes so it can be detached
            ' afterwards.
            Dim previousValue As tblEmployee = Me._tblEmployee.Entity
            ' Proceeds when the employee differs or when the reference has never been loaded or
            ' assigned. In the second case even assigning Nothing runs the body and marks the
            ' reference as assigned, which from then on blocks direct writes to fldEmployeeID.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._tblEmployee.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' Detaching runs only when there was an old employee. The reference is cleared
                ' before the old employee's tblCurrentEvents.Remove call, so during that removal
                ' this event already points at no employee.
                If ((Not (previousValue) Is Nothing) _
                            AndAlso (previousValue Is Me.tblEmployee)) Then
                    Me._tblEmployee.Entity = Nothing
                    previousValue.tblCurrentEvents.Remove(Me)
                End If

                ' The new reference is set before the add to the new employee's collection, so
                ' that add already sees this event linked.
                Me._tblEmployee.Entity = value
                If (Not (value) Is Nothing) Then
                    value.tblCurrentEvents.Add(Me)
                    ' The key goes into the backing field rather than through fldEmployeeID, whose
                    ' setter would throw now that the reference holds a value. So only
                    ' "tblEmployee" is announced. Example: moving an event from the employee with
                    ' fldEmployeeID 5 to the one with 9 removes it from the first's
                    ' tblCurrentEvents and adds it to the second's. It sets the key to 9 and
                    ' raises one changing and one changed event.
                    Me._fldEmployeeID = value.fldEmployeeID
                Else
                    ' Clearing the link also clears the key, so the row is saved with a NULL
                    ' fldEmployeeID.
                    Me._fldEmployeeID = Nothing
                End If

                Me.SendPropertyChanged("tblEmployee")
            End If

        End Set
    End Property


#Region "INotifyPropertyChanged Members"
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Called by every setter before its write; with no handler attached it does nothing beyond the
    ''' null check.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' A new args object is created on each raise so handlers receive the property name, unlike the
    ''' shared empty-name args used for changing.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub
#End Region

End Class
