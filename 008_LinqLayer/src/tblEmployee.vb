Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
''' <summary>
''' This class maps one row of dbo.tblEmployees. Every column setter follows the same order:
''' compare, raise PropertyChanging, write the field, raise PropertyChanged. The change tracker and
''' data binding both depend on that order. The record also owns the employee side of twelve
''' one-to-many links, plus one many-to-one link to a company.
''' </summary>
<Table(Name:="dbo.tblEmployees")> _
Public Class tblEmployee
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' A single instance is shared by all records and all properties, so raising PropertyChanging
    ''' allocates nothing. Its property name is String.Empty, so handlers learn only that something
    ''' on the record is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Because fldEmployeeID's Column attribute names this field as its Storage, LINQ to SQL writes
    ''' loaded values, and the identity read back after an insert, straight into this field without
    ''' calling the setter. Those writes raise neither PropertyChanging nor PropertyChanged. Every
    ''' other field below that a Column attribute names as Storage is filled the same way when a row
    ''' is read.
    ''' </summary>
    Private _fldEmployeeID As Integer

    ''' <summary>
    ''' A fresh record holds Nothing here and inserts NULL. Assigning "" counts as a change under
    ''' String.Equals and inserts an empty string instead, so a reader that wants NULL and ""
    ''' treated alike has to handle both when it reads the column.
    ''' </summary>
    Private _fldState As String

    ''' <summary>
    ''' This key has two writers. The fldCompanyID setter may write it only while _tblMyCompanyInfo
    ''' has no loaded or assigned value. The tblMyCompanyInfo setter overwrites it directly whenever
    ''' the company reference changes. Whichever wrote last decides the company number sent on the
    ''' next insert or update.
    ''' </summary>
    Private _fldCompanyID As Nullable(Of Integer)

    ''' <summary>
    ''' Like every Nullable field below, this starts as Nothing. The column is not marked as
    ''' database generated, so an insert sends that Nothing as NULL and does not fall back to any
    ''' default the table defines. A new record that should start as True or False has to be given
    ''' that value before it is submitted.
    ''' </summary>
    Private _fldAdmin As Nullable(Of Boolean)

    Private _fldFirstName As String

    Private _fldLastName As String

    Private _fldTitle As String

    Private _fldEmailAddress As String

    Private _fldHomePhone As String

    Private _fldWorkPhone As String

    Private _fldMobilePhone As String

    Private _fldFax As String

    Private _fldPager As String

    Private _fldAddressLine1 As String

    Private _fldAddressLine2 As String

    Private _fldCity As String

    Private _fldZip As String

    Private _fldLoginName As String

    Private _fldSocialSecurityNum As String

    Private _fldBirthdate As Nullable(Of Date)

    Private _fldEmployeeNotes As String

    Private _fldEmployeeHireDate As Nullable(Of Date)

    Private _fldPassword As String

    Private _fldTimeKeeper As Nullable(Of Boolean)

    Private _fldBillingManager As Nullable(Of Boolean)

    Private _fldEmployeeLastReview As Nullable(Of Date)

    Private _fldEmployeeSpouseName As String

    Private _fldEmployeeSpouseWorkPhone As String

    Private _fldAppointmentManager As Nullable(Of Boolean)

    Private _fldAllowPrivateContacts As Nullable(Of Boolean)

    Private _fldCurrentlyLoggedIn As Boolean

    Private _fldDateLastEmployed As Nullable(Of Date)

    Private _fldEmpPopupTodo As Nullable(Of Boolean)

    Private _fldEmpPopupCall As Nullable(Of Boolean)

    Private _fldEmpPopupSched As Nullable(Of Boolean)

    Private _fldEmpPopupProject As Nullable(Of Boolean)

    Private _fldEmpPopupStatus As Nullable(Of Boolean)

    Private _fldEmpPopupEmail As Nullable(Of Boolean)

    Private _fldCurrent As Boolean

    Private _fldPhoneExt As Nullable(Of Integer)

    Private _fldProjectManager As Nullable(Of Boolean)

    Private _fldRecordsManager As Nullable(Of Boolean)

    Private _fldTimeCardSummaryListShowProject As Nullable(Of Boolean)

    Private _fldTimeCardSummaryListShowWorkCode As Nullable(Of Boolean)

    Private _fldTimeCardSummaryListShowWorkCodeDescription As Nullable(Of Boolean)

    Private _fldTimeCardSummaryListShowStartEndTimes As Nullable(Of Boolean)

    Private _fldTimeCardSummaryListShowBillableTime As Nullable(Of Boolean)

    Private _fldTimeCardSummaryListShowNotes As Nullable(Of Boolean)

    Private _fldAttorney As Nullable(Of Boolean)

    Private _fldInitials As String

    ''' <summary>
    ''' A Float column with no size is a double-precision float in SQL Server, the same precision as
    ''' Double. A value set here therefore survives the round trip to the database without losing
    ''' digits.
    ''' </summary>
    Private _fldSortOrder As Nullable(Of Double)

    Private _fldTimeCardSummaryListShowAcctNumber As Nullable(Of Boolean)

    Private _fldAllowToDoToTC As Nullable(Of Boolean)

    Private _fldAllowCallToTC As Nullable(Of Boolean)

    Private _fldAllowScheduleToTC As Nullable(Of Boolean)

    Private _fldSignatureGraphic As Binary

    Private _fldSignatureText As String

    Private _fldDefaultTab As Nullable(Of Integer)

    Private _fldStorageInitialLocation As Nullable(Of Integer)

    Private _fldTimeCardSummaryListExpandNotes As Nullable(Of Boolean)

    Private _fldTimeCardSummaryListExpandCombos As Nullable(Of Boolean)

    Private _fldEmployeeWCDefaultID As Nullable(Of Integer)

    Private _fldTimeCardSummaryListPopulateTime As Nullable(Of Boolean)

    Private _fldTimeCardSummaryListShowDate As Nullable(Of Boolean)

    Private _fldTimeCardSummaryListShowRate As Nullable(Of Boolean)

    Private _fldPalmPilotAccountManagerFlag As Nullable(Of Boolean)

    Private _fldLoginAutomatically As Nullable(Of Boolean)

    Private _fldMiddleInitial As String

    Private _fldContactAdd As Nullable(Of Boolean)

    Private _fldContactEdit As Nullable(Of Boolean)

    Private _fldContactDel As Nullable(Of Boolean)

    Private _fldAltAdd As Nullable(Of Boolean)

    Private _fldAltEdit As Nullable(Of Boolean)

    Private _fldAltDel As Nullable(Of Boolean)

    Private _fldPersonalAdd As Nullable(Of Boolean)

    Private _fldPersonalEdit As Nullable(Of Boolean)

    Private _fldPersonalDel As Nullable(Of Boolean)

    Private _fldLinkAdd As Nullable(Of Boolean)

    Private _fldLinkDel As Nullable(Of Boolean)

    Private _fldNotesAdd As Nullable(Of Boolean)

    Private _fldNotesEdit As Nullable(Of Boolean)

    Private _fldNotesDel As Nullable(Of Boolean)

    Private _fldToDosAdd As Nullable(Of Boolean)

    Private _fldToDosEdit As Nullable(Of Boolean)

    Private _fldToDosDel As Nullable(Of Boolean)

    Private _fldCallsAdd As Nullable(Of Boolean)

    Private _fldCallsEdit As Nullable(Of Boolean)

    Private _fldCallsDel As Nullable(Of Boolean)

    Private _fldScheduleAdd As Nullable(Of Boolean)

    Private _fldScheduleEdit As Nullable(Of Boolean)

    Private _fldScheduleDel As Nullable(Of Boolean)

    Private _fldProjectAdd As Nullable(Of Boolean)

    Private _fldProjectEdit As Nullable(Of Boolean)

    Private _fldProjectDel As Nullable(Of Boolean)

    Private _fldRecordsAdd As Nullable(Of Boolean)

    Private _fldRecordsEdit As Nullable(Of Boolean)

    Private _fldRecordsDel As Nullable(Of Boolean)

    Private _fldAllowAdd As Nullable(Of Boolean)

    Private _fldAllowEdit As Nullable(Of Boolean)

    Private _fldAllowDel As Nullable(Of Boolean)

    Private _fldContactClientServices As Nullable(Of Boolean)

    Private _fldNotesHistory As Nullable(Of Boolean)

    Private _fldToDosTransfer As Nullable(Of Boolean)

    Private _fldToDosTimeCard As Nullable(Of Boolean)

    Private _fldToDosHistory As Nullable(Of Boolean)

    Private _fldCallsTransfer As Nullable(Of Boolean)

    Private _fldCallsTimeCard As Nullable(Of Boolean)

    Private _fldCallsHistory As Nullable(Of Boolean)

    Private _fldScheduleTransfer As Nullable(Of Boolean)

    Private _fldScheduleTimeCard As Nullable(Of Boolean)

    Private _fldScheduleHistory As Nullable(Of Boolean)

    Private _fldProjectPostStatus As Nullable(Of Boolean)

    Private _fldProjectTimeCard As Nullable(Of Boolean)

    Private _fldProjectStatusHistory As Nullable(Of Boolean)

    Private _fldProjectManage As Nullable(Of Boolean)

    Private _fldProjectReports As Nullable(Of Boolean)

    Private _fldProjectDelivery As Nullable(Of Boolean)

    Private _fldProjectList As Nullable(Of Boolean)

    Private _fldProjectEstimateProcessing As Nullable(Of Boolean)

    Private _fldBillingWIP As Nullable(Of Boolean)

    Private _fldBillingInvoicing As Nullable(Of Boolean)

    Private _fldBillingReceivables As Nullable(Of Boolean)

    Private _fldRecordsBox As Nullable(Of Boolean)

    Private _fldRecordsManage As Nullable(Of Boolean)

    Private _fldRecordsReports As Nullable(Of Boolean)

    Private _fldSuperAdmin As Nullable(Of Boolean)

    Private _fldSuperUser As Nullable(Of Boolean)

    Private _fldDocumentCreate As Nullable(Of Boolean)

    Private _fldDocumentDelete As Nullable(Of Boolean)

    Private _fldDocumentDetails As Nullable(Of Boolean)

    Private _fldDocumentAdd As Nullable(Of Boolean)

    Private _fldDocumentCopyFile As Nullable(Of Boolean)

    Private _fldDocumentReports As Nullable(Of Boolean)

    ''' <summary>
    ''' This field and the two after it are written only by the mapper and by their own setters. No
    ''' member of this class builds them from _fldFirstName, _fldMiddleInitial or _fldLastName, so a
    ''' new record keeps Nothing in all three until each one is set.
    ''' </summary>
    Private _FullName As String

    Private _LastFirstName As String

    Private _FirstInitialLastName As String

    Private _fldTimeSheetPrintInterval As Nullable(Of Integer)

    Private _fldTimeSheetPrintGroupByProjects As Nullable(Of Boolean)

    Private _fldTimeSheetPrintSubTotalsByDate As Nullable(Of Boolean)

    Private _fldDocumentEmail As Nullable(Of Boolean)

    Private _fldDocumentTimeCard As Nullable(Of Boolean)

    Private _fldDocumentPostStatus As Nullable(Of Boolean)

    Private _fldDocumentManager As Nullable(Of Boolean)

    Private _fldEmployeeBurden As Nullable(Of Decimal)

    Private _fldShowTips As Nullable(Of Boolean)

    Private _fldScheduleTypeID As Nullable(Of Integer)

    Private _fldImagerWidth As Nullable(Of Integer)

    Private _fldImagerHeight As Nullable(Of Integer)

    Private _fldImagerShowToolbar As Nullable(Of Boolean)

    Private _fldImagerAutoSize As Nullable(Of Integer)

    Private _fldScheduleDurationHr As Nullable(Of Integer)

    Private _fldScheduleDurationMin As Nullable(Of Integer)

    Private _fldIPAddress As String

    Private _fldEmpPopupEstimate As Nullable(Of Boolean)

    Private _fldScheduleMultiple As Nullable(Of Boolean)

    Private _fldNotesTimeCard As Nullable(Of Boolean)

    Private _fldBillingReports As Nullable(Of Boolean)

    Private _fldStaffNumber As String

    Private _fldTimeCardInsertLongWorkCodeDescription As Nullable(Of Boolean)

    Private _fldContactReports As Nullable(Of Boolean)

    Private _fldActivityListManager As Nullable(Of Boolean)

    Private _fldQBListID As String

    Private _fldQBEditSequence As String

    Private _fldQBDirty As Nullable(Of Boolean)

    Private _fldSubContractor As Nullable(Of Boolean)

    Private _fldQBErrorDescription As String

    Private _fldPreferredLocation As Nullable(Of Integer)

    Private _fldBeginningBalance As Nullable(Of Decimal)

    Private _fldScheduleReports As Nullable(Of Boolean)

    Private _fldAllowProjectToTC As Nullable(Of Boolean)

    Private _fldAllowStatusToTC As Nullable(Of Boolean)

    Private _fldAudit As String

    Private _fldPortalUserID As Nullable(Of Integer)

    Private _fldDefaultToDoWorkCodeID As Nullable(Of Integer)

    Private _fldDefaultCallWorkCodeID As Nullable(Of Integer)

    Private _fldDefaultApptWorkCodeID As Nullable(Of Integer)

    Private _fldTimeCardSummaryListShowStatus As Nullable(Of Boolean)

    Private _fldContactFinancialInfo As Nullable(Of Boolean)

    Private _fldDocumentReviewManager As Nullable(Of Boolean)

    Private _fldAllowReviewToTC As Nullable(Of Boolean)

    Private _fldEmpPopupReview As Nullable(Of Boolean)

    ''' <summary>
    ''' Nothing on a new record. The column is database generated, so the insert does not send it.
    ''' AutoSync then writes the returned version into this field without going through the setter,
    ''' so no change events are raised for it.
    ''' </summary>
    Private _SSMA_TimeStamp As Binary

    Private _fldDisplayBalloonsForNewEvents As Nullable(Of Boolean)

    Private _fldOutlookSyncContacts As Nullable(Of Boolean)

    Private _fldOutlookSyncCalls As Nullable(Of Boolean)

    Private _fldOutlookSyncToDos As Nullable(Of Boolean)

    Private _fldOutlookSyncSchedule As Nullable(Of Boolean)

    Private _fldOutlookSyncContactsAccountManager As Nullable(Of Boolean)

    Private _fldOutlookSyncScheduleCompleted As Nullable(Of Boolean)

    Private _fldOutlookSyncCallsCompleted As Nullable(Of Boolean)

    Private _fldOutlookSyncToDosCompleted As Nullable(Of Boolean)

    Private _fldOutlookSyncEmail As Nullable(Of Boolean)

    Private _fldOutlookSyncAutoEnabled As Nullable(Of Boolean)

    Private _fldOutlookSyncInterval As Nullable(Of Integer)

    Private _fldOutlookSyncTo As Nullable(Of Boolean)

    Private _fldOutlookSyncFrom As Nullable(Of Boolean)

    Private _fldOutlookSyncCategories As Nullable(Of Boolean)

    Private _fldComputerName As String

    Private _fldIsSalary As Nullable(Of Boolean)

    Private _fldAlwaysConnectToQuickBooks As Nullable(Of Boolean)

    Private _fldOwner As Nullable(Of Boolean)

    Private _fldOfficer As Nullable(Of Boolean)

    Private _fldStatutory As Nullable(Of Boolean)

    ''' <summary>
    ''' Each of these twelve EntitySet fields is created once in New and never replaced. The
    ''' collection properties change only their contents, through Assign, so the attach and detach
    ''' callbacks wired in the constructor stay in force for the whole life of the record.
    ''' </summary>
    Private _tblCalls As EntitySet(Of tblCall)

    Private _tblCurrentEvents As EntitySet(Of tblCurrentEvent)

    Private _tblDocumentHistories As EntitySet(Of tblDocumentHistory)

    Private _tblDocumentReviews As EntitySet(Of tblDocumentReview)

    Private _tblDocuments As EntitySet(Of tblDocument)

    Private _tblEmployeeBillingRates As EntitySet(Of tblEmployeeBillingRate)

    Private _tblEmployeeReviews As EntitySet(Of tblEmployeeReview)

    Private _tblNotes As EntitySet(Of tblNote)

    Private _tblProjects As EntitySet(Of tblProject)

    Private _tblSchedules As EntitySet(Of tblSchedule)

    Private _tblTimeCards As EntitySet(Of tblTimeCard)

    Private _tblToDos As EntitySet(Of tblToDo)

    ''' <summary>
    ''' The fldCompanyID setter reads this through HasLoadedOrAssignedValue, and the
    ''' tblMyCompanyInfo getter reads it through Entity. It is written only in New and in the
    ''' tblMyCompanyInfo setter. Being a structure held in a field, it belongs to this record alone
    ''' and is not shared with any other record.
    ''' </summary>
    Private _tblMyCompanyInfo As EntityRef(Of tblMyCompanyInfo)

    ''' <summary>
    ''' Each child collection is given a pair of callbacks. Adding an item to a collection runs the
    ''' attach method, and removing one runs the detach method. This keeps the child's tblEmployee
    ''' reference in step with the list it sits in, whichever side the caller edits.
    ''' </summary>
    Public Sub New()
        ' Fields with no initialiser already hold their type defaults here: 0 for _fldEmployeeID,
        ' False for the two NOT NULL flags, and Nothing for every Nullable, String and Binary
        ' field.
        MyBase.New
        ' AddressOf binds both callbacks to this instance, so the set reports every add and every
        ' remove back to the record that owns it. Building the set empty runs no query. Items
        ' appear only when code adds them or when a DataContext supplies them.
        _tblCalls = New EntitySet(Of tblCall)(AddressOf Me.attach_tblCalls, AddressOf Me.detach_tblCalls)
        _tblCurrentEvents = New EntitySet(Of tblCurrentEvent)(AddressOf Me.attach_tblCurrentEvents, AddressOf Me.detach_tblCurrentEvents)
        _tblDocumentHistories = New EntitySet(Of tblDocumentHistory)(AddressOf Me.attach_tblDocumentHistories, AddressOf Me.detach_tblDocumentHistories)
        _tblDocumentReviews = New EntitySet(Of tblDocumentReview)(AddressOf Me.attach_tblDocumentReviews, AddressOf Me.detach_tblDocumentReviews)
        _tblDocuments = New EntitySet(Of tblDocument)(AddressOf Me.attach_tblDocuments, AddressOf Me.detach_tblDocuments)
        ' The remaining sets follow the same pattern. A set built without its callbacks would
        ' still hold items, but adding a child would leave that child's tblEmployee reference
        ' untouched, and the two sides of the link could then disagree.
        _tblEmployeeBillingRates = New EntitySet(Of tblEmployeeBillingRate)(AddressOf Me.attach_tblEmployeeBillingRates, AddressOf Me.detach_tblEmployeeBillingRates)
        _tblEmployeeReviews = New EntitySet(Of tblEmployeeReview)(AddressOf Me.attach_tblEmployeeReviews, AddressOf Me.detach_tblEmployeeReviews)
        _tblNotes = New EntitySet(Of tblNote)(AddressOf Me.attach_tblNotes, AddressOf Me.detach_tblNotes)
        _tblProjects = New EntitySet(Of tblProject)(AddressOf Me.attach_tblProjects, AddressOf Me.detach_tblProjects)
        _tblSchedules = New EntitySet(Of tblSchedule)(AddressOf Me.attach_tblSchedules, AddressOf Me.detach_tblSchedules)
        _tblTimeCards = New EntitySet(Of tblTimeCard)(AddressOf Me.attach_tblTimeCards, AddressOf Me.detach_tblTimeCards)
        ' A new association needs its own set created here, with both callbacks, just as these
        ' twelve are. Without it the exposing property's getter returns Nothing and its setter
        ' fails when it calls Assign.
        _tblToDos = New EntitySet(Of tblToDo)(AddressOf Me.attach_tblToDos, AddressOf Me.detach_tblToDos)
        ' EntityRef is a value type, so assigning Nothing gives the empty default. It holds no
        ' entity and reports no loaded or assigned value. Until that changes, fldCompanyID may be
        ' set directly.
        _tblMyCompanyInfo = Nothing
    End Sub

    ''' <summary>
    ''' This is the primary key, filled by the database identity. Because IsDbGenerated is set, the
    ''' value is not sent on insert. AutoSync.OnInsert reads the new number back after the insert is
    ''' submitted, so a new record shows 0 until then. Child associations use this value as their
    ''' key.
    ''' </summary>
    <Column(Storage:="_fldEmployeeID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property fldEmployeeID() As Integer
        Get
            ' The getter does no work of its own and never touches the database. It returns
            ' whatever the mapper, AutoSync or the setter last wrote.
            Return Me._fldEmployeeID
        End Get
        Set
            ' A plain Integer can never be Nothing, so ordinary equality is enough. Assigning the
            ' current value raises no events and does not mark the record as changed.
            If ((Me._fldEmployeeID = value)  _
                        = false) Then
                ' On a record already tracked by a DataContext, a different number here makes
                ' SubmitChanges fail, because LINQ to SQL does not let an identity member change.
                ' The equality test above only keeps repeated writes of the same number silent.
                Me.SendPropertyChanging
                Me._fldEmployeeID = value
                Me.SendPropertyChanged("fldEmployeeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The state code holds at most 2 characters. Nothing here checks the length, so a longer value
    ''' reaches the database unchecked.
    ''' </summary>
    <Column(Storage:="_fldState", DbType:="NVarChar(2)")>  _
    Public Property fldState() As String
        Get
            Return Me._fldState
        End Get
        Set
            ' String.Equals accepts Nothing on either side. It compares ordinally and is case
            ' sensitive, so changing only the case counts as a change. Nothing and an empty string
            ' also count as different values.
            If (String.Equals(Me._fldState, value) = false) Then
                ' A code typed in lower case, such as "ny", is stored exactly as typed, because
                ' nothing here changes its case. Retyping it as "NY" afterwards is a real change
                ' that raises both events and is saved.
                Me.SendPropertyChanging
                Me._fldState = value
                Me.SendPropertyChanged("fldState")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the key column behind tblMyCompanyInfo. Unlike most columns here, it has no
    ''' UpdateCheck setting on its attribute.
    ''' </summary>
    <Column(Storage:="_fldCompanyID", DbType:="Int")>  _
    Public Property fldCompanyID() As Nullable(Of Integer)
        Get
            ' The getter reads the backing field, not the company reference. It therefore shows a
            ' key copied in by the tblMyCompanyInfo setter, even though that path raised no
            ' fldCompanyID event.
            Return Me._fldCompanyID
        End Get
        Set
            ' Nullable.Equals treats two Nothing values as equal and Nothing against a number as
            ' different. Setting Nothing over Nothing raises no events.
            If (Me._fldCompanyID.Equals(value) = false) Then
                ' Once the company reference has been loaded or assigned, the key can only change
                ' through tblMyCompanyInfo. Setting the number directly would leave the reference
                ' and the key pointing at different companies, so it throws
                ' ForeignKeyReferenceAlreadyHasValueException before any event is raised.
                If Me._tblMyCompanyInfo.HasLoadedOrAssignedValue Then
                    ' For example, once a company whose key is 3 has been assigned through
                    ' tblMyCompanyInfo, setting fldCompanyID to 5 throws here. No event has been
                    ' raised, the record is not marked as changed, and the field still holds 3.
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                ' Control reaches this point only while the reference is untouched. Until a
                ' company is loaded or assigned, this number alone carries the link to the
                ' company.
                Me.SendPropertyChanging
                Me._fldCompanyID = value
                Me.SendPropertyChanged("fldCompanyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never leaves this column out of the concurrency check. The row version decides
    ''' whether an update conflicts. The column is a nullable bit, so Nothing is a third state
    ''' distinct from False, and the reader must choose how to treat it.
    ''' </summary>
    <Column(Storage:="_fldAdmin", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldAdmin() As Nullable(Of Boolean)
        Get
            Return Me._fldAdmin
        End Get
        Set
            ' Nothing over Nothing, or False over False, is not a change and raises no events.
            If (Me._fldAdmin.Equals(value) = false) Then
                ' A row loaded with NULL here and then set to False raises both events and is
                ' written back, because Nothing.Equals(False) is False. Every nullable flag below
                ' compares the same three-way.
                Me.SendPropertyChanging
                Me._fldAdmin = value
                Me.SendPropertyChanged("fldAdmin")
            End If
        End Set
    End Property

    ''' <summary>
    ''' At most 20 characters. The stored FullName, LastFirstName and FirstInitialLastName columns
    ''' are not recalculated here when this changes.
    ''' </summary>
    <Column(Storage:="_fldFirstName", DbType:="NVarChar(20)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldFirstName() As String
        Get
            Return Me._fldFirstName
        End Get
        Set
            ' The comparison covers every character. Setting "abc " with a trailing space over
            ' "abc" is therefore a change, and the space is saved along with the rest.
            If (String.Equals(Me._fldFirstName, value) = false) Then
                Me.SendPropertyChanging
                Me._fldFirstName = value
                Me.SendPropertyChanged("fldFirstName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' At most 20 characters. As with the first name, the three combined name columns are left as
    ''' they are.
    ''' </summary>
    <Column(Storage:="_fldLastName", DbType:="NVarChar(20)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldLastName() As String
        Get
            Return Me._fldLastName
        End Get
        Set
            ' Suppose a value goes from "X" to "Y" and then back to "X". Events are raised twice,
            ' yet SubmitChanges compares the final value with the copy taken before the first
            ' change. It finds them equal and writes nothing for this column.
            If (String.Equals(Me._fldLastName, value) = false) Then
                Me.SendPropertyChanging
                Me._fldLastName = value
                Me.SendPropertyChanged("fldLastName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' At most 20 characters.
    ''' </summary>
    <Column(Storage:="_fldTitle", DbType:="NVarChar(20)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldTitle() As String
        Get
            Return Me._fldTitle
        End Get
        Set
            ' An accented letter can be written as one precomposed character or as a letter
            ' followed by a combining mark. Both render alike but differ under ordinal comparison,
            ' so retyping a title in the other form counts as a change and is saved.
            If (String.Equals(Me._fldTitle, value) = false) Then
                Me.SendPropertyChanging
                Me._fldTitle = value
                Me.SendPropertyChanged("fldTitle")
            End If
        End Set
    End Property

    ''' <summary>
    ''' At most 50 characters. The format is not checked here.
    ''' </summary>
    <Column(Storage:="_fldEmailAddress", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldEmailAddress() As String
        Get
            Return Me._fldEmailAddress
        End Get
        Set
            ' Nothing here trims the value. An address pasted with a leading space is saved with
            ' that space, and it counts as different from the same address without it.
            If (String.Equals(Me._fldEmailAddress, value) = false) Then
                Me.SendPropertyChanging
                Me._fldEmailAddress = value
                Me.SendPropertyChanged("fldEmailAddress")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This and the other phone fields are free text of at most 30 characters, so separators and
    ''' extensions are kept as typed.
    ''' </summary>
    <Column(Storage:="_fldHomePhone", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldHomePhone() As String
        Get
            Return Me._fldHomePhone
        End Get
        Set
            ' Phone numbers are compared as text, so "12-34" and "1234" are different values.
            ' Switching between the two forms raises both events and stores the new form.
            If (String.Equals(Me._fldHomePhone, value) = false) Then
                Me.SendPropertyChanging
                Me._fldHomePhone = value
                Me.SendPropertyChanged("fldHomePhone")
            End If
        End Set
    End Property

    <Column(Storage:="_fldWorkPhone", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldWorkPhone() As String
        Get
            Return Me._fldWorkPhone
        End Get
        Set
            If (String.Equals(Me._fldWorkPhone, value) = false) Then
                Me.SendPropertyChanging
                Me._fldWorkPhone = value
                Me.SendPropertyChanged("fldWorkPhone")
            End If
        End Set
    End Property

    <Column(Storage:="_fldMobilePhone", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldMobilePhone() As String
        Get
            Return Me._fldMobilePhone
        End Get
        Set
            If (String.Equals(Me._fldMobilePhone, value) = false) Then
                Me.SendPropertyChanging
                Me._fldMobilePhone = value
                Me.SendPropertyChanged("fldMobilePhone")
            End If
        End Set
    End Property

    <Column(Storage:="_fldFax", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldFax() As String
        Get
            Return Me._fldFax
        End Get
        Set
            If (String.Equals(Me._fldFax, value) = false) Then
                Me.SendPropertyChanging
                Me._fldFax = value
                Me.SendPropertyChanged("fldFax")
            End If
        End Set
    End Property

    <Column(Storage:="_fldPager", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPager() As String
        Get
            Return Me._fldPager
        End Get
        Set
            If (String.Equals(Me._fldPager, value) = false) Then
                Me.SendPropertyChanging
                Me._fldPager = value
                Me.SendPropertyChanged("fldPager")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The first address line allows 30 characters, but the second line allows only 10.
    ''' </summary>
    <Column(Storage:="_fldAddressLine1", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldAddressLine1() As String
        Get
            Return Me._fldAddressLine1
        End Get
        Set
            If (String.Equals(Me._fldAddressLine1, value) = false) Then
                Me.SendPropertyChanging
                Me._fldAddressLine1 = value
                Me.SendPropertyChanged("fldAddressLine1")
            End If
        End Set
    End Property

    <Column(Storage:="_fldAddressLine2", DbType:="NVarChar(10)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldAddressLine2() As String
        Get
            Return Me._fldAddressLine2
        End Get
        Set
            ' Only 10 characters fit here, a third of the first line's 30. A 40-character address
            ' can therefore be split only as 30 on the first line and the remaining 10 on the
            ' second, never evenly.
            If (String.Equals(Me._fldAddressLine2, value) = false) Then
                Me.SendPropertyChanging
                Me._fldAddressLine2 = value
                Me.SendPropertyChanged("fldAddressLine2")
            End If
        End Set
    End Property

    ''' <summary>
    ''' At most 20 characters.
    ''' </summary>
    <Column(Storage:="_fldCity", DbType:="NVarChar(20)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldCity() As String
        Get
            Return Me._fldCity
        End Get
        Set
            ' NVarChar stores Unicode, so 20 letters in any script fit. A character outside the
            ' Basic Multilingual Plane, however, takes two of the 20 positions.
            If (String.Equals(Me._fldCity, value) = false) Then
                Me.SendPropertyChanging
                Me._fldCity = value
                Me.SendPropertyChanged("fldCity")
            End If
        End Set
    End Property

    ''' <summary>
    ''' At most 30 characters, stored as text, so leading zeros are kept.
    ''' </summary>
    <Column(Storage:="_fldZip", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldZip() As String
        Get
            Return Me._fldZip
        End Get
        Set
            If (String.Equals(Me._fldZip, value) = false) Then
                Me.SendPropertyChanging
                Me._fldZip = value
                Me.SendPropertyChanged("fldZip")
            End If
        End Set
    End Property

    ''' <summary>
    ''' At most 20 characters. Nothing here makes the login unique.
    ''' </summary>
    <Column(Storage:="_fldLoginName", DbType:="NVarChar(20)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldLoginName() As String
        Get
            Return Me._fldLoginName
        End Get
        Set
            ' The comparison here is ordinal. In queries, the column's collation decides how the
            ' database compares logins. Two logins that differ only in case are distinct here, and
            ' they may or may not be distinct in a database query.
            If (String.Equals(Me._fldLoginName, value) = false) Then
                Me.SendPropertyChanging
                Me._fldLoginName = value
                Me.SendPropertyChanged("fldLoginName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' At most 9 characters. A form with two separators takes 11 characters, so only the bare nine
    ''' digits fit.
    ''' </summary>
    <Column(Storage:="_fldSocialSecurityNum", DbType:="NVarChar(9)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldSocialSecurityNum() As String
        Get
            Return Me._fldSocialSecurityNum
        End Get
        Set
            If (String.Equals(Me._fldSocialSecurityNum, value) = false) Then
                Me.SendPropertyChanging
                Me._fldSocialSecurityNum = value
                Me.SendPropertyChanged("fldSocialSecurityNum")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Maps to DateTime. A DateTime column rejects dates before 1753, so an uninitialised Date
    ''' cannot be stored. Nothing means no date recorded.
    ''' </summary>
    <Column(Storage:="_fldBirthdate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldBirthdate() As Nullable(Of Date)
        Get
            Return Me._fldBirthdate
        End Get
        Set
            ' DateTime equality compares only the tick count and ignores Kind. Assigning the same
            ' clock reading tagged Local over one tagged Unspecified therefore counts as no change
            ' and raises no events.
            If (Me._fldBirthdate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldBirthdate = value
                Me.SendPropertyChanged("fldBirthdate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(MAX), so there is no length limit in the mapping.
    ''' </summary>
    <Column(Storage:="_fldEmployeeNotes", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldEmployeeNotes() As String
        Get
            Return Me._fldEmployeeNotes
        End Get
        Set
            ' Each assignment replaces the whole text. Because the comparison runs over the full
            ' string, changing one character anywhere in a long note raises both events, and the
            ' whole value is sent on the next update.
            If (String.Equals(Me._fldEmployeeNotes, value) = false) Then
                Me.SendPropertyChanging
                Me._fldEmployeeNotes = value
                Me.SendPropertyChanged("fldEmployeeNotes")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Maps to DateTime, with the same 1753 lower limit. Nothing means no date recorded.
    ''' </summary>
    <Column(Storage:="_fldEmployeeHireDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldEmployeeHireDate() As Nullable(Of Date)
        Get
            Return Me._fldEmployeeHireDate
        End Get
        Set
            ' The DateTime column keeps time only in steps of .000, .003 and .007 seconds. A value
            ' of 23:59:59.999 is therefore stored as midnight at the start of the following day.
            If (Me._fldEmployeeHireDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldEmployeeHireDate = value
                Me.SendPropertyChanged("fldEmployeeHireDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' At most 50 characters.
    ''' </summary>
    <Column(Storage:="_fldPassword", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPassword() As String
        Get
            Return Me._fldPassword
        End Get
        Set
            If (String.Equals(Me._fldPassword, value) = false) Then
                Me.SendPropertyChanging
                Me._fldPassword = value
                Me.SendPropertyChanged("fldPassword")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each nullable Bit column here maps to Nullable(Of Boolean), and each Bit NOT NULL column
    ''' maps to a plain Boolean. If a member were changed to a plain Boolean while its column still
    ''' allowed NULL, loading a row with NULL in that column would fail.
    ''' </summary>
    <Column(Storage:="_fldTimeKeeper", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldTimeKeeper() As Nullable(Of Boolean)
        Get
            Return Me._fldTimeKeeper
        End Get
        Set
            If (Me._fldTimeKeeper.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldTimeKeeper = value
                Me.SendPropertyChanged("fldTimeKeeper")
            End If
        End Set
    End Property

    <Column(Storage:="_fldBillingManager", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldBillingManager() As Nullable(Of Boolean)
        Get
            Return Me._fldBillingManager
        End Get
        Set
            If (Me._fldBillingManager.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldBillingManager = value
                Me.SendPropertyChanged("fldBillingManager")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Maps to DateTime. This is a single date stored on the record. It is not derived from the
    ''' tblEmployeeReviews collection.
    ''' </summary>
    <Column(Storage:="_fldEmployeeLastReview", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldEmployeeLastReview() As Nullable(Of Date)
        Get
            Return Me._fldEmployeeLastReview
        End Get
        Set
            ' Adding a row to tblEmployeeReviews leaves this date as it was until it is assigned.
            ' Setting it back to Nothing writes NULL on the next submit.
            If (Me._fldEmployeeLastReview.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldEmployeeLastReview = value
                Me.SendPropertyChanged("fldEmployeeLastReview")
            End If
        End Set
    End Property

    ''' <summary>
    ''' At most 50 characters.
    ''' </summary>
    <Column(Storage:="_fldEmployeeSpouseName", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldEmployeeSpouseName() As String
        Get
            Return Me._fldEmployeeSpouseName
        End Get
        Set
            ' This is kept apart from fldEmployeeSpouseWorkPhone. Clearing the name to Nothing
            ' leaves the phone column as it was, so a record can hold a spouse phone with no name.
            If (String.Equals(Me._fldEmployeeSpouseName, value) = false) Then
                Me.SendPropertyChanging
                Me._fldEmployeeSpouseName = value
                Me.SendPropertyChanged("fldEmployeeSpouseName")
            End If
        End Set
    End Property

    <Column(Storage:="_fldEmployeeSpouseWorkPhone", DbType:="NVarChar(30)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldEmployeeSpouseWorkPhone() As String
        Get
            Return Me._fldEmployeeSpouseWorkPhone
        End Get
        Set
            If (String.Equals(Me._fldEmployeeSpouseWorkPhone, value) = false) Then
                Me.SendPropertyChanging
                Me._fldEmployeeSpouseWorkPhone = value
                Me.SendPropertyChanged("fldEmployeeSpouseWorkPhone")
            End If
        End Set
    End Property

    <Column(Storage:="_fldAppointmentManager", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldAppointmentManager() As Nullable(Of Boolean)
        Get
            Return Me._fldAppointmentManager
        End Get
        Set
            If (Me._fldAppointmentManager.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldAppointmentManager = value
                Me.SendPropertyChanged("fldAppointmentManager")
            End If
        End Set
    End Property

    <Column(Storage:="_fldAllowPrivateContacts", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldAllowPrivateContacts() As Nullable(Of Boolean)
        Get
            Return Me._fldAllowPrivateContacts
        End Get
        Set
            If (Me._fldAllowPrivateContacts.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldAllowPrivateContacts = value
                Me.SendPropertyChanged("fldAllowPrivateContacts")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is NOT NULL, so this is a plain Boolean. A new record starts as False, and that
    ''' value is written on insert unless it is set first.
    ''' </summary>
    <Column(Storage:="_fldCurrentlyLoggedIn", DbType:="Bit NOT NULL", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldCurrentlyLoggedIn() As Boolean
        Get
            Return Me._fldCurrentlyLoggedIn
        End Get
        Set
            ' Both sides are plain Booleans, so ordinary equality decides whether anything
            ' changed.
            If ((Me._fldCurrentlyLoggedIn = value)  _
                        = false) Then
                ' Flipping this from False to True and back before submitting raises two pairs of
                ' events. The final value matches the copy taken before the first change, so
                ' nothing is written for this column.
                Me.SendPropertyChanging
                Me._fldCurrentlyLoggedIn = value
                Me.SendPropertyChanged("fldCurrentlyLoggedIn")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Maps to DateTime. Nothing means no date recorded.
    ''' </summary>
    <Column(Storage:="_fldDateLastEmployed", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldDateLastEmployed() As Nullable(Of Date)
        Get
            Return Me._fldDateLastEmployed
        End Get
        Set
            ' Nothing over a loaded date is a change, so clearing this writes NULL to the column
            ' on the next submit.
            If (Me._fldDateLastEmployed.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldDateLastEmployed = value
                Me.SendPropertyChanged("fldDateLastEmployed")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the first of six fldEmpPopup flags in a row; fldEmpPopupEstimate and
    ''' fldEmpPopupReview come further down. Each one is its own column, and setting one changes no
    ''' other member.
    ''' </summary>
    <Column(Storage:="_fldEmpPopupTodo", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldEmpPopupTodo() As Nullable(Of Boolean)
        Get
            Return Me._fldEmpPopupTodo
        End Get
        Set
            If (Me._fldEmpPopupTodo.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldEmpPopupTodo = value
                Me.SendPropertyChanged("fldEmpPopupTodo")
            End If
        End Set
    End Property

    <Column(Storage:="_fldEmpPopupCall", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldEmpPopupCall() As Nullable(Of Boolean)
        Get
            Return Me._fldEmpPopupCall
        End Get
        Set
            If (Me._fldEmpPopupCall.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldEmpPopupCall = value
                Me.SendPropertyChanged("fldEmpPopupCall")
            End If
        End Set
    End Property

    <Column(Storage:="_fldEmpPopupSched", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldEmpPopupSched() As Nullable(Of Boolean)
        Get
            Return Me._fldEmpPopupSched
        End Get
        Set
            If (Me._fldEmpPopupSched.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldEmpPopupSched = value
                Me.SendPropertyChanged("fldEmpPopupSched")
            End If
        End Set
    End Property

    <Column(Storage:="_fldEmpPopupProject", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldEmpPopupProject() As Nullable(Of Boolean)
        Get
            Return Me._fldEmpPopupProject
        End Get
        Set
            If (Me._fldEmpPopupProject.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldEmpPopupProject = value
                Me.SendPropertyChanged("fldEmpPopupProject")
            End If
        End Set
    End Property

    <Column(Storage:="_fldEmpPopupStatus", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldEmpPopupStatus() As Nullable(Of Boolean)
        Get
            Return Me._fldEmpPopupStatus
        End Get
        Set
            If (Me._fldEmpPopupStatus.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldEmpPopupStatus = value
                Me.SendPropertyChanged("fldEmpPopupStatus")
            End If
        End Set
    End Property

    <Column(Storage:="_fldEmpPopupEmail", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldEmpPopupEmail() As Nullable(Of Boolean)
        Get
            Return Me._fldEmpPopupEmail
        End Get
        Set
            If (Me._fldEmpPopupEmail.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldEmpPopupEmail = value
                Me.SendPropertyChanged("fldEmpPopupEmail")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is NOT NULL and maps to a plain Boolean. A new record starts as False, so it is
    ''' inserted as not current unless this is set before submitting.
    ''' </summary>
    <Column(Storage:="_fldCurrent", DbType:="Bit NOT NULL", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldCurrent() As Boolean
        Get
            Return Me._fldCurrent
        End Get
        Set
            If ((Me._fldCurrent = value)  _
                        = false) Then
                ' Nothing here ties this flag to fldDateLastEmployed or fldEmployeeHireDate.
                ' Setting the flag leaves both dates as they were, and setting either date leaves
                ' the flag as it was.
                Me.SendPropertyChanging
                Me._fldCurrent = value
                Me.SendPropertyChanged("fldCurrent")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The extension is stored as a number, so leading zeros are lost. For example, 0042 is saved
    ''' as 42.
    ''' </summary>
    <Column(Storage:="_fldPhoneExt", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPhoneExt() As Nullable(Of Integer)
        Get
            Return Me._fldPhoneExt
        End Get
        Set
            ' Nothing and 0 are different values. Setting 0 on a record that loaded NULL raises
            ' both events and saves 0 in place of NULL.
            If (Me._fldPhoneExt.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldPhoneExt = value
                Me.SendPropertyChanged("fldPhoneExt")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like fldRecordsManager, fldBillingManager, fldAppointmentManager and fldTimeKeeper, this
    ''' flag is only stored and announced. Setting it changes no other member of the record.
    ''' </summary>
    <Column(Storage:="_fldProjectManager", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldProjectManager() As Nullable(Of Boolean)
        Get
            Return Me._fldProjectManager
        End Get
        Set
            If (Me._fldProjectManager.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldProjectManager = value
                Me.SendPropertyChanged("fldProjectManager")
            End If
        End Set
    End Property

    <Column(Storage:="_fldRecordsManager", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldRecordsManager() As Nullable(Of Boolean)
        Get
            Return Me._fldRecordsManager
        End Get
        Set
            If (Me._fldRecordsManager.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldRecordsManager = value
                Me.SendPropertyChanged("fldRecordsManager")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This starts the fldTimeCardSummaryList flags. They continue, mixed with other columns, down
    ''' to fldTimeCardSummaryListShowStatus. Each is a separate column, so turning one on leaves
    ''' every other one as it was.
    ''' </summary>
    <Column(Storage:="_fldTimeCardSummaryListShowProject", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldTimeCardSummaryListShowProject() As Nullable(Of Boolean)
        Get
            Return Me._fldTimeCardSummaryListShowProject
        End Get
        Set
            If (Me._fldTimeCardSummaryListShowProject.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldTimeCardSummaryListShowProject = value
                Me.SendPropertyChanged("fldTimeCardSummaryListShowProject")
            End If
        End Set
    End Property

    <Column(Storage:="_fldTimeCardSummaryListShowWorkCode", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldTimeCardSummaryListShowWorkCode() As Nullable(Of Boolean)
        Get
            Return Me._fldTimeCardSummaryListShowWorkCode
        End Get
        Set
            If (Me._fldTimeCardSummaryListShowWorkCode.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldTimeCardSummaryListShowWorkCode = value
                Me.SendPropertyChanged("fldTimeCardSummaryListShowWorkCode")
            End If
        End Set
    End Property

    <Column(Storage:="_fldTimeCardSummaryListShowWorkCodeDescription", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldTimeCardSummaryListShowWorkCodeDescription() As Nullable(Of Boolean)
        Get
            Return Me._fldTimeCardSummaryListShowWorkCodeDescription
        End Get
        Set
            If (Me._fldTimeCardSummaryListShowWorkCodeDescription.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldTimeCardSummaryListShowWorkCodeDescription = value
                Me.SendPropertyChanged("fldTimeCardSummaryListShowWorkCodeDescription")
            End If
        End Set
    End Property

    <Column(Storage:="_fldTimeCardSummaryListShowStartEndTimes", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldTimeCardSummaryListShowStartEndTimes() As Nullable(Of Boolean)
        Get
            Return Me._fldTimeCardSummaryListShowStartEndTimes
        End Get
        Set
            If (Me._fldTimeCardSummaryListShowStartEndTimes.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldTimeCardSummaryListShowStartEndTimes = value
                Me.SendPropertyChanged("fldTimeCardSummaryListShowStartEndTimes")
            End If
        End Set
    End Property

    <Column(Storage:="_fldTimeCardSummaryListShowBillableTime", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldTimeCardSummaryListShowBillableTime() As Nullable(Of Boolean)
        Get
            Return Me._fldTimeCardSummaryListShowBillableTime
        End Get
        Set
            If (Me._fldTimeCardSummaryListShowBillableTime.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldTimeCardSummaryListShowBillableTime = value
                Me.SendPropertyChanged("fldTimeCardSummaryListShowBillableTime")
            End If
        End Set
    End Property

    <Column(Storage:="_fldTimeCardSummaryListShowNotes", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldTimeCardSummaryListShowNotes() As Nullable(Of Boolean)
        Get
            Return Me._fldTimeCardSummaryListShowNotes
        End Get
        Set
            If (Me._fldTimeCardSummaryListShowNotes.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldTimeCardSummaryListShowNotes = value
                Me.SendPropertyChanged("fldTimeCardSummaryListShowNotes")
            End If
        End Set
    End Property

    <Column(Storage:="_fldAttorney", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldAttorney() As Nullable(Of Boolean)
        Get
            Return Me._fldAttorney
        End Get
        Set
            If (Me._fldAttorney.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldAttorney = value
                Me.SendPropertyChanged("fldAttorney")
            End If
        End Set
    End Property

    ''' <summary>
    ''' At most 3 characters.
    ''' </summary>
    <Column(Storage:="_fldInitials", DbType:="NVarChar(3)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldInitials() As String
        Get
            Return Me._fldInitials
        End Get
        Set
            ' No member fills this from fldFirstName, fldMiddleInitial or fldLastName. A record
            ' with both name parts set still holds Nothing here until initials such as "AB" are
            ' assigned.
            If (String.Equals(Me._fldInitials, value) = false) Then
                Me.SendPropertyChanging
                Me._fldInitials = value
                Me.SendPropertyChanged("fldInitials")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A Float column maps to Double. Nullable.Equals compares through Double.Equals, which treats
    ''' NaN as equal to NaN, so assigning NaN twice raises events only once.
    ''' </summary>
    <Column(Storage:="_fldSortOrder", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldSortOrder() As Nullable(Of Double)
        Get
            Return Me._fldSortOrder
        End Get
        Set
            ' Double.Equals also treats 0.0 and -0.0 as equal. Assigning -0.0 over a stored 0.0
            ' therefore raises no events, and the stored zero keeps its sign.
            If (Me._fldSortOrder.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldSortOrder = value
                Me.SendPropertyChanged("fldSortOrder")
            End If
        End Set
    End Property

    <Column(Storage:="_fldTimeCardSummaryListShowAcctNumber", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldTimeCardSummaryListShowAcctNumber() As Nullable(Of Boolean)
        Get
            Return Me._fldTimeCardSummaryListShowAcctNumber
        End Get
        Set
            If (Me._fldTimeCardSummaryListShowAcctNumber.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldTimeCardSummaryListShowAcctNumber = value
                Me.SendPropertyChanged("fldTimeCardSummaryListShowAcctNumber")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This begins a set of six nullable bits: fldAllowCallToTC and fldAllowScheduleToTC follow
    ''' here, and fldAllowProjectToTC, fldAllowStatusToTC and fldAllowReviewToTC come further down.
    ''' No setter derives one of them from another.
    ''' </summary>
    <Column(Storage:="_fldAllowToDoToTC", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldAllowToDoToTC() As Nullable(Of Boolean)
        Get
            Return Me._fldAllowToDoToTC
        End Get
        Set
            If (Me._fldAllowToDoToTC.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldAllowToDoToTC = value
                Me.SendPropertyChanged("fldAllowToDoToTC")
            End If
        End Set
    End Property

    <Column(Storage:="_fldAllowCallToTC", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldAllowCallToTC() As Nullable(Of Boolean)
        Get
            Return Me._fldAllowCallToTC
        End Get
        Set
            If (Me._fldAllowCallToTC.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldAllowCallToTC = value
                Me.SendPropertyChanged("fldAllowCallToTC")
            End If
        End Set
    End Property

    <Column(Storage:="_fldAllowScheduleToTC", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldAllowScheduleToTC() As Nullable(Of Boolean)
        Get
            Return Me._fldAllowScheduleToTC
        End Get
        Set
            If (Me._fldAllowScheduleToTC.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldAllowScheduleToTC = value
                Me.SendPropertyChanged("fldAllowScheduleToTC")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The signature image has no size limit in the mapping. Comparison is by content, as with the
    ''' row version.
    ''' </summary>
    <Column(Storage:="_fldSignatureGraphic", DbType:="VarBinary(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldSignatureGraphic() As Binary
        Get
            Return Me._fldSignatureGraphic
        End Get
        Set
            ' Object.Equals handles Nothing on either side. Clearing an image that was never set
            ' raises nothing, while clearing a loaded image raises both events and writes NULL.
            If (Object.Equals(Me._fldSignatureGraphic, value) = false) Then
                Me.SendPropertyChanging
                Me._fldSignatureGraphic = value
                Me.SendPropertyChanged("fldSignatureGraphic")
            End If
        End Set
    End Property

    ''' <summary>
    ''' At most 50 characters.
    ''' </summary>
    <Column(Storage:="_fldSignatureText", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldSignatureText() As String
        Get
            Return Me._fldSignatureText
        End Get
        Set
            ' This is stored apart from fldSignatureGraphic. Neither setter touches the other
            ' field, so a record may hold the text, the image, both or neither.
            If (String.Equals(Me._fldSignatureText, value) = false) Then
                Me.SendPropertyChanging
                Me._fldSignatureText = value
                Me.SendPropertyChanged("fldSignatureText")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This number is stored as is. Nothing here limits it to any range.
    ''' </summary>
    <Column(Storage:="_fldDefaultTab", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldDefaultTab() As Nullable(Of Integer)
        Get
            Return Me._fldDefaultTab
        End Get
        Set
            If (Me._fldDefaultTab.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldDefaultTab = value
                Me.SendPropertyChanged("fldDefaultTab")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like fldPreferredLocation further down, this is an Int column with no association. No
    ''' related row is loaded or looked up when it is read or set.
    ''' </summary>
    <Column(Storage:="_fldStorageInitialLocation", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldStorageInitialLocation() As Nullable(Of Integer)
        Get
            Return Me._fldStorageInitialLocation
        End Get
        Set
            If (Me._fldStorageInitialLocation.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldStorageInitialLocation = value
                Me.SendPropertyChanged("fldStorageInitialLocation")
            End If
        End Set
    End Property

    <Column(Storage:="_fldTimeCardSummaryListExpandNotes", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldTimeCardSummaryListExpandNotes() As Nullable(Of Boolean)
        Get
            Return Me._fldTimeCardSummaryListExpandNotes
        End Get
        Set
            If (Me._fldTimeCardSummaryListExpandNotes.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldTimeCardSummaryListExpandNotes = value
                Me.SendPropertyChanged("fldTimeCardSummaryListExpandNotes")
            End If
        End Set
    End Property

    <Column(Storage:="_fldTimeCardSummaryListExpandCombos", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldTimeCardSummaryListExpandCombos() As Nullable(Of Boolean)
        Get
            Return Me._fldTimeCardSummaryListExpandCombos
        End Get
        Set
            If (Me._fldTimeCardSummaryListExpandCombos.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldTimeCardSummaryListExpandCombos = value
                Me.SendPropertyChanged("fldTimeCardSummaryListExpandCombos")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This ID is a plain column with no association. The related row is not loaded, and its
    ''' existence is not checked here.
    ''' </summary>
    <Column(Storage:="_fldEmployeeWCDefaultID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldEmployeeWCDefaultID() As Nullable(Of Integer)
        Get
            Return Me._fldEmployeeWCDefaultID
        End Get
        Set
            If (Me._fldEmployeeWCDefaultID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldEmployeeWCDefaultID = value
                Me.SendPropertyChanged("fldEmployeeWCDefaultID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldTimeCardSummaryListPopulateTime", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldTimeCardSummaryListPopulateTime() As Nullable(Of Boolean)
        Get
            Return Me._fldTimeCardSummaryListPopulateTime
        End Get
        Set
            If (Me._fldTimeCardSummaryListPopulateTime.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldTimeCardSummaryListPopulateTime = value
                Me.SendPropertyChanged("fldTimeCardSummaryListPopulateTime")
            End If
        End Set
    End Property

    <Column(Storage:="_fldTimeCardSummaryListShowDate", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldTimeCardSummaryListShowDate() As Nullable(Of Boolean)
        Get
            Return Me._fldTimeCardSummaryListShowDate
        End Get
        Set
            If (Me._fldTimeCardSummaryListShowDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldTimeCardSummaryListShowDate = value
                Me.SendPropertyChanged("fldTimeCardSummaryListShowDate")
            End If
        End Set
    End Property

    <Column(Storage:="_fldTimeCardSummaryListShowRate", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldTimeCardSummaryListShowRate() As Nullable(Of Boolean)
        Get
            Return Me._fldTimeCardSummaryListShowRate
        End Get
        Set
            If (Me._fldTimeCardSummaryListShowRate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldTimeCardSummaryListShowRate = value
                Me.SendPropertyChanged("fldTimeCardSummaryListShowRate")
            End If
        End Set
    End Property

    <Column(Storage:="_fldPalmPilotAccountManagerFlag", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPalmPilotAccountManagerFlag() As Nullable(Of Boolean)
        Get
            Return Me._fldPalmPilotAccountManagerFlag
        End Get
        Set
            If (Me._fldPalmPilotAccountManagerFlag.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldPalmPilotAccountManagerFlag = value
                Me.SendPropertyChanged("fldPalmPilotAccountManagerFlag")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Setting this leaves fldLoginName and fldPassword untouched.
    ''' </summary>
    <Column(Storage:="_fldLoginAutomatically", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldLoginAutomatically() As Nullable(Of Boolean)
        Get
            Return Me._fldLoginAutomatically
        End Get
        Set
            If (Me._fldLoginAutomatically.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldLoginAutomatically = value
                Me.SendPropertyChanged("fldLoginAutomatically")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Exactly one character at most. Anything longer reaches the database unchecked.
    ''' </summary>
    <Column(Storage:="_fldMiddleInitial", DbType:="NVarChar(1)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldMiddleInitial() As String
        Get
            Return Me._fldMiddleInitial
        End Get
        Set
            ' For example, "J." is two characters, already one more than the column allows. A
            ' single character outside the Basic Multilingual Plane also needs two positions. The
            ' setter stores either value and raises both events all the same.
            If (String.Equals(Me._fldMiddleInitial, value) = false) Then
                Me.SendPropertyChanging
                Me._fldMiddleInitial = value
                Me.SendPropertyChanged("fldMiddleInitial")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This flag and the Add/Edit/Del flags that follow are independent nullable bits. This class
    ''' never combines them or derives one from another, and each can be True, False or Nothing.
    ''' </summary>
    <Column(Storage:="_fldContactAdd", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldContactAdd() As Nullable(Of Boolean)
        Get
            Return Me._fldContactAdd
        End Get
        Set
            ' When several of these flags change in one edit, each setter raises PropertyChanging.
            ' The change tracker copies the record only on the first notice, so every flag is
            ' later compared with its value from before the whole edit.
            If (Me._fldContactAdd.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldContactAdd = value
                Me.SendPropertyChanged("fldContactAdd")
            End If
        End Set
    End Property

    <Column(Storage:="_fldContactEdit", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldContactEdit() As Nullable(Of Boolean)
        Get
            Return Me._fldContactEdit
        End Get
        Set
            If (Me._fldContactEdit.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldContactEdit = value
                Me.SendPropertyChanged("fldContactEdit")
            End If
        End Set
    End Property

    <Column(Storage:="_fldContactDel", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldContactDel() As Nullable(Of Boolean)
        Get
            Return Me._fldContactDel
        End Get
        Set
            If (Me._fldContactDel.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldContactDel = value
                Me.SendPropertyChanged("fldContactDel")
            End If
        End Set
    End Property

    <Column(Storage:="_fldAltAdd", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldAltAdd() As Nullable(Of Boolean)
        Get
            Return Me._fldAltAdd
        End Get
        Set
            If (Me._fldAltAdd.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldAltAdd = value
                Me.SendPropertyChanged("fldAltAdd")
            End If
        End Set
    End Property

    <Column(Storage:="_fldAltEdit", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldAltEdit() As Nullable(Of Boolean)
        Get
            Return Me._fldAltEdit
        End Get
        Set
            If (Me._fldAltEdit.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldAltEdit = value
                Me.SendPropertyChanged("fldAltEdit")
            End If
        End Set
    End Property

    <Column(Storage:="_fldAltDel", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldAltDel() As Nullable(Of Boolean)
        Get
            Return Me._fldAltDel
        End Get
        Set
            If (Me._fldAltDel.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldAltDel = value
                Me.SendPropertyChanged("fldAltDel")
            End If
        End Set
    End Property

    <Column(Storage:="_fldPersonalAdd", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPersonalAdd() As Nullable(Of Boolean)
        Get
            Return Me._fldPersonalAdd
        End Get
        Set
            If (Me._fldPersonalAdd.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldPersonalAdd = value
                Me.SendPropertyChanged("fldPersonalAdd")
            End If
        End Set
    End Property

    <Column(Storage:="_fldPersonalEdit", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPersonalEdit() As Nullable(Of Boolean)
        Get
            Return Me._fldPersonalEdit
        End Get
        Set
            If (Me._fldPersonalEdit.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldPersonalEdit = value
                Me.SendPropertyChanged("fldPersonalEdit")
            End If
        End Set
    End Property

    <Column(Storage:="_fldPersonalDel", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPersonalDel() As Nullable(Of Boolean)
        Get
            Return Me._fldPersonalDel
        End Get
        Set
            If (Me._fldPersonalDel.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldPersonalDel = value
                Me.SendPropertyChanged("fldPersonalDel")
            End If
        End Set
    End Property

    <Column(Storage:="_fldLinkAdd", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldLinkAdd() As Nullable(Of Boolean)
        Get
            Return Me._fldLinkAdd
        End Get
        Set
            If (Me._fldLinkAdd.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldLinkAdd = value
                Me.SendPropertyChanged("fldLinkAdd")
            End If
        End Set
    End Property

    <Column(Storage:="_fldLinkDel", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldLinkDel() As Nullable(Of Boolean)
        Get
            Return Me._fldLinkDel
        End Get
        Set
            If (Me._fldLinkDel.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldLinkDel = value
                Me.SendPropertyChanged("fldLinkDel")
            End If
        End Set
    End Property

    <Column(Storage:="_fldNotesAdd", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldNotesAdd() As Nullable(Of Boolean)
        Get
            Return Me._fldNotesAdd
        End Get
        Set
            If (Me._fldNotesAdd.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldNotesAdd = value
                Me.SendPropertyChanged("fldNotesAdd")
            End If
        End Set
    End Property

    <Column(Storage:="_fldNotesEdit", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldNotesEdit() As Nullable(Of Boolean)
        Get
            Return Me._fldNotesEdit
        End Get
        Set
            If (Me._fldNotesEdit.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldNotesEdit = value
                Me.SendPropertyChanged("fldNotesEdit")
            End If
        End Set
    End Property

    <Column(Storage:="_fldNotesDel", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldNotesDel() As Nullable(Of Boolean)
        Get
            Return Me._fldNotesDel
        End Get
        Set
            If (Me._fldNotesDel.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldNotesDel = value
                Me.SendPropertyChanged("fldNotesDel")
            End If
        End Set
    End Property

    <Column(Storage:="_fldToDosAdd", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDosAdd() As Nullable(Of Boolean)
        Get
            Return Me._fldToDosAdd
        End Get
        Set
            If (Me._fldToDosAdd.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDosAdd = value
                Me.SendPropertyChanged("fldToDosAdd")
            End If
        End Set
    End Property

    <Column(Storage:="_fldToDosEdit", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDosEdit() As Nullable(Of Boolean)
        Get
            Return Me._fldToDosEdit
        End Get
        Set
            If (Me._fldToDosEdit.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDosEdit = value
                Me.SendPropertyChanged("fldToDosEdit")
            End If
        End Set
    End Property

    <Column(Storage:="_fldToDosDel", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDosDel() As Nullable(Of Boolean)
        Get
            Return Me._fldToDosDel
        End Get
        Set
            If (Me._fldToDosDel.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDosDel = value
                Me.SendPropertyChanged("fldToDosDel")
            End If
        End Set
    End Property

    <Column(Storage:="_fldCallsAdd", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldCallsAdd() As Nullable(Of Boolean)
        Get
            Return Me._fldCallsAdd
        End Get
        Set
            If (Me._fldCallsAdd.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldCallsAdd = value
                Me.SendPropertyChanged("fldCallsAdd")
            End If
        End Set
    End Property

    <Column(Storage:="_fldCallsEdit", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldCallsEdit() As Nullable(Of Boolean)
        Get
            Return Me._fldCallsEdit
        End Get
        Set
            If (Me._fldCallsEdit.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldCallsEdit = value
                Me.SendPropertyChanged("fldCallsEdit")
            End If
        End Set
    End Property

    <Column(Storage:="_fldCallsDel", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldCallsDel() As Nullable(Of Boolean)
        Get
            Return Me._fldCallsDel
        End Get
        Set
            If (Me._fldCallsDel.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldCallsDel = value
                Me.SendPropertyChanged("fldCallsDel")
            End If
        End Set
    End Property

    <Column(Storage:="_fldScheduleAdd", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldScheduleAdd() As Nullable(Of Boolean)
        Get
            Return Me._fldScheduleAdd
        End Get
        Set
            If (Me._fldScheduleAdd.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldScheduleAdd = value
                Me.SendPropertyChanged("fldScheduleAdd")
            End If
        End Set
    End Property

    <Column(Storage:="_fldScheduleEdit", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldScheduleEdit() As Nullable(Of Boolean)
        Get
            Return Me._fldScheduleEdit
        End Get
        Set
            If (Me._fldScheduleEdit.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldScheduleEdit = value
                Me.SendPropertyChanged("fldScheduleEdit")
            End If
        End Set
    End Property

    <Column(Storage:="_fldScheduleDel", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldScheduleDel() As Nullable(Of Boolean)
        Get
            Return Me._fldScheduleDel
        End Get
        Set
            If (Me._fldScheduleDel.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldScheduleDel = value
                Me.SendPropertyChanged("fldScheduleDel")
            End If
        End Set
    End Property

    <Column(Storage:="_fldProjectAdd", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldProjectAdd() As Nullable(Of Boolean)
        Get
            Return Me._fldProjectAdd
        End Get
        Set
            If (Me._fldProjectAdd.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldProjectAdd = value
                Me.SendPropertyChanged("fldProjectAdd")
            End If
        End Set
    End Property

    <Column(Storage:="_fldProjectEdit", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldProjectEdit() As Nullable(Of Boolean)
        Get
            Return Me._fldProjectEdit
        End Get
        Set
            If (Me._fldProjectEdit.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldProjectEdit = value
                Me.SendPropertyChanged("fldProjectEdit")
            End If
        End Set
    End Property

    <Column(Storage:="_fldProjectDel", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldProjectDel() As Nullable(Of Boolean)
        Get
            Return Me._fldProjectDel
        End Get
        Set
            If (Me._fldProjectDel.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldProjectDel = value
                Me.SendPropertyChanged("fldProjectDel")
            End If
        End Set
    End Property

    <Column(Storage:="_fldRecordsAdd", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldRecordsAdd() As Nullable(Of Boolean)
        Get
            Return Me._fldRecordsAdd
        End Get
        Set
            If (Me._fldRecordsAdd.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldRecordsAdd = value
                Me.SendPropertyChanged("fldRecordsAdd")
            End If
        End Set
    End Property

    <Column(Storage:="_fldRecordsEdit", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldRecordsEdit() As Nullable(Of Boolean)
        Get
            Return Me._fldRecordsEdit
        End Get
        Set
            If (Me._fldRecordsEdit.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldRecordsEdit = value
                Me.SendPropertyChanged("fldRecordsEdit")
            End If
        End Set
    End Property

    <Column(Storage:="_fldRecordsDel", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldRecordsDel() As Nullable(Of Boolean)
        Get
            Return Me._fldRecordsDel
        End Get
        Set
            If (Me._fldRecordsDel.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldRecordsDel = value
                Me.SendPropertyChanged("fldRecordsDel")
            End If
        End Set
    End Property

    ''' <summary>
    ''' These three general Add/Edit/Del flags are stored alongside the per-area flags. Nothing here
    ''' links them to the others.
    ''' </summary>
    <Column(Storage:="_fldAllowAdd", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldAllowAdd() As Nullable(Of Boolean)
        Get
            Return Me._fldAllowAdd
        End Get
        Set
            If (Me._fldAllowAdd.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldAllowAdd = value
                Me.SendPropertyChanged("fldAllowAdd")
            End If
        End Set
    End Property

    <Column(Storage:="_fldAllowEdit", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldAllowEdit() As Nullable(Of Boolean)
        Get
            Return Me._fldAllowEdit
        End Get
        Set
            If (Me._fldAllowEdit.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldAllowEdit = value
                Me.SendPropertyChanged("fldAllowEdit")
            End If
        End Set
    End Property

    <Column(Storage:="_fldAllowDel", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldAllowDel() As Nullable(Of Boolean)
        Get
            Return Me._fldAllowDel
        End Get
        Set
            If (Me._fldAllowDel.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldAllowDel = value
                Me.SendPropertyChanged("fldAllowDel")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This flag sits beside fldContactAdd, fldContactEdit, fldContactDel, fldContactReports and
    ''' fldContactFinancialInfo. None of these six is set from another.
    ''' </summary>
    <Column(Storage:="_fldContactClientServices", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldContactClientServices() As Nullable(Of Boolean)
        Get
            Return Me._fldContactClientServices
        End Get
        Set
            If (Me._fldContactClientServices.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldContactClientServices = value
                Me.SendPropertyChanged("fldContactClientServices")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This sits beside fldNotesAdd, fldNotesEdit, fldNotesDel and fldNotesTimeCard. Each setter
    ''' changes only its own column.
    ''' </summary>
    <Column(Storage:="_fldNotesHistory", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldNotesHistory() As Nullable(Of Boolean)
        Get
            Return Me._fldNotesHistory
        End Get
        Set
            If (Me._fldNotesHistory.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldNotesHistory = value
                Me.SendPropertyChanged("fldNotesHistory")
            End If
        End Set
    End Property

    ''' <summary>
    ''' fldToDosTransfer starts three triples of Transfer, TimeCard and History flags, for to-dos,
    ''' calls and schedules in that order. Each of the nine is a separate column with its own
    ''' setter.
    ''' </summary>
    <Column(Storage:="_fldToDosTransfer", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDosTransfer() As Nullable(Of Boolean)
        Get
            Return Me._fldToDosTransfer
        End Get
        Set
            If (Me._fldToDosTransfer.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDosTransfer = value
                Me.SendPropertyChanged("fldToDosTransfer")
            End If
        End Set
    End Property

    <Column(Storage:="_fldToDosTimeCard", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDosTimeCard() As Nullable(Of Boolean)
        Get
            Return Me._fldToDosTimeCard
        End Get
        Set
            If (Me._fldToDosTimeCard.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDosTimeCard = value
                Me.SendPropertyChanged("fldToDosTimeCard")
            End If
        End Set
    End Property

    <Column(Storage:="_fldToDosHistory", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldToDosHistory() As Nullable(Of Boolean)
        Get
            Return Me._fldToDosHistory
        End Get
        Set
            If (Me._fldToDosHistory.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldToDosHistory = value
                Me.SendPropertyChanged("fldToDosHistory")
            End If
        End Set
    End Property

    <Column(Storage:="_fldCallsTransfer", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldCallsTransfer() As Nullable(Of Boolean)
        Get
            Return Me._fldCallsTransfer
        End Get
        Set
            If (Me._fldCallsTransfer.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldCallsTransfer = value
                Me.SendPropertyChanged("fldCallsTransfer")
            End If
        End Set
    End Property

    <Column(Storage:="_fldCallsTimeCard", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldCallsTimeCard() As Nullable(Of Boolean)
        Get
            Return Me._fldCallsTimeCard
        End Get
        Set
            If (Me._fldCallsTimeCard.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldCallsTimeCard = value
                Me.SendPropertyChanged("fldCallsTimeCard")
            End If
        End Set
    End Property

    <Column(Storage:="_fldCallsHistory", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldCallsHistory() As Nullable(Of Boolean)
        Get
            Return Me._fldCallsHistory
        End Get
        Set
            If (Me._fldCallsHistory.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldCallsHistory = value
                Me.SendPropertyChanged("fldCallsHistory")
            End If
        End Set
    End Property

    <Column(Storage:="_fldScheduleTransfer", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldScheduleTransfer() As Nullable(Of Boolean)
        Get
            Return Me._fldScheduleTransfer
        End Get
        Set
            If (Me._fldScheduleTransfer.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldScheduleTransfer = value
                Me.SendPropertyChanged("fldScheduleTransfer")
            End If
        End Set
    End Property

    <Column(Storage:="_fldScheduleTimeCard", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldScheduleTimeCard() As Nullable(Of Boolean)
        Get
            Return Me._fldScheduleTimeCard
        End Get
        Set
            If (Me._fldScheduleTimeCard.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldScheduleTimeCard = value
                Me.SendPropertyChanged("fldScheduleTimeCard")
            End If
        End Set
    End Property

    <Column(Storage:="_fldScheduleHistory", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldScheduleHistory() As Nullable(Of Boolean)
        Get
            Return Me._fldScheduleHistory
        End Get
        Set
            If (Me._fldScheduleHistory.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldScheduleHistory = value
                Me.SendPropertyChanged("fldScheduleHistory")
            End If
        End Set
    End Property

    ''' <summary>
    ''' fldProjectPostStatus begins eight project flags that end at fldProjectEstimateProcessing.
    ''' They are separate from fldProjectAdd, fldProjectEdit, fldProjectDel and fldProjectManager,
    ''' and none is set from another.
    ''' </summary>
    <Column(Storage:="_fldProjectPostStatus", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldProjectPostStatus() As Nullable(Of Boolean)
        Get
            Return Me._fldProjectPostStatus
        End Get
        Set
            If (Me._fldProjectPostStatus.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldProjectPostStatus = value
                Me.SendPropertyChanged("fldProjectPostStatus")
            End If
        End Set
    End Property

    <Column(Storage:="_fldProjectTimeCard", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldProjectTimeCard() As Nullable(Of Boolean)
        Get
            Return Me._fldProjectTimeCard
        End Get
        Set
            If (Me._fldProjectTimeCard.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldProjectTimeCard = value
                Me.SendPropertyChanged("fldProjectTimeCard")
            End If
        End Set
    End Property

    <Column(Storage:="_fldProjectStatusHistory", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldProjectStatusHistory() As Nullable(Of Boolean)
        Get
            Return Me._fldProjectStatusHistory
        End Get
        Set
            If (Me._fldProjectStatusHistory.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldProjectStatusHistory = value
                Me.SendPropertyChanged("fldProjectStatusHistory")
            End If
        End Set
    End Property

    <Column(Storage:="_fldProjectManage", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldProjectManage() As Nullable(Of Boolean)
        Get
            Return Me._fldProjectManage
        End Get
        Set
            If (Me._fldProjectManage.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldProjectManage = value
                Me.SendPropertyChanged("fldProjectManage")
            End If
        End Set
    End Property

    <Column(Storage:="_fldProjectReports", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldProjectReports() As Nullable(Of Boolean)
        Get
            Return Me._fldProjectReports
        End Get
        Set
            If (Me._fldProjectReports.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldProjectReports = value
                Me.SendPropertyChanged("fldProjectReports")
            End If
        End Set
    End Property

    <Column(Storage:="_fldProjectDelivery", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldProjectDelivery() As Nullable(Of Boolean)
        Get
            Return Me._fldProjectDelivery
        End Get
        Set
            If (Me._fldProjectDelivery.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldProjectDelivery = value
                Me.SendPropertyChanged("fldProjectDelivery")
            End If
        End Set
    End Property

    <Column(Storage:="_fldProjectList", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldProjectList() As Nullable(Of Boolean)
        Get
            Return Me._fldProjectList
        End Get
        Set
            If (Me._fldProjectList.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldProjectList = value
                Me.SendPropertyChanged("fldProjectList")
            End If
        End Set
    End Property

    <Column(Storage:="_fldProjectEstimateProcessing", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldProjectEstimateProcessing() As Nullable(Of Boolean)
        Get
            Return Me._fldProjectEstimateProcessing
        End Get
        Set
            If (Me._fldProjectEstimateProcessing.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldProjectEstimateProcessing = value
                Me.SendPropertyChanged("fldProjectEstimateProcessing")
            End If
        End Set
    End Property

    ''' <summary>
    ''' fldBillingWIP, fldBillingInvoicing and fldBillingReceivables, with fldBillingReports further
    ''' down, are stored apart from fldBillingManager. Setting any one of them leaves the others
    ''' unchanged.
    ''' </summary>
    <Column(Storage:="_fldBillingWIP", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldBillingWIP() As Nullable(Of Boolean)
        Get
            Return Me._fldBillingWIP
        End Get
        Set
            If (Me._fldBillingWIP.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldBillingWIP = value
                Me.SendPropertyChanged("fldBillingWIP")
            End If
        End Set
    End Property

    <Column(Storage:="_fldBillingInvoicing", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldBillingInvoicing() As Nullable(Of Boolean)
        Get
            Return Me._fldBillingInvoicing
        End Get
        Set
            If (Me._fldBillingInvoicing.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldBillingInvoicing = value
                Me.SendPropertyChanged("fldBillingInvoicing")
            End If
        End Set
    End Property

    <Column(Storage:="_fldBillingReceivables", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldBillingReceivables() As Nullable(Of Boolean)
        Get
            Return Me._fldBillingReceivables
        End Get
        Set
            If (Me._fldBillingReceivables.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldBillingReceivables = value
                Me.SendPropertyChanged("fldBillingReceivables")
            End If
        End Set
    End Property

    ''' <summary>
    ''' fldRecordsBox, fldRecordsManage and fldRecordsReports are separate from fldRecordsAdd,
    ''' fldRecordsEdit, fldRecordsDel and fldRecordsManager. No member links them.
    ''' </summary>
    <Column(Storage:="_fldRecordsBox", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldRecordsBox() As Nullable(Of Boolean)
        Get
            Return Me._fldRecordsBox
        End Get
        Set
            If (Me._fldRecordsBox.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldRecordsBox = value
                Me.SendPropertyChanged("fldRecordsBox")
            End If
        End Set
    End Property

    <Column(Storage:="_fldRecordsManage", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldRecordsManage() As Nullable(Of Boolean)
        Get
            Return Me._fldRecordsManage
        End Get
        Set
            If (Me._fldRecordsManage.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldRecordsManage = value
                Me.SendPropertyChanged("fldRecordsManage")
            End If
        End Set
    End Property

    <Column(Storage:="_fldRecordsReports", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldRecordsReports() As Nullable(Of Boolean)
        Get
            Return Me._fldRecordsReports
        End Get
        Set
            If (Me._fldRecordsReports.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldRecordsReports = value
                Me.SendPropertyChanged("fldRecordsReports")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This flag is stored independently of fldAdmin and fldSuperUser. Setting one leaves the
    ''' others unchanged.
    ''' </summary>
    <Column(Storage:="_fldSuperAdmin", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldSuperAdmin() As Nullable(Of Boolean)
        Get
            Return Me._fldSuperAdmin
        End Get
        Set
            If (Me._fldSuperAdmin.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldSuperAdmin = value
                Me.SendPropertyChanged("fldSuperAdmin")
            End If
        End Set
    End Property

    <Column(Storage:="_fldSuperUser", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldSuperUser() As Nullable(Of Boolean)
        Get
            Return Me._fldSuperUser
        End Get
        Set
            If (Me._fldSuperUser.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldSuperUser = value
                Me.SendPropertyChanged("fldSuperUser")
            End If
        End Set
    End Property

    ''' <summary>
    ''' fldDocumentCreate begins six document flags that run through fldDocumentReports.
    ''' fldDocumentEmail, fldDocumentTimeCard, fldDocumentPostStatus, fldDocumentManager and
    ''' fldDocumentReviewManager come further down. All of them are independent nullable bits.
    ''' </summary>
    <Column(Storage:="_fldDocumentCreate", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldDocumentCreate() As Nullable(Of Boolean)
        Get
            Return Me._fldDocumentCreate
        End Get
        Set
            If (Me._fldDocumentCreate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldDocumentCreate = value
                Me.SendPropertyChanged("fldDocumentCreate")
            End If
        End Set
    End Property

    <Column(Storage:="_fldDocumentDelete", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldDocumentDelete() As Nullable(Of Boolean)
        Get
            Return Me._fldDocumentDelete
        End Get
        Set
            If (Me._fldDocumentDelete.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldDocumentDelete = value
                Me.SendPropertyChanged("fldDocumentDelete")
            End If
        End Set
    End Property

    <Column(Storage:="_fldDocumentDetails", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldDocumentDetails() As Nullable(Of Boolean)
        Get
            Return Me._fldDocumentDetails
        End Get
        Set
            If (Me._fldDocumentDetails.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldDocumentDetails = value
                Me.SendPropertyChanged("fldDocumentDetails")
            End If
        End Set
    End Property

    <Column(Storage:="_fldDocumentAdd", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldDocumentAdd() As Nullable(Of Boolean)
        Get
            Return Me._fldDocumentAdd
        End Get
        Set
            If (Me._fldDocumentAdd.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldDocumentAdd = value
                Me.SendPropertyChanged("fldDocumentAdd")
            End If
        End Set
    End Property

    <Column(Storage:="_fldDocumentCopyFile", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldDocumentCopyFile() As Nullable(Of Boolean)
        Get
            Return Me._fldDocumentCopyFile
        End Get
        Set
            If (Me._fldDocumentCopyFile.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldDocumentCopyFile = value
                Me.SendPropertyChanged("fldDocumentCopyFile")
            End If
        End Set
    End Property

    <Column(Storage:="_fldDocumentReports", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldDocumentReports() As Nullable(Of Boolean)
        Get
            Return Me._fldDocumentReports
        End Get
        Set
            If (Me._fldDocumentReports.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldDocumentReports = value
                Me.SendPropertyChanged("fldDocumentReports")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This combined name is a stored column of at most 50 characters. Setting it does not change
    ''' fldFirstName or fldLastName, and changing those does not update it.
    ''' </summary>
    <Column(Storage:="_FullName", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property FullName() As String
        Get
            Return Me._FullName
        End Get
        Set
            ' Assigning this raises events named "FullName" only, so a control bound to
            ' fldFirstName or fldLastName is not refreshed. Setting those name parts raises
            ' nothing for FullName either.
            If (String.Equals(Me._FullName, value) = false) Then
                Me.SendPropertyChanging
                Me._FullName = value
                Me.SendPropertyChanged("FullName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is a stored column of at most 50 characters. It is not recalculated from the name parts
    ''' in this class.
    ''' </summary>
    <Column(Storage:="_LastFirstName", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property LastFirstName() As String
        Get
            Return Me._LastFirstName
        End Get
        Set
            If (String.Equals(Me._LastFirstName, value) = false) Then
                Me.SendPropertyChanging
                Me._LastFirstName = value
                Me.SendPropertyChanged("LastFirstName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is a stored column of at most 50 characters. It is not recalculated from the name parts
    ''' in this class.
    ''' </summary>
    <Column(Storage:="_FirstInitialLastName", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property FirstInitialLastName() As String
        Get
            Return Me._FirstInitialLastName
        End Get
        Set
            If (String.Equals(Me._FirstInitialLastName, value) = false) Then
                Me.SendPropertyChanging
                Me._FirstInitialLastName = value
                Me.SendPropertyChanged("FirstInitialLastName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is a plain number with no range enforced here.
    ''' </summary>
    <Column(Storage:="_fldTimeSheetPrintInterval", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldTimeSheetPrintInterval() As Nullable(Of Integer)
        Get
            Return Me._fldTimeSheetPrintInterval
        End Get
        Set
            If (Me._fldTimeSheetPrintInterval.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldTimeSheetPrintInterval = value
                Me.SendPropertyChanged("fldTimeSheetPrintInterval")
            End If
        End Set
    End Property

    ''' <summary>
    ''' fldTimeSheetPrintGroupByProjects and fldTimeSheetPrintSubTotalsByDate are separate bits, so
    ''' both can be True at once. Neither is tied to fldTimeSheetPrintInterval.
    ''' </summary>
    <Column(Storage:="_fldTimeSheetPrintGroupByProjects", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldTimeSheetPrintGroupByProjects() As Nullable(Of Boolean)
        Get
            Return Me._fldTimeSheetPrintGroupByProjects
        End Get
        Set
            If (Me._fldTimeSheetPrintGroupByProjects.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldTimeSheetPrintGroupByProjects = value
                Me.SendPropertyChanged("fldTimeSheetPrintGroupByProjects")
            End If
        End Set
    End Property

    <Column(Storage:="_fldTimeSheetPrintSubTotalsByDate", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldTimeSheetPrintSubTotalsByDate() As Nullable(Of Boolean)
        Get
            Return Me._fldTimeSheetPrintSubTotalsByDate
        End Get
        Set
            If (Me._fldTimeSheetPrintSubTotalsByDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldTimeSheetPrintSubTotalsByDate = value
                Me.SendPropertyChanged("fldTimeSheetPrintSubTotalsByDate")
            End If
        End Set
    End Property

    <Column(Storage:="_fldDocumentEmail", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldDocumentEmail() As Nullable(Of Boolean)
        Get
            Return Me._fldDocumentEmail
        End Get
        Set
            If (Me._fldDocumentEmail.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldDocumentEmail = value
                Me.SendPropertyChanged("fldDocumentEmail")
            End If
        End Set
    End Property

    <Column(Storage:="_fldDocumentTimeCard", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldDocumentTimeCard() As Nullable(Of Boolean)
        Get
            Return Me._fldDocumentTimeCard
        End Get
        Set
            If (Me._fldDocumentTimeCard.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldDocumentTimeCard = value
                Me.SendPropertyChanged("fldDocumentTimeCard")
            End If
        End Set
    End Property

    <Column(Storage:="_fldDocumentPostStatus", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldDocumentPostStatus() As Nullable(Of Boolean)
        Get
            Return Me._fldDocumentPostStatus
        End Get
        Set
            If (Me._fldDocumentPostStatus.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldDocumentPostStatus = value
                Me.SendPropertyChanged("fldDocumentPostStatus")
            End If
        End Set
    End Property

    <Column(Storage:="_fldDocumentManager", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldDocumentManager() As Nullable(Of Boolean)
        Get
            Return Me._fldDocumentManager
        End Get
        Set
            If (Me._fldDocumentManager.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldDocumentManager = value
                Me.SendPropertyChanged("fldDocumentManager")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money holds four decimal places, so the database rounds any extra precision. For example,
    ''' 12.34567 is stored as 12.3457.
    ''' </summary>
    <Column(Storage:="_fldEmployeeBurden", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldEmployeeBurden() As Nullable(Of Decimal)
        Get
            Return Me._fldEmployeeBurden
        End Get
        Set
            ' Decimal equality ignores trailing zeros. Setting 12.50 over a stored 12.5 therefore
            ' raises no events and leaves the record unchanged.
            If (Me._fldEmployeeBurden.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldEmployeeBurden = value
                Me.SendPropertyChanged("fldEmployeeBurden")
            End If
        End Set
    End Property

    <Column(Storage:="_fldShowTips", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldShowTips() As Nullable(Of Boolean)
        Get
            Return Me._fldShowTips
        End Get
        Set
            If (Me._fldShowTips.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldShowTips = value
                Me.SendPropertyChanged("fldShowTips")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This ID is a plain column with no association. The matching row is not checked or loaded.
    ''' </summary>
    <Column(Storage:="_fldScheduleTypeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldScheduleTypeID() As Nullable(Of Integer)
        Get
            Return Me._fldScheduleTypeID
        End Get
        Set
            If (Me._fldScheduleTypeID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldScheduleTypeID = value
                Me.SendPropertyChanged("fldScheduleTypeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The width and height are separate columns, and nothing here keeps them in proportion or
    ''' within any range.
    ''' </summary>
    <Column(Storage:="_fldImagerWidth", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldImagerWidth() As Nullable(Of Integer)
        Get
            Return Me._fldImagerWidth
        End Get
        Set
            ' Width and height each raise their own pair of events. A caller that changes both
            ' produces two pairs, one per column, in the order it sets them.
            If (Me._fldImagerWidth.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldImagerWidth = value
                Me.SendPropertyChanged("fldImagerWidth")
            End If
        End Set
    End Property

    <Column(Storage:="_fldImagerHeight", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldImagerHeight() As Nullable(Of Integer)
        Get
            Return Me._fldImagerHeight
        End Get
        Set
            If (Me._fldImagerHeight.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldImagerHeight = value
                Me.SendPropertyChanged("fldImagerHeight")
            End If
        End Set
    End Property

    <Column(Storage:="_fldImagerShowToolbar", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldImagerShowToolbar() As Nullable(Of Boolean)
        Get
            Return Me._fldImagerShowToolbar
        End Get
        Set
            If (Me._fldImagerShowToolbar.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldImagerShowToolbar = value
                Me.SendPropertyChanged("fldImagerShowToolbar")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is a number, not a bit, even though the name reads like a yes/no setting.
    ''' </summary>
    <Column(Storage:="_fldImagerAutoSize", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldImagerAutoSize() As Nullable(Of Integer)
        Get
            Return Me._fldImagerAutoSize
        End Get
        Set
            If (Me._fldImagerAutoSize.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldImagerAutoSize = value
                Me.SendPropertyChanged("fldImagerAutoSize")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Hours and minutes are kept in two independent columns. Nothing here keeps the minutes below
    ''' 60 or converts between the two.
    ''' </summary>
    <Column(Storage:="_fldScheduleDurationHr", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldScheduleDurationHr() As Nullable(Of Integer)
        Get
            Return Me._fldScheduleDurationHr
        End Get
        Set
            ' For example, 90 minutes may be held as 1 hour and 30 minutes, or as 0 hours and 90
            ' minutes. Both are accepted unchanged, so code reading the pair has to total them
            ' itself, here 1 * 60 + 30 = 90.
            If (Me._fldScheduleDurationHr.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldScheduleDurationHr = value
                Me.SendPropertyChanged("fldScheduleDurationHr")
            End If
        End Set
    End Property

    <Column(Storage:="_fldScheduleDurationMin", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldScheduleDurationMin() As Nullable(Of Integer)
        Get
            Return Me._fldScheduleDurationMin
        End Get
        Set
            If (Me._fldScheduleDurationMin.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldScheduleDurationMin = value
                Me.SendPropertyChanged("fldScheduleDurationMin")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is free text of at most 50 characters. The address format is not validated.
    ''' </summary>
    <Column(Storage:="_fldIPAddress", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldIPAddress() As String
        Get
            Return Me._fldIPAddress
        End Get
        Set
            ' Fifty characters is more than the 45 needed for the longest text form of an IPv6
            ' address. Any form of address text therefore fits, although its content is not
            ' checked.
            If (String.Equals(Me._fldIPAddress, value) = false) Then
                Me.SendPropertyChanging
                Me._fldIPAddress = value
                Me.SendPropertyChanged("fldIPAddress")
            End If
        End Set
    End Property

    <Column(Storage:="_fldEmpPopupEstimate", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldEmpPopupEstimate() As Nullable(Of Boolean)
        Get
            Return Me._fldEmpPopupEstimate
        End Get
        Set
            If (Me._fldEmpPopupEstimate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldEmpPopupEstimate = value
                Me.SendPropertyChanged("fldEmpPopupEstimate")
            End If
        End Set
    End Property

    <Column(Storage:="_fldScheduleMultiple", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldScheduleMultiple() As Nullable(Of Boolean)
        Get
            Return Me._fldScheduleMultiple
        End Get
        Set
            If (Me._fldScheduleMultiple.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldScheduleMultiple = value
                Me.SendPropertyChanged("fldScheduleMultiple")
            End If
        End Set
    End Property

    <Column(Storage:="_fldNotesTimeCard", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldNotesTimeCard() As Nullable(Of Boolean)
        Get
            Return Me._fldNotesTimeCard
        End Get
        Set
            If (Me._fldNotesTimeCard.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldNotesTimeCard = value
                Me.SendPropertyChanged("fldNotesTimeCard")
            End If
        End Set
    End Property

    <Column(Storage:="_fldBillingReports", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldBillingReports() As Nullable(Of Boolean)
        Get
            Return Me._fldBillingReports
        End Get
        Set
            If (Me._fldBillingReports.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldBillingReports = value
                Me.SendPropertyChanged("fldBillingReports")
            End If
        End Set
    End Property

    ''' <summary>
    ''' At most 12 characters, stored as text.
    ''' </summary>
    <Column(Storage:="_fldStaffNumber", DbType:="NVarChar(12)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldStaffNumber() As String
        Get
            Return Me._fldStaffNumber
        End Get
        Set
            ' Because this is text, "007" keeps its leading zeros, and "10" comes before "9" in
            ' text order. It is unrelated to fldEmployeeID, which the database assigns.
            If (String.Equals(Me._fldStaffNumber, value) = false) Then
                Me.SendPropertyChanging
                Me._fldStaffNumber = value
                Me.SendPropertyChanged("fldStaffNumber")
            End If
        End Set
    End Property

    <Column(Storage:="_fldTimeCardInsertLongWorkCodeDescription", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldTimeCardInsertLongWorkCodeDescription() As Nullable(Of Boolean)
        Get
            Return Me._fldTimeCardInsertLongWorkCodeDescription
        End Get
        Set
            If (Me._fldTimeCardInsertLongWorkCodeDescription.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldTimeCardInsertLongWorkCodeDescription = value
                Me.SendPropertyChanged("fldTimeCardInsertLongWorkCodeDescription")
            End If
        End Set
    End Property

    <Column(Storage:="_fldContactReports", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldContactReports() As Nullable(Of Boolean)
        Get
            Return Me._fldContactReports
        End Get
        Set
            If (Me._fldContactReports.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldContactReports = value
                Me.SendPropertyChanged("fldContactReports")
            End If
        End Set
    End Property

    <Column(Storage:="_fldActivityListManager", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldActivityListManager() As Nullable(Of Boolean)
        Get
            Return Me._fldActivityListManager
        End Get
        Set
            If (Me._fldActivityListManager.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldActivityListManager = value
                Me.SendPropertyChanged("fldActivityListManager")
            End If
        End Set
    End Property

    ''' <summary>
    ''' At most 32 characters.
    ''' </summary>
    <Column(Storage:="_fldQBListID", DbType:="NVarChar(32)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldQBListID() As String
        Get
            Return Me._fldQBListID
        End Get
        Set
            ' fldQBListID, fldQBEditSequence, fldQBDirty and fldQBErrorDescription are four
            ' separate columns. Setting one does not touch the others; in particular, no setter
            ' here marks fldQBDirty when another column changes.
            If (String.Equals(Me._fldQBListID, value) = false) Then
                Me.SendPropertyChanging
                Me._fldQBListID = value
                Me.SendPropertyChanged("fldQBListID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' At most 16 characters, stored as text even if it holds digits.
    ''' </summary>
    <Column(Storage:="_fldQBEditSequence", DbType:="NVarChar(16)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldQBEditSequence() As String
        Get
            Return Me._fldQBEditSequence
        End Get
        Set
            ' Because this is compared as text, "010" and "10" are different values even though
            ' they read as the same number. Switching between them raises both events.
            If (String.Equals(Me._fldQBEditSequence, value) = false) Then
                Me.SendPropertyChanging
                Me._fldQBEditSequence = value
                Me.SendPropertyChanged("fldQBEditSequence")
            End If
        End Set
    End Property

    <Column(Storage:="_fldQBDirty", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldQBDirty() As Nullable(Of Boolean)
        Get
            Return Me._fldQBDirty
        End Get
        Set
            ' Nothing, False and True are all distinct. A reader that tests only for True treats a
            ' row loaded with NULL the same as False.
            If (Me._fldQBDirty.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldQBDirty = value
                Me.SendPropertyChanged("fldQBDirty")
            End If
        End Set
    End Property

    <Column(Storage:="_fldSubContractor", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldSubContractor() As Nullable(Of Boolean)
        Get
            Return Me._fldSubContractor
        End Get
        Set
            If (Me._fldSubContractor.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldSubContractor = value
                Me.SendPropertyChanged("fldSubContractor")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(MAX), so there is no length limit in the mapping.
    ''' </summary>
    <Column(Storage:="_fldQBErrorDescription", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldQBErrorDescription() As String
        Get
            Return Me._fldQBErrorDescription
        End Get
        Set
            If (String.Equals(Me._fldQBErrorDescription, value) = false) Then
                Me.SendPropertyChanging
                Me._fldQBErrorDescription = value
                Me.SendPropertyChanged("fldQBErrorDescription")
            End If
        End Set
    End Property

    <Column(Storage:="_fldPreferredLocation", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPreferredLocation() As Nullable(Of Integer)
        Get
            Return Me._fldPreferredLocation
        End Get
        Set
            If (Me._fldPreferredLocation.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldPreferredLocation = value
                Me.SendPropertyChanged("fldPreferredLocation")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Money holds four decimal places. For example, 100.12345 is stored as 100.1235.
    ''' </summary>
    <Column(Storage:="_fldBeginningBalance", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldBeginningBalance() As Nullable(Of Decimal)
        Get
            Return Me._fldBeginningBalance
        End Get
        Set
            ' Decimal can hold values far beyond Money's range of about 922 trillion, such as
            ' 1E20. This setter accepts such a value like any other.
            If (Me._fldBeginningBalance.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldBeginningBalance = value
                Me.SendPropertyChanged("fldBeginningBalance")
            End If
        End Set
    End Property

    <Column(Storage:="_fldScheduleReports", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldScheduleReports() As Nullable(Of Boolean)
        Get
            Return Me._fldScheduleReports
        End Get
        Set
            If (Me._fldScheduleReports.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldScheduleReports = value
                Me.SendPropertyChanged("fldScheduleReports")
            End If
        End Set
    End Property

    <Column(Storage:="_fldAllowProjectToTC", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldAllowProjectToTC() As Nullable(Of Boolean)
        Get
            Return Me._fldAllowProjectToTC
        End Get
        Set
            If (Me._fldAllowProjectToTC.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldAllowProjectToTC = value
                Me.SendPropertyChanged("fldAllowProjectToTC")
            End If
        End Set
    End Property

    <Column(Storage:="_fldAllowStatusToTC", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldAllowStatusToTC() As Nullable(Of Boolean)
        Get
            Return Me._fldAllowStatusToTC
        End Get
        Set
            If (Me._fldAllowStatusToTC.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldAllowStatusToTC = value
                Me.SendPropertyChanged("fldAllowStatusToTC")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is a single unbounded text column. The class only stores it and never appends to it or
    ''' formats it.
    ''' </summary>
    <Column(Storage:="_fldAudit", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldAudit() As String
        Get
            Return Me._fldAudit
        End Get
        Set
            ' Each assignment replaces the whole text. To add to it, a caller reads the current
            ' value, appends to it and sets the result, which raises one pair of events for the
            ' column. A record that loaded NULL here starts that read from Nothing.
            If (String.Equals(Me._fldAudit, value) = false) Then
                Me.SendPropertyChanging
                Me._fldAudit = value
                Me.SendPropertyChanged("fldAudit")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This ID is a plain column with no association.
    ''' </summary>
    <Column(Storage:="_fldPortalUserID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPortalUserID() As Nullable(Of Integer)
        Get
            Return Me._fldPortalUserID
        End Get
        Set
            If (Me._fldPortalUserID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldPortalUserID = value
                Me.SendPropertyChanged("fldPortalUserID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The three default IDs for to-dos, calls and appointments are plain columns. None of them is
    ''' tied to fldEmployeeWCDefaultID.
    ''' </summary>
    <Column(Storage:="_fldDefaultToDoWorkCodeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldDefaultToDoWorkCodeID() As Nullable(Of Integer)
        Get
            Return Me._fldDefaultToDoWorkCodeID
        End Get
        Set
            ' Setting Nothing clears the default for this one item type. fldDefaultCallWorkCodeID,
            ' fldDefaultApptWorkCodeID and fldEmployeeWCDefaultID keep their values.
            If (Me._fldDefaultToDoWorkCodeID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldDefaultToDoWorkCodeID = value
                Me.SendPropertyChanged("fldDefaultToDoWorkCodeID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldDefaultCallWorkCodeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldDefaultCallWorkCodeID() As Nullable(Of Integer)
        Get
            Return Me._fldDefaultCallWorkCodeID
        End Get
        Set
            If (Me._fldDefaultCallWorkCodeID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldDefaultCallWorkCodeID = value
                Me.SendPropertyChanged("fldDefaultCallWorkCodeID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldDefaultApptWorkCodeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldDefaultApptWorkCodeID() As Nullable(Of Integer)
        Get
            Return Me._fldDefaultApptWorkCodeID
        End Get
        Set
            If (Me._fldDefaultApptWorkCodeID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldDefaultApptWorkCodeID = value
                Me.SendPropertyChanged("fldDefaultApptWorkCodeID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldTimeCardSummaryListShowStatus", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldTimeCardSummaryListShowStatus() As Nullable(Of Boolean)
        Get
            Return Me._fldTimeCardSummaryListShowStatus
        End Get
        Set
            ' This is the last of the fldTimeCardSummaryList flags. Like the rest, it is only
            ' stored and announced, and setting it changes no other member.
            If (Me._fldTimeCardSummaryListShowStatus.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldTimeCardSummaryListShowStatus = value
                Me.SendPropertyChanged("fldTimeCardSummaryListShowStatus")
            End If
        End Set
    End Property

    <Column(Storage:="_fldContactFinancialInfo", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldContactFinancialInfo() As Nullable(Of Boolean)
        Get
            Return Me._fldContactFinancialInfo
        End Get
        Set
            If (Me._fldContactFinancialInfo.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldContactFinancialInfo = value
                Me.SendPropertyChanged("fldContactFinancialInfo")
            End If
        End Set
    End Property

    <Column(Storage:="_fldDocumentReviewManager", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldDocumentReviewManager() As Nullable(Of Boolean)
        Get
            Return Me._fldDocumentReviewManager
        End Get
        Set
            ' This is stored apart from fldDocumentManager and from the tblDocumentReviews
            ' collection. Setting the flag adds no rows to that collection and removes none.
            If (Me._fldDocumentReviewManager.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldDocumentReviewManager = value
                Me.SendPropertyChanged("fldDocumentReviewManager")
            End If
        End Set
    End Property

    <Column(Storage:="_fldAllowReviewToTC", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldAllowReviewToTC() As Nullable(Of Boolean)
        Get
            Return Me._fldAllowReviewToTC
        End Get
        Set
            If (Me._fldAllowReviewToTC.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldAllowReviewToTC = value
                Me.SendPropertyChanged("fldAllowReviewToTC")
            End If
        End Set
    End Property

    <Column(Storage:="_fldEmpPopupReview", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldEmpPopupReview() As Nullable(Of Boolean)
        Get
            Return Me._fldEmpPopupReview
        End Get
        Set
            If (Me._fldEmpPopupReview.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldEmpPopupReview = value
                Me.SendPropertyChanged("fldEmpPopupReview")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the row version. The database changes it on every insert and update. AutoSync.Always
    ''' reads it back after each submit, so the in-memory copy matches the row. Because IsVersion is
    ''' set, the stored value is what an update or delete is checked against. If another writer
    ''' saved the row in between, the check fails and SubmitChanges reports a change conflict. The
    ''' database sets the column, so a value assigned here is not written. It does, however, change
    ''' what the next update is compared with.
    ''' </summary>
    <Column(Storage:="_SSMA_TimeStamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=false, IsDbGenerated:=true, IsVersion:=true, UpdateCheck:=UpdateCheck.Never)>  _
    Public Property SSMA_TimeStamp() As Binary
        Get
            ' Returns Nothing for a record that was never inserted. Once an insert or update has
            ' been submitted, it holds the version that AutoSync read back.
            Return Me._SSMA_TimeStamp
        End Get
        Set
            ' Object.Equals reaches Binary's own equality, which compares contents. A new Binary
            ' holding the same bytes counts as no change.
            If (Object.Equals(Me._SSMA_TimeStamp, value) = false) Then
                Me.SendPropertyChanging
                Me._SSMA_TimeStamp = value
                Me.SendPropertyChanged("SSMA_TimeStamp")
            End If
        End Set
    End Property

    <Column(Storage:="_fldDisplayBalloonsForNewEvents", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldDisplayBalloonsForNewEvents() As Nullable(Of Boolean)
        Get
            Return Me._fldDisplayBalloonsForNewEvents
        End Get
        Set
            If (Me._fldDisplayBalloonsForNewEvents.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldDisplayBalloonsForNewEvents = value
                Me.SendPropertyChanged("fldDisplayBalloonsForNewEvents")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The fldOutlookSync flags from here through fldOutlookSyncCategories, with
    ''' fldOutlookSyncInterval among them, are stored independently. fldOutlookSyncAutoEnabled
    ''' neither gates nor changes any of the others in this class.
    ''' </summary>
    <Column(Storage:="_fldOutlookSyncContacts", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldOutlookSyncContacts() As Nullable(Of Boolean)
        Get
            Return Me._fldOutlookSyncContacts
        End Get
        Set
            If (Me._fldOutlookSyncContacts.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldOutlookSyncContacts = value
                Me.SendPropertyChanged("fldOutlookSyncContacts")
            End If
        End Set
    End Property

    <Column(Storage:="_fldOutlookSyncCalls", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldOutlookSyncCalls() As Nullable(Of Boolean)
        Get
            Return Me._fldOutlookSyncCalls
        End Get
        Set
            If (Me._fldOutlookSyncCalls.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldOutlookSyncCalls = value
                Me.SendPropertyChanged("fldOutlookSyncCalls")
            End If
        End Set
    End Property

    <Column(Storage:="_fldOutlookSyncToDos", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldOutlookSyncToDos() As Nullable(Of Boolean)
        Get
            Return Me._fldOutlookSyncToDos
        End Get
        Set
            If (Me._fldOutlookSyncToDos.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldOutlookSyncToDos = value
                Me.SendPropertyChanged("fldOutlookSyncToDos")
            End If
        End Set
    End Property

    <Column(Storage:="_fldOutlookSyncSchedule", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldOutlookSyncSchedule() As Nullable(Of Boolean)
        Get
            Return Me._fldOutlookSyncSchedule
        End Get
        Set
            If (Me._fldOutlookSyncSchedule.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldOutlookSyncSchedule = value
                Me.SendPropertyChanged("fldOutlookSyncSchedule")
            End If
        End Set
    End Property

    <Column(Storage:="_fldOutlookSyncContactsAccountManager", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldOutlookSyncContactsAccountManager() As Nullable(Of Boolean)
        Get
            Return Me._fldOutlookSyncContactsAccountManager
        End Get
        Set
            If (Me._fldOutlookSyncContactsAccountManager.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldOutlookSyncContactsAccountManager = value
                Me.SendPropertyChanged("fldOutlookSyncContactsAccountManager")
            End If
        End Set
    End Property

    <Column(Storage:="_fldOutlookSyncScheduleCompleted", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldOutlookSyncScheduleCompleted() As Nullable(Of Boolean)
        Get
            Return Me._fldOutlookSyncScheduleCompleted
        End Get
        Set
            If (Me._fldOutlookSyncScheduleCompleted.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldOutlookSyncScheduleCompleted = value
                Me.SendPropertyChanged("fldOutlookSyncScheduleCompleted")
            End If
        End Set
    End Property

    <Column(Storage:="_fldOutlookSyncCallsCompleted", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldOutlookSyncCallsCompleted() As Nullable(Of Boolean)
        Get
            Return Me._fldOutlookSyncCallsCompleted
        End Get
        Set
            If (Me._fldOutlookSyncCallsCompleted.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldOutlookSyncCallsCompleted = value
                Me.SendPropertyChanged("fldOutlookSyncCallsCompleted")
            End If
        End Set
    End Property

    <Column(Storage:="_fldOutlookSyncToDosCompleted", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldOutlookSyncToDosCompleted() As Nullable(Of Boolean)
        Get
            Return Me._fldOutlookSyncToDosCompleted
        End Get
        Set
            If (Me._fldOutlookSyncToDosCompleted.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldOutlookSyncToDosCompleted = value
                Me.SendPropertyChanged("fldOutlookSyncToDosCompleted")
            End If
        End Set
    End Property

    <Column(Storage:="_fldOutlookSyncEmail", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldOutlookSyncEmail() As Nullable(Of Boolean)
        Get
            Return Me._fldOutlookSyncEmail
        End Get
        Set
            If (Me._fldOutlookSyncEmail.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldOutlookSyncEmail = value
                Me.SendPropertyChanged("fldOutlookSyncEmail")
            End If
        End Set
    End Property

    <Column(Storage:="_fldOutlookSyncAutoEnabled", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldOutlookSyncAutoEnabled() As Nullable(Of Boolean)
        Get
            Return Me._fldOutlookSyncAutoEnabled
        End Get
        Set
            If (Me._fldOutlookSyncAutoEnabled.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldOutlookSyncAutoEnabled = value
                Me.SendPropertyChanged("fldOutlookSyncAutoEnabled")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This interval is a plain number. Its unit is not stated in this class, and no range is
    ''' enforced here.
    ''' </summary>
    <Column(Storage:="_fldOutlookSyncInterval", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldOutlookSyncInterval() As Nullable(Of Integer)
        Get
            Return Me._fldOutlookSyncInterval
        End Get
        Set
            If (Me._fldOutlookSyncInterval.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldOutlookSyncInterval = value
                Me.SendPropertyChanged("fldOutlookSyncInterval")
            End If
        End Set
    End Property

    ''' <summary>
    ''' fldOutlookSyncTo and fldOutlookSyncFrom are separate flags and are not kept mutually
    ''' exclusive.
    ''' </summary>
    <Column(Storage:="_fldOutlookSyncTo", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldOutlookSyncTo() As Nullable(Of Boolean)
        Get
            Return Me._fldOutlookSyncTo
        End Get
        Set
            If (Me._fldOutlookSyncTo.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldOutlookSyncTo = value
                Me.SendPropertyChanged("fldOutlookSyncTo")
            End If
        End Set
    End Property

    <Column(Storage:="_fldOutlookSyncFrom", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldOutlookSyncFrom() As Nullable(Of Boolean)
        Get
            Return Me._fldOutlookSyncFrom
        End Get
        Set
            If (Me._fldOutlookSyncFrom.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldOutlookSyncFrom = value
                Me.SendPropertyChanged("fldOutlookSyncFrom")
            End If
        End Set
    End Property

    <Column(Storage:="_fldOutlookSyncCategories", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldOutlookSyncCategories() As Nullable(Of Boolean)
        Get
            Return Me._fldOutlookSyncCategories
        End Get
        Set
            If (Me._fldOutlookSyncCategories.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldOutlookSyncCategories = value
                Me.SendPropertyChanged("fldOutlookSyncCategories")
            End If
        End Set
    End Property

    ''' <summary>
    ''' At most 50 characters.
    ''' </summary>
    <Column(Storage:="_fldComputerName", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldComputerName() As String
        Get
            Return Me._fldComputerName
        End Get
        Set
            If (String.Equals(Me._fldComputerName, value) = false) Then
                Me.SendPropertyChanging
                Me._fldComputerName = value
                Me.SendPropertyChanged("fldComputerName")
            End If
        End Set
    End Property

    <Column(Storage:="_fldIsSalary", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldIsSalary() As Nullable(Of Boolean)
        Get
            Return Me._fldIsSalary
        End Get
        Set
            ' This is stored apart from fldEmployeeBurden and the tblEmployeeBillingRates
            ' collection. Changing it recalculates nothing on the record.
            If (Me._fldIsSalary.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldIsSalary = value
                Me.SendPropertyChanged("fldIsSalary")
            End If
        End Set
    End Property

    <Column(Storage:="_fldAlwaysConnectToQuickBooks", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldAlwaysConnectToQuickBooks() As Nullable(Of Boolean)
        Get
            Return Me._fldAlwaysConnectToQuickBooks
        End Get
        Set
            ' This is stored apart from the fldQB columns, and setting it changes none of them.
            If (Me._fldAlwaysConnectToQuickBooks.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldAlwaysConnectToQuickBooks = value
                Me.SendPropertyChanged("fldAlwaysConnectToQuickBooks")
            End If
        End Set
    End Property

    ''' <summary>
    ''' fldOwner, fldOfficer and fldStatutory are independent nullable bits. Nothing here stops more
    ''' than one from being True.
    ''' </summary>
    <Column(Storage:="_fldOwner", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldOwner() As Nullable(Of Boolean)
        Get
            Return Me._fldOwner
        End Get
        Set
            If (Me._fldOwner.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldOwner = value
                Me.SendPropertyChanged("fldOwner")
            End If
        End Set
    End Property

    <Column(Storage:="_fldOfficer", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldOfficer() As Nullable(Of Boolean)
        Get
            Return Me._fldOfficer
        End Get
        Set
            If (Me._fldOfficer.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldOfficer = value
                Me.SendPropertyChanged("fldOfficer")
            End If
        End Set
    End Property

    <Column(Storage:="_fldStatutory", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldStatutory() As Nullable(Of Boolean)
        Get
            Return Me._fldStatutory
        End Get
        Set
            If (Me._fldStatutory.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldStatutory = value
                Me.SendPropertyChanged("fldStatutory")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Calls link to employees through the call's fldFor column, not a column named after
    ''' employees. ThisKey and OtherKey must name these exact members, or the join finds no rows.
    ''' </summary>
    <Association(Name:="tblEmployee_tblCall", Storage:="_tblCalls", ThisKey:="fldEmployeeID", OtherKey:="fldFor")>  _
    Public Property tblCalls() As EntitySet(Of tblCall)
        Get
            ' Returns the same set object on every call. Under a DataContext with deferred
            ' loading, the first enumeration may query the database. For a new record the set
            ' starts empty.
            Return Me._tblCalls
        End Get
        Set
            ' Assign replaces the contents of the existing collection rather than swapping in a
            ' new object. The attach and detach callbacks therefore run for every item that enters
            ' or leaves.
            Me._tblCalls.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Current events link on fldEmployeeID on both sides.
    ''' </summary>
    <Association(Name:="tblEmployee_tblCurrentEvent", Storage:="_tblCurrentEvents", ThisKey:="fldEmployeeID", OtherKey:="fldEmployeeID")>  _
    Public Property tblCurrentEvents() As EntitySet(Of tblCurrentEvent)
        Get
            Return Me._tblCurrentEvents
        End Get
        Set
            Me._tblCurrentEvents.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Document history links on fldEmployeeID on both sides.
    ''' </summary>
    <Association(Name:="tblEmployee_tblDocumentHistory", Storage:="_tblDocumentHistories", ThisKey:="fldEmployeeID", OtherKey:="fldEmployeeID")>  _
    Public Property tblDocumentHistories() As EntitySet(Of tblDocumentHistory)
        Get
            Return Me._tblDocumentHistories
        End Get
        Set
            Me._tblDocumentHistories.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Document reviews link on fldEmployeeID on both sides.
    ''' </summary>
    <Association(Name:="tblEmployee_tblDocumentReview", Storage:="_tblDocumentReviews", ThisKey:="fldEmployeeID", OtherKey:="fldEmployeeID")>  _
    Public Property tblDocumentReviews() As EntitySet(Of tblDocumentReview)
        Get
            Return Me._tblDocumentReviews
        End Get
        Set
            Me._tblDocumentReviews.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Documents link through fldDocumentStaffID on the document side.
    ''' </summary>
    <Association(Name:="tblEmployee_tblDocument", Storage:="_tblDocuments", ThisKey:="fldEmployeeID", OtherKey:="fldDocumentStaffID")>  _
    Public Property tblDocuments() As EntitySet(Of tblDocument)
        Get
            Return Me._tblDocuments
        End Get
        Set
            Me._tblDocuments.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Billing rates link through fldBillingRateEmployeeID on the rate side.
    ''' </summary>
    <Association(Name:="tblEmployee_tblEmployeeBillingRate", Storage:="_tblEmployeeBillingRates", ThisKey:="fldEmployeeID", OtherKey:="fldBillingRateEmployeeID")>  _
    Public Property tblEmployeeBillingRates() As EntitySet(Of tblEmployeeBillingRate)
        Get
            Return Me._tblEmployeeBillingRates
        End Get
        Set
            Me._tblEmployeeBillingRates.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Employee reviews link through fldEmployeeReviewEmpID on the review side.
    ''' </summary>
    <Association(Name:="tblEmployee_tblEmployeeReview", Storage:="_tblEmployeeReviews", ThisKey:="fldEmployeeID", OtherKey:="fldEmployeeReviewEmpID")>  _
    Public Property tblEmployeeReviews() As EntitySet(Of tblEmployeeReview)
        Get
            Return Me._tblEmployeeReviews
        End Get
        Set
            Me._tblEmployeeReviews.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Notes link on fldEmployeeID on both sides.
    ''' </summary>
    <Association(Name:="tblEmployee_tblNote", Storage:="_tblNotes", ThisKey:="fldEmployeeID", OtherKey:="fldEmployeeID")>  _
    Public Property tblNotes() As EntitySet(Of tblNote)
        Get
            Return Me._tblNotes
        End Get
        Set
            Me._tblNotes.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Projects link through fldProjectEmployeeID on the project side.
    ''' </summary>
    <Association(Name:="tblEmployee_tblProject", Storage:="_tblProjects", ThisKey:="fldEmployeeID", OtherKey:="fldProjectEmployeeID")>  _
    Public Property tblProjects() As EntitySet(Of tblProject)
        Get
            Return Me._tblProjects
        End Get
        Set
            Me._tblProjects.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Schedules link through fldScheduleEmployeeID on the schedule side.
    ''' </summary>
    <Association(Name:="tblEmployee_tblSchedule", Storage:="_tblSchedules", ThisKey:="fldEmployeeID", OtherKey:="fldScheduleEmployeeID")>  _
    Public Property tblSchedules() As EntitySet(Of tblSchedule)
        Get
            Return Me._tblSchedules
        End Get
        Set
            Me._tblSchedules.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Time cards link through fldTimeCardEmployeeID on the time card side.
    ''' </summary>
    <Association(Name:="tblEmployee_tblTimeCard", Storage:="_tblTimeCards", ThisKey:="fldEmployeeID", OtherKey:="fldTimeCardEmployeeID")>  _
    Public Property tblTimeCards() As EntitySet(Of tblTimeCard)
        Get
            Return Me._tblTimeCards
        End Get
        Set
            Me._tblTimeCards.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' To-dos link through fldToDoEmployeeID on the to-do side.
    ''' </summary>
    <Association(Name:="tblEmployee_tblToDo", Storage:="_tblToDos", ThisKey:="fldEmployeeID", OtherKey:="fldToDoEmployeeID")>  _
    Public Property tblToDos() As EntitySet(Of tblToDo)
        Get
            Return Me._tblToDos
        End Get
        Set
            Me._tblToDos.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' This is the many-to-one side of the company link. fldCompanyID here must match fldCompanyID
    ''' on tblMyCompanyInfo. Because IsForeignKey is true, this record holds the key column and is
    ''' the side that owns the link.
    ''' </summary>
    <Association(Name:="tblMyCompanyInfo_tblEmployee", Storage:="_tblMyCompanyInfo", ThisKey:="fldCompanyID", OtherKey:="fldCompanyID", IsForeignKey:=true)>  _
    Public Property tblMyCompanyInfo() As tblMyCompanyInfo
        Get
            ' This returns the entity held by the reference, which may be Nothing.
            Return Me._tblMyCompanyInfo.Entity
        End Get
        Set
            ' Reassigning the company reference keeps four things in step: the old company's
            ' employee list, the new company's employee list, this record's reference and the
            ' fldCompanyID key. The steps below run in a fixed order so that each side is updated
            ' exactly once.
            Dim previousValue As tblMyCompanyInfo = Me._tblMyCompanyInfo.Entity
            ' The body also runs when the same reference is assigned again but the reference has
            ' never been loaded or assigned. Assigning Nothing to a fresh record therefore still
            ' marks the reference as assigned, and after that fldCompanyID can no longer be set
            ' directly. Once loaded, assigning the same company again does nothing and raises no
            ' events.
            If ((previousValue Is value)  _
                        = false)  _
                        OrElse (Me._tblMyCompanyInfo.HasLoadedOrAssignedValue = false) Then
                ' This is raised before either list or the key changes, so the change tracker
                ' copies the old key value while it is still in place.
                Me.SendPropertyChanging
                ' When there was no previous company, there is nothing to detach and the old
                ' company's list is left alone.
                If (Not (previousValue) Is Nothing) Then
                    ' Entity is cleared before Remove runs. If Remove calls back into this setter,
                    ' previousValue and value are then both Nothing on a loaded reference, so the
                    ' call returns at once instead of looping.
                    Me._tblMyCompanyInfo.Entity = Nothing
                    ' previousValue is now the only handle on the old company, because Entity was
                    ' cleared just above. The removal works on that company's tblEmployees
                    ' collection, whose behaviour belongs to that type rather than to this one.
                    previousValue.tblEmployees.Remove(Me)
                End If
                ' The new entity is stored before Add runs. If Add calls back into this setter
                ' with the same company, the identity check above finds nothing to do.
                Me._tblMyCompanyInfo.Entity = value
                ' When value is Nothing, Add is skipped and the Else branch clears the key.
                ' Unlinking therefore touches no company list other than the old one.
                If (Not (value) Is Nothing) Then
                    ' Add runs before the key is copied below. Anything reacting to the list
                    ' change still sees the old fldCompanyID on this record.
                    value.tblEmployees.Add(Me)
                    ' The key is copied straight into the backing field, not through fldCompanyID.
                    ' That setter would throw here, because the reference now has an assigned
                    ' value. As a result, only a "tblMyCompanyInfo" change is announced, and
                    ' listeners bound to fldCompanyID are not told the key moved.
                    Me._fldCompanyID = value.fldCompanyID
                Else
                    ' Clearing the company also clears the key, so the row is saved with a NULL
                    ' company column.
                    Me._fldCompanyID = CType(Nothing,Nullable(Of Integer))
                End If
                ' Listeners get the association's name, not the key column's name.
                Me.SendPropertyChanged("tblMyCompanyInfo")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The change tracker subscribes to this event to learn which records to copy before they are
    ''' edited.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Bound controls subscribe to this event. It is raised only after a setter finds a real
    ''' change.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' This must run before a backing field is written. The change tracker keeps a copy of the
    ''' original values when it first hears that something is changing. If the field were written
    ''' first, the copy would already hold the new value, and the update would miss the change.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' With no subscribers, this does nothing. VB exposes the event's delegate field under the
        ' name PropertyChangingEvent.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            ' The same shared argument object is sent for every property, so a PropertyChanging
            ' handler cannot tell which member is about to change.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Windows Forms binding refreshes controls by matching propertyName to a member name. Each
    ''' setter passes a hand-written string literal, so renaming a property without renaming its
    ''' string leaves bound controls stale.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' A new PropertyChangedEventArgs is built only when someone is subscribed. A record
        ' created in code, with no binding and no DataContext, pays only this check on each
        ' change.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' A fresh argument is built per call, because each one carries a different property
            ' name.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' The record raises its own changing notice before the child is re-pointed, so the tracker can
    ''' see this record as part of the change. The order is the same in every attach and detach
    ''' method below.
    ''' </summary>
    Private Sub attach_tblCalls(ByVal entity As tblCall)
        ' Runs for every call that enters tblCalls, whether it was added directly or brought in by
        ' Assign in the tblCalls setter. Nothing here checks which employee the call pointed at
        ' before; the reassignment below happens unconditionally.
        Me.SendPropertyChanging
        ' The child's reference is pointed back at this employee. What that does to the child's
        ' fldFor key is decided in the child's own setter.
        entity.tblEmployee = Me
    End Sub

    ''' <summary>
    ''' Every detach method only clears the child's reference. The child row stays, and what happens
    ''' to its key is decided by the child's own setter.
    ''' </summary>
    Private Sub detach_tblCalls(ByVal entity As tblCall)
        ' Runs for every call that leaves tblCalls, including each one that Assign drops because
        ' the replacement collection does not contain it.
        Me.SendPropertyChanging
        ' Removing a call from the list clears the call's employee reference. It does not delete
        ' the call.
        entity.tblEmployee = Nothing
    End Sub

    Private Sub attach_tblCurrentEvents(ByVal entity As tblCurrentEvent)
        ' The notice is raised even though none of this record's own columns changes. Only the
        ' current event's reference is re-pointed.
        Me.SendPropertyChanging
        entity.tblEmployee = Me
    End Sub

    Private Sub detach_tblCurrentEvents(ByVal entity As tblCurrentEvent)
        Me.SendPropertyChanging
        ' Runs when Remove or Assign takes a current event out of tblCurrentEvents. The event row
        ' itself stays in place.
        entity.tblEmployee = Nothing
    End Sub

    Private Sub attach_tblDocumentHistories(ByVal entity As tblDocumentHistory)
        ' Runs for each document history entry that enters tblDocumentHistories, whether it was
        ' added directly or brought in by Assign.
        Me.SendPropertyChanging
        entity.tblEmployee = Me
    End Sub

    Private Sub detach_tblDocumentHistories(ByVal entity As tblDocumentHistory)
        Me.SendPropertyChanging
        entity.tblEmployee = Nothing
    End Sub

    Private Sub attach_tblDocumentReviews(ByVal entity As tblDocumentReview)
        Me.SendPropertyChanging
        entity.tblEmployee = Me
    End Sub

    Private Sub detach_tblDocumentReviews(ByVal entity As tblDocumentReview)
        Me.SendPropertyChanging
        entity.tblEmployee = Nothing
    End Sub

    Private Sub attach_tblDocuments(ByVal entity As tblDocument)
        ' Runs for each document that enters tblDocuments. The association pairs this record's
        ' fldEmployeeID with the document's fldDocumentStaffID.
        Me.SendPropertyChanging
        entity.tblEmployee = Me
    End Sub

    Private Sub detach_tblDocuments(ByVal entity As tblDocument)
        Me.SendPropertyChanging
        entity.tblEmployee = Nothing
    End Sub

    Private Sub attach_tblEmployeeBillingRates(ByVal entity As tblEmployeeBillingRate)
        Me.SendPropertyChanging
        entity.tblEmployee = Me
    End Sub

    Private Sub detach_tblEmployeeBillingRates(ByVal entity As tblEmployeeBillingRate)
        Me.SendPropertyChanging
        entity.tblEmployee = Nothing
    End Sub

    Private Sub attach_tblEmployeeReviews(ByVal entity As tblEmployeeReview)
        ' Runs for each entry that enters tblEmployeeReviews. The association pairs this record's
        ' fldEmployeeID with fldEmployeeReviewEmpID on that side.
        Me.SendPropertyChanging
        entity.tblEmployee = Me
    End Sub

    Private Sub detach_tblEmployeeReviews(ByVal entity As tblEmployeeReview)
        Me.SendPropertyChanging
        entity.tblEmployee = Nothing
    End Sub

    Private Sub attach_tblNotes(ByVal entity As tblNote)
        Me.SendPropertyChanging
        entity.tblEmployee = Me
    End Sub

    Private Sub detach_tblNotes(ByVal entity As tblNote)
        Me.SendPropertyChanging
        entity.tblEmployee = Nothing
    End Sub

    Private Sub attach_tblProjects(ByVal entity As tblProject)
        ' Runs for each project that enters tblProjects. The association pairs this record's
        ' fldEmployeeID with fldProjectEmployeeID on the project.
        Me.SendPropertyChanging
        entity.tblEmployee = Me
    End Sub

    Private Sub detach_tblProjects(ByVal entity As tblProject)
        Me.SendPropertyChanging
        entity.tblEmployee = Nothing
    End Sub

    Private Sub attach_tblSchedules(ByVal entity As tblSchedule)
        Me.SendPropertyChanging
        entity.tblEmployee = Me
    End Sub

    Private Sub detach_tblSchedules(ByVal entity As tblSchedule)
        Me.SendPropertyChanging
        entity.tblEmployee = Nothing
    End Sub

    Private Sub attach_tblTimeCards(ByVal entity As tblTimeCard)
        ' Runs for each time card that enters tblTimeCards. The association pairs this record's
        ' fldEmployeeID with fldTimeCardEmployeeID on the time card.
        Me.SendPropertyChanging
        entity.tblEmployee = Me
    End Sub

    Private Sub detach_tblTimeCards(ByVal entity As tblTimeCard)
        Me.SendPropertyChanging
        entity.tblEmployee = Nothing
    End Sub

    Private Sub attach_tblToDos(ByVal entity As tblToDo)
        Me.SendPropertyChanging
        entity.tblEmployee = Me
    End Sub

    Private Sub detach_tblToDos(ByVal entity As tblToDo)
        ' Runs when a to-do leaves tblToDos, including through Assign. As in every detach method
        ' here, the notice is raised before the reference is cleared.
        Me.SendPropertyChanging
        entity.tblEmployee = Nothing
    End Sub
End Class
