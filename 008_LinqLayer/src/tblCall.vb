' Maps one row of the dbo.tblCalls table to an object that LINQ to SQL can query, track and save.
' Each column sits in a private backing field behind a property. The setter does nothing when the
' value is unchanged; otherwise it raises PropertyChanging, stores the value and raises
' PropertyChanged with the property's name, so the change tracker sees the edit before it lands.
' Two foreign-key columns, fldFor and fldEventTypeID, are paired with EntityRef fields for
' tblEmployee and valTblScheduleColor. The association setters keep the key, the reference and the
' other side's tblCalls collection in step. Update concurrency rests on the SSMA_TimeStamp
' rowversion alone, because every other column is marked UpdateCheck.Never.
Option Strict Off
Option Explicit On


Imports System
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

Imports System.Collections.Generic


''' <summary>
''' The Table attribute binds instances to dbo.tblCalls. The two notification interfaces let a
''' DataContext watch edits, so it does not have to compare a full copy of each row at submit time.
''' </summary>
<Table(Name:="dbo.tblCalls")> _
Public Class tblCall
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance serves every PropertyChanging notification from every tblCall. Its
    ''' property name is String.Empty, so a listener learns only that some property is about to
    ''' change, not which one. It must therefore never be mutated.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Holds the identity key. It stays 0 on a new, unsaved object until the insert has run and the
    ''' value has been synced back from the database.
    ''' </summary>
    Private _fldCallID As Integer

    Private _fldContactID As System.Nullable(Of Integer)

    Private _fldCallDate As System.Nullable(Of Date)

    Private _fldCallTime As System.Nullable(Of Date)

    ''' <summary>
    ''' Holds the foreign key to tblEmployee. The tblEmployee association setter also writes this
    ''' field directly, so its value can change without any fldFor PropertyChanged notification.
    ''' </summary>
    Private _fldFor As System.Nullable(Of Integer)

    Private _fldFrom As String

    Private _fldSubject As String

    Private _fldNotes As String

    Private _fldReturnedYourCall As System.Nullable(Of Boolean)

    Private _fldPleaseCallBack As System.Nullable(Of Boolean)

    Private _fldWillCallAgain As System.Nullable(Of Boolean)

    Private _fldCallTaker As System.Nullable(Of Integer)

    Private _fldCompleted As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Short matches the SmallInt column, so priorities are limited to -32768 through 32767.
    ''' </summary>
    Private _fldPriority As System.Nullable(Of Short)

    Private _fldCallDateCompleted As System.Nullable(Of Date)

    Private _fldCallResults As String

    Private _fldCallOutGoing As System.Nullable(Of Boolean)

    Private _fldCallProjectID As System.Nullable(Of Integer)

    Private _fldCallPopup As System.Nullable(Of Boolean)

    Private _fldCallReminderDateTime As System.Nullable(Of Date)

    Private _fldPleaseCall As System.Nullable(Of Boolean)

    Private _fldWantsToSeeYou As System.Nullable(Of Boolean)

    Private _fldTaskList As System.Nullable(Of Boolean)

    Private _fldCameToSeeYou As System.Nullable(Of Boolean)

    Private _fldTelephoned As System.Nullable(Of Boolean)

    Private _fldHistoryID As System.Nullable(Of Integer)

    Private _fldSentToTimeCard As System.Nullable(Of Boolean)

    Private _fldCreatedByID As System.Nullable(Of Integer)

    Private _fldCreatedDate As System.Nullable(Of Date)

    Private _fldBudgetHours As System.Nullable(Of Double)

    Private _fldActualHours As System.Nullable(Of Double)

    Private _fldCreatedTime As System.Nullable(Of Date)

    Private _fldCompletedTime As System.Nullable(Of Date)

    Private _fldStartTime As System.Nullable(Of Date)

    Private _fldStopTime As System.Nullable(Of Date)

    Private _fldScheduleSource As System.Nullable(Of Integer)

    Private _fldScheduleSourceID As System.Nullable(Of Integer)

    Private _fldEventID As System.Nullable(Of Integer)

    Private _fldCallEditedStaffID As System.Nullable(Of Integer)

    Private _fldCallEditedDateTime As System.Nullable(Of Date)

    Private _fldCallCompletedStaffID As System.Nullable(Of Integer)

    ''' <summary>
    ''' Nullable(Of DateTime) is the same type as the System.Nullable(Of Date) used by the other
    ''' date fields. Only the spelling differs.
    ''' </summary>
    Private _fldModifiedDate As Nullable(Of DateTime)

    Private _fldModifiedBy As System.Nullable(Of Integer)

    Private _fldPhoneNumber As String

    Private _fldAudit As String

    ''' <summary>
    ''' Holds the foreign key to valTblScheduleColor. Like _fldFor, it is also written directly by
    ''' the association setter.
    ''' </summary>
    Private _fldEventTypeID As System.Nullable(Of Integer)

    Private _fldOutlookEntryID As String

    Private _fldOutlookDirty As System.Nullable(Of Boolean)

    Private _fldOutlookLastModified As System.Nullable(Of Date)

    ''' <summary>
    ''' Holds the row version that the database issues. The application is not meant to pick this
    ''' value; it is refreshed from the database.
    ''' </summary>
    Private _SSMA_TimeStamp As System.Data.Linq.Binary

    ''' <summary>
    ''' EntityRef is a structure, so this field holds the reference state itself and not a pointer
    ''' to a shared object. Its HasLoadedOrAssignedValue flag drives the guard in the fldEventTypeID
    ''' setter.
    ''' </summary>
    Private _valTblScheduleColor As EntityRef(Of valTblScheduleColor)

    ''' <summary>
    ''' Backs the tblEmployee association. Its HasLoadedOrAssignedValue flag decides whether fldFor
    ''' may still be changed directly.
    ''' </summary>
    Private _tblEmployee As EntityRef(Of tblEmployee)

    ''' <summary>
    ''' The constructor only resets the two association holders. Every column field keeps its
    ''' default: Nothing for strings and nullables, and 0 for _fldCallID.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' Assigning the default EntityRef leaves it with no entity and HasLoadedOrAssignedValue
        ' False. A fresh object can therefore take fldEventTypeID and fldFor values directly,
        ' until an association is set.
        Me._valTblScheduleColor = CType(Nothing, EntityRef(Of valTblScheduleColor))
        Me._tblEmployee = CType(Nothing, EntityRef(Of tblEmployee))
    End Sub

    ''' <summary>
    ''' The key comes from an IDENTITY column. IsDbGenerated keeps it out of the INSERT, and
    ''' AutoSync.OnInsert copies the new value back into _fldCallID once the insert succeeds.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCallID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True, UpdateCheck:=UpdateCheck.Never)>
    Public Property fldCallID() As Integer
        Get
            Return Me._fldCallID
        End Get
        Set(ByVal value As Integer)
            ' Plain Integer equality suffices here because the type cannot be Nothing. Setting 5
            ' over 5 raises no events and marks nothing as changed.
            If ((Me._fldCallID = value) _
                = False) Then
                ' PropertyChanging is raised before the field changes, so a listener that
                ' snapshots the object still sees the old value. Swapping these two lines would
                ' hand it the new value instead.
                Me.SendPropertyChanging()
                Me._fldCallID = value
                Me.SendPropertyChanged("fldCallID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A plain nullable Int column with no association attached, so any value or Nothing is
    ''' accepted without checks.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldContactID() As System.Nullable(Of Integer)
        Get
            Return Me._fldContactID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable.Equals treats two Nothing values as equal and Nothing against a value as
            ' unequal. Setting Nothing over Nothing is silent, while setting 12 over Nothing fires
            ' both events.
            If (Me._fldContactID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldContactID = value
                Me.SendPropertyChanged("fldContactID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Date and time of the call are kept in two separate DateTime columns, fldCallDate and
    ''' fldCallTime. Nothing here keeps the two consistent with each other.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCallDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldCallDate() As System.Nullable(Of Date)
        Get
            Return Me._fldCallDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._fldCallDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCallDate = value
                Me.SendPropertyChanged("fldCallDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCallTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldCallTime() As System.Nullable(Of Date)
        Get
            Return Me._fldCallTime
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._fldCallTime.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCallTime = value
                Me.SendPropertyChanged("fldCallTime")
            End If
        End Set
    End Property

    ''' <summary>
    ''' fldFor is the column side of the tblEmployee_tblCall association. It can be set directly
    ''' only while that association has never been loaded or assigned on this object.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldFor", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldFor() As System.Nullable(Of Integer)
        Get
            Return Me._fldFor
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldFor.Equals(value) = False) Then
                ' Once the tblEmployee reference is loaded or assigned, changing the raw key would
                ' leave the key and the reference disagreeing. The setter throws before any event
                ' fires and leaves _fldFor untouched. Setting the same value again does not throw,
                ' because this check sits inside the inequality test.
                If Me._tblEmployee.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                ' Reached only when no employee reference is held, so the key can change freely.
                ' It is then resolved by fldEmployeeID when the reference is next loaded.
                Me.SendPropertyChanging()
                Me._fldFor = value
                Me.SendPropertyChanged("fldFor")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is declared NVarChar(255), but the setter does not check length. A longer string
    ''' is stored in memory unchanged.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldFrom", DbType:="NVarChar(255)", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldFrom() As String
        Get
            Return Me._fldFrom
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals is ordinal and case-sensitive, and it accepts Nothing on
            ' either side. Changing "smith" to "Smith" fires the events; Nothing to "" also fires,
            ' because they are not equal.
            If (String.Equals(Me._fldFrom, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldFrom = value
                Me.SendPropertyChanged("fldFrom")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSubject", DbType:="NVarChar(100)", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldSubject() As String
        Get
            Return Me._fldSubject
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldSubject, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldSubject = value
                Me.SendPropertyChanged("fldSubject")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(MAX) gives the notes no length bound in the mapping. The same change rule as the
    ''' other strings applies.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldNotes", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldNotes() As String
        Get
            Return Me._fldNotes
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldNotes, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldNotes = value
                Me.SendPropertyChanged("fldNotes")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit columns map to Nullable(Of Boolean), so each flag has three states: True, False and
    ''' Nothing. Code reading these flags must handle Nothing separately from False.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldReturnedYourCall", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldReturnedYourCall() As System.Nullable(Of Boolean)
        Get
            Return Me._fldReturnedYourCall
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldReturnedYourCall.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldReturnedYourCall = value
                Me.SendPropertyChanged("fldReturnedYourCall")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPleaseCallBack", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldPleaseCallBack() As System.Nullable(Of Boolean)
        Get
            Return Me._fldPleaseCallBack
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldPleaseCallBack.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldPleaseCallBack = value
                Me.SendPropertyChanged("fldPleaseCallBack")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldWillCallAgain", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldWillCallAgain() As System.Nullable(Of Boolean)
        Get
            Return Me._fldWillCallAgain
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldWillCallAgain.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldWillCallAgain = value
                Me.SendPropertyChanged("fldWillCallAgain")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCallTaker", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldCallTaker() As System.Nullable(Of Integer)
        Get
            Return Me._fldCallTaker
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldCallTaker.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCallTaker = value
                Me.SendPropertyChanged("fldCallTaker")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Completion is a nullable flag like the others. fldCallDateCompleted and
    ''' fldCallCompletedStaffID are separate columns that this setter neither fills nor clears.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCompleted", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldCompleted() As System.Nullable(Of Boolean)
        Get
            Return Me._fldCompleted
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldCompleted.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCompleted = value
                Me.SendPropertyChanged("fldCompleted")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Mapped to SmallInt; Nothing is allowed, so an unset priority reads as Nothing rather than 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPriority", DbType:="SmallInt", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldPriority() As System.Nullable(Of Short)
        Get
            Return Me._fldPriority
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._fldPriority.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldPriority = value
                Me.SendPropertyChanged("fldPriority")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCallDateCompleted", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldCallDateCompleted() As System.Nullable(Of Date)
        Get
            Return Me._fldCallDateCompleted
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._fldCallDateCompleted.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCallDateCompleted = value
                Me.SendPropertyChanged("fldCallDateCompleted")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Another unbounded NVarChar(MAX) text column, compared with the same case-sensitive ordinal
    ''' rule as fldNotes.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCallResults", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldCallResults() As String
        Get
            Return Me._fldCallResults
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldCallResults, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCallResults = value
                Me.SendPropertyChanged("fldCallResults")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCallOutGoing", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldCallOutGoing() As System.Nullable(Of Boolean)
        Get
            Return Me._fldCallOutGoing
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldCallOutGoing.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCallOutGoing = value
                Me.SendPropertyChanged("fldCallOutGoing")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCallProjectID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldCallProjectID() As System.Nullable(Of Integer)
        Get
            Return Me._fldCallProjectID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldCallProjectID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCallProjectID = value
                Me.SendPropertyChanged("fldCallProjectID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCallPopup", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldCallPopup() As System.Nullable(Of Boolean)
        Get
            Return Me._fldCallPopup
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldCallPopup.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCallPopup = value
                Me.SendPropertyChanged("fldCallPopup")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Holds a full date and time in one column, unlike the call date and time, which are split
    ''' across fldCallDate and fldCallTime.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCallReminderDateTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldCallReminderDateTime() As System.Nullable(Of Date)
        Get
            Return Me._fldCallReminderDateTime
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._fldCallReminderDateTime.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCallReminderDateTime = value
                Me.SendPropertyChanged("fldCallReminderDateTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPleaseCall", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldPleaseCall() As System.Nullable(Of Boolean)
        Get
            Return Me._fldPleaseCall
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldPleaseCall.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldPleaseCall = value
                Me.SendPropertyChanged("fldPleaseCall")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldWantsToSeeYou", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldWantsToSeeYou() As System.Nullable(Of Boolean)
        Get
            Return Me._fldWantsToSeeYou
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldWantsToSeeYou.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldWantsToSeeYou = value
                Me.SendPropertyChanged("fldWantsToSeeYou")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTaskList", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldTaskList() As System.Nullable(Of Boolean)
        Get
            Return Me._fldTaskList
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldTaskList.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldTaskList = value
                Me.SendPropertyChanged("fldTaskList")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCameToSeeYou", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldCameToSeeYou() As System.Nullable(Of Boolean)
        Get
            Return Me._fldCameToSeeYou
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldCameToSeeYou.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCameToSeeYou = value
                Me.SendPropertyChanged("fldCameToSeeYou")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTelephoned", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldTelephoned() As System.Nullable(Of Boolean)
        Get
            Return Me._fldTelephoned
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldTelephoned.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldTelephoned = value
                Me.SendPropertyChanged("fldTelephoned")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldHistoryID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldHistoryID() As System.Nullable(Of Integer)
        Get
            Return Me._fldHistoryID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldHistoryID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldHistoryID = value
                Me.SendPropertyChanged("fldHistoryID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSentToTimeCard", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldSentToTimeCard() As System.Nullable(Of Boolean)
        Get
            Return Me._fldSentToTimeCard
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldSentToTimeCard.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldSentToTimeCard = value
                Me.SendPropertyChanged("fldSentToTimeCard")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCreatedByID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldCreatedByID() As System.Nullable(Of Integer)
        Get
            Return Me._fldCreatedByID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldCreatedByID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCreatedByID = value
                Me.SendPropertyChanged("fldCreatedByID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCreatedDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldCreatedDate() As System.Nullable(Of Date)
        Get
            Return Me._fldCreatedDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._fldCreatedDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCreatedDate = value
                Me.SendPropertyChanged("fldCreatedDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Float maps to Double. Nullable.Equals compares exact bit values, so 1.5 over 1.5 is silent,
    ''' but 0.1 + 0.2 over 0.3 counts as a change and fires the events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBudgetHours", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldActualHours", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldActualHours() As System.Nullable(Of Double)
        Get
            Return Me._fldActualHours
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._fldActualHours.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldActualHours = value
                Me.SendPropertyChanged("fldActualHours")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCreatedTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldCreatedTime() As System.Nullable(Of Date)
        Get
            Return Me._fldCreatedTime
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._fldCreatedTime.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCreatedTime = value
                Me.SendPropertyChanged("fldCreatedTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCompletedTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldCompletedTime() As System.Nullable(Of Date)
        Get
            Return Me._fldCompletedTime
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._fldCompletedTime.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCompletedTime = value
                Me.SendPropertyChanged("fldCompletedTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStartTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldStartTime() As System.Nullable(Of Date)
        Get
            Return Me._fldStartTime
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._fldStartTime.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldStartTime = value
                Me.SendPropertyChanged("fldStartTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStopTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldStopTime() As System.Nullable(Of Date)
        Get
            Return Me._fldStopTime
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._fldStopTime.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldStopTime = value
                Me.SendPropertyChanged("fldStopTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleSource", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldScheduleSource() As System.Nullable(Of Integer)
        Get
            Return Me._fldScheduleSource
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldScheduleSource.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldScheduleSource = value
                Me.SendPropertyChanged("fldScheduleSource")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleSourceID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldScheduleSourceID() As System.Nullable(Of Integer)
        Get
            Return Me._fldScheduleSourceID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldScheduleSourceID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldScheduleSourceID = value
                Me.SendPropertyChanged("fldScheduleSourceID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEventID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldEventID() As System.Nullable(Of Integer)
        Get
            Return Me._fldEventID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldEventID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldEventID = value
                Me.SendPropertyChanged("fldEventID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCallEditedStaffID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldCallEditedStaffID() As System.Nullable(Of Integer)
        Get
            Return Me._fldCallEditedStaffID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldCallEditedStaffID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCallEditedStaffID = value
                Me.SendPropertyChanged("fldCallEditedStaffID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCallEditedDateTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldCallEditedDateTime() As System.Nullable(Of Date)
        Get
            Return Me._fldCallEditedDateTime
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._fldCallEditedDateTime.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCallEditedDateTime = value
                Me.SendPropertyChanged("fldCallEditedDateTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCallCompletedStaffID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldCallCompletedStaffID() As System.Nullable(Of Integer)
        Get
            Return Me._fldCallCompletedStaffID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldCallCompletedStaffID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCallCompletedStaffID = value
                Me.SendPropertyChanged("fldCallCompletedStaffID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as the other date columns. The setter does not stamp this value on other edits;
    ''' it changes only when assigned.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldModifiedDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldModifiedDate() As Nullable(Of DateTime)
        Get
            Return Me._fldModifiedDate
        End Get
        Set(ByVal value As Nullable(Of DateTime))
            If (Me._fldModifiedDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldModifiedDate = value
                Me.SendPropertyChanged("fldModifiedDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldModifiedBy", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldModifiedBy() As System.Nullable(Of Integer)
        Get
            Return Me._fldModifiedBy
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldModifiedBy.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldModifiedBy = value
                Me.SendPropertyChanged("fldModifiedBy")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Declared NVarChar(30). Like the other strings, its length is not checked here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPhoneNumber", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldPhoneNumber() As String
        Get
            Return Me._fldPhoneNumber
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldPhoneNumber, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldPhoneNumber = value
                Me.SendPropertyChanged("fldPhoneNumber")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAudit", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldAudit() As String
        Get
            Return Me._fldAudit
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldAudit, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldAudit = value
                Me.SendPropertyChanged("fldAudit")
            End If
        End Set
    End Property

    ''' <summary>
    ''' fldEventTypeID is the column side of the valTblScheduleColor_tblCall association, matched
    ''' against fldScheduleColorID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEventTypeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldEventTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._fldEventTypeID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldEventTypeID.Equals(value) = False) Then
                ' Mirrors the fldFor guard. Once valTblScheduleColor is loaded or assigned, the
                ' key must be changed through that property instead, or this exception is thrown
                ' with nothing changed.
                If Me._valTblScheduleColor.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._fldEventTypeID = value
                Me.SendPropertyChanged("fldEventTypeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A 255-character text column with no association or validation, compared case-sensitively.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldOutlookEntryID", DbType:="NVarChar(255)", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldOutlookEntryID() As String
        Get
            Return Me._fldOutlookEntryID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldOutlookEntryID, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldOutlookEntryID = value
                Me.SendPropertyChanged("fldOutlookEntryID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldOutlookDirty", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldOutlookDirty() As System.Nullable(Of Boolean)
        Get
            Return Me._fldOutlookDirty
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldOutlookDirty.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldOutlookDirty = value
                Me.SendPropertyChanged("fldOutlookDirty")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldOutlookLastModified", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>
    Public Property fldOutlookLastModified() As System.Nullable(Of Date)
        Get
            Return Me._fldOutlookLastModified
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._fldOutlookLastModified.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldOutlookLastModified = value
                Me.SendPropertyChanged("fldOutlookLastModified")
            End If
        End Set
    End Property

    
    ''' <summary>
    ''' As the version column, SSMA_TimeStamp is the only value LINQ to SQL checks on update and
    ''' delete. If another writer changed the row, SubmitChanges reports a conflict. AutoSync.Always
    ''' reloads it after every insert and update, so the next update compares against the current
    ''' version.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SSMA_TimeStamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=False, IsDbGenerated:=True, IsVersion:=True, UpdateCheck:=UpdateCheck.Never)>
    Public Property SSMA_TimeStamp() As System.Data.Linq.Binary
        Get
            Return Me._SSMA_TimeStamp
        End Get
        Set(ByVal value As System.Data.Linq.Binary)
            ' Object.Equals copes with Nothing on either side and otherwise defers to Binary's own
            ' Equals, so a byte-for-byte equal version raises no events.
            If (Object.Equals(Me._SSMA_TimeStamp, value) = False) Then
                Me.SendPropertyChanging()
                Me._SSMA_TimeStamp = value
                Me.SendPropertyChanged("SSMA_TimeStamp")
            End If
        End Set
    End Property

    ''' <summary>
    ''' IsForeignKey marks this class as the side that holds the key. ThisKey and OtherKey pair
    ''' fldEventTypeID with valTblScheduleColor.fldScheduleColorID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="valTblScheduleColor_tblCall", Storage:="_valTblScheduleColor", ThisKey:="fldEventTypeID", OtherKey:="fldScheduleColorID", IsForeignKey:=True)>
    Public Property valTblScheduleColor() As valTblScheduleColor
        Get
            Return Me._valTblScheduleColor.Entity
        End Get
        Set(ByVal value As valTblScheduleColor)
            ' The current entity is captured before anything changes, so it can be detached from
            ' after the new one is stored.
            Dim previousValue As valTblScheduleColor = Me._valTblScheduleColor.Entity
            ' The setter also runs when the value is equal but the reference was never loaded or
            ' assigned. Setting Nothing on a new object therefore still marks the association as
            ' assigned, which from then on blocks direct fldEventTypeID changes.
            If ((Object.Equals(previousValue, value) = False) _
                OrElse (Me._valTblScheduleColor.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' The reference is cleared before the old parent's tblCalls drops this call. This
                ' way the old parent and this call no longer point at each other before the new
                ' link is made.
                If (Not (previousValue) Is Nothing) Then
                    Me._valTblScheduleColor.Entity = Nothing
                    previousValue.tblCalls.Remove(Me)
                End If
                ' The new reference is stored before the new parent's collection is touched, so
                ' this side already points at it when tblCalls.Add runs.
                Me._valTblScheduleColor.Entity = value
                If (Not (value) Is Nothing) Then
                    value.tblCalls.Add(Me)
                    ' The key is copied straight into the backing field, because going through
                    ' fldEventTypeID would now throw. For example, assigning a color whose
                    ' fldScheduleColorID is 7 sets _fldEventTypeID to 7, with no separate
                    ' fldEventTypeID notification.
                    Me._fldEventTypeID = value.fldScheduleColorID
                Else
                    ' Removing the reference also clears the key, so a later save writes Nothing
                    ' to fldEventTypeID.
                    Me._fldEventTypeID = CType(Nothing, Nullable(Of Integer))
                End If
                ' Only the association name is reported, even though the key changed as well.
                ' Listeners bound to fldEventTypeID hear nothing.
                Me.SendPropertyChanged("valTblScheduleColor")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Pairs fldFor with tblEmployee.fldEmployeeID. This class holds the key, so setting the
    ''' reference here decides what fldFor holds.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblEmployee_tblCall", Storage:="_tblEmployee", ThisKey:="fldFor", OtherKey:="fldEmployeeID", IsForeignKey:=True)>
    Public Property tblEmployee() As tblEmployee
        Get
            Return Me._tblEmployee.Entity
        End Get
        Set(ByVal value As tblEmployee)
            Dim previousValue As tblEmployee = Me._tblEmployee.Entity
            ' As with valTblScheduleColor, a never-loaded reference forces the body to run even
            ' for an equal value, which marks the association as assigned.
            If ((Object.Equals(previousValue, value) = False) _
                OrElse (Me._tblEmployee.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' Detaches from the previous employee first: the reference is cleared, then this
                ' call is removed from that employee's tblCalls.
                If (Not (previousValue) Is Nothing) Then
                    Me._tblEmployee.Entity = Nothing
                    previousValue.tblCalls.Remove(Me)
                End If
                Me._tblEmployee.Entity = value
                If (Not (value) Is Nothing) Then
                    value.tblCalls.Add(Me)
                    ' The key is written to the field directly, bypassing the fldFor guard. An
                    ' employee with fldEmployeeID 42 makes _fldFor 42, and setting Nothing on the
                    ' next line clears it.
                    Me._fldFor = value.fldEmployeeID
                Else
                    Me._fldFor = CType(Nothing, Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("tblEmployee")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised before any mapped property changes, always with the shared empty-name argument.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after a property changes, carrying that property's name. Association setters report
    ''' the association name, not the key column.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable, so a derived class can add its own work before any field changes. All setters
    ''' funnel their pre-change notification through here.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field Visual Basic creates for the
        ' PropertyChanging event. It is Nothing when no handler is attached, and then nothing is
        ' raised.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Called by every setter after the new value is stored. The name passed is the property name
    ''' as a literal string, so renaming a property means updating its literal too.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' A new argument object is built on each call, because the property name differs from
            ' setter to setter. This contrasts with the shared empty argument used for
            ' PropertyChanging.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class
