''' <summary>
''' Wraps one project-status row (tblProjectStatus) so callers can read and edit it through typed
''' properties and can tell whether anything was edited. Each row-backed getter passes the row's
''' column and a fallback value to nz. Each setter writes the column straight onto the row and
''' raises HasChanged, which callers can check before persisting and clear through its setter.
''' ProjectID alone is stored in the wrapper rather than on the row. Two read-only properties look
''' up the status value table by DescriptionID, opening a new data context on each read. The row
''' must be supplied, through the constructor or AssignmentTable, before any row-backed property is
''' touched.
''' </summary>
Public Class ProjectAssignment

    ''' <summary>
    ''' The wrapped row. Every property except HasChanged and ProjectID reads or writes it, so it
    ''' must not be Nothing when those properties are used.
    ''' </summary>
    Private _AssignmentTable As tblProjectStatus
    ''' <summary>
    ''' Dirty flag shared by all row-backed setters. Nothing in this class sets it back to False;
    ''' only callers can, through the HasChanged setter.
    ''' </summary>
    Private _HasChanged = False
    Private _ProjectID As Integer

#Region "Project Properties"

    ''' <summary>
    ''' Leaves the row unset. AssignmentTable has to be assigned before StatusID or any other
    ''' row-backed member is read or written, or the access fails on Nothing.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Keeps the caller's row object itself, so edits made through this wrapper land on that same
    ''' row.
    ''' </summary>
    Public Sub New(ByVal AssignTable As tblProjectStatus)
        _AssignmentTable = AssignTable
    End Sub

    ''' <summary>
    ''' Becomes True after any row-backed setter runs, even when the new value equals the old one.
    ''' Callers reset it through this setter once they have acted on the change.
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
    ''' Swapping in a different row does not touch HasChanged, so a flag raised while editing the
    ''' previous row carries over to the new one.
    ''' </summary>
    Public Property AssignmentTable() As tblProjectStatus
        Get
            Return _AssignmentTable
        End Get
        Set(ByVal value As tblProjectStatus)
            _AssignmentTable = value
        End Set
    End Property

    ''' <summary>
    ''' Kept in the wrapper rather than on the row. Setting it does not raise HasChanged, so a
    ''' change to ProjectID alone is not flagged as an edit.
    ''' </summary>
    Public Property ProjectID() As Integer
        Get
            Return nz(_ProjectID, 0)
        End Get
        Set(ByVal value As Integer)
            _ProjectID = value
        End Set
    End Property

    ''' <summary>
    ''' Pattern for every row-backed property below: the getter hands the row's column plus a
    ''' fallback to nz, and the setter assigns the column on the in-memory row and then raises
    ''' HasChanged.
    ''' </summary>
    Public Property StatusID() As Integer
        Get
            Return nz(AssignmentTable.fldStatusID, 0)
        End Get
        Set(ByVal value As Integer)
            AssignmentTable.fldStatusID = value
            HasChanged = True
        End Set
    End Property

    Public Property LocationID() As Integer
        Get
            Return nz(AssignmentTable.fldStatusLocationID, 0)
        End Get
        Set(ByVal value As Integer)
            AssignmentTable.fldStatusLocationID = value
            HasChanged = True
        End Set
    End Property

    Public Property DescriptionID() As Integer
        Get
            Return nz(AssignmentTable.fldStatusDescriptionID, 0)
        End Get
        Set(ByVal value As Integer)
            AssignmentTable.fldStatusDescriptionID = value
            HasChanged = True
        End Set
    End Property

    Public Property EmployeeID() As Integer
        Get
            Return nz(AssignmentTable.fldStatusEmployeeID, 0)
        End Get
        Set(ByVal value As Integer)
            AssignmentTable.fldStatusEmployeeID = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Date columns pass NullDate as nz's fallback. BeginTime and EndTime further down are also
    ''' typed as Date rather than as time spans.
    ''' </summary>
    Public Property BeginDate() As Date
        Get
            Return nz(AssignmentTable.fldStatusBeginDate, NullDate)
        End Get
        Set(ByVal value As Date)
            AssignmentTable.fldStatusBeginDate = value
            HasChanged = True
        End Set
    End Property

    Public Property EndDate() As Date
        Get
            Return nz(AssignmentTable.fldStatusEndDate, NullDate)
        End Get
        Set(ByVal value As Date)
            AssignmentTable.fldStatusEndDate = value
            HasChanged = True
        End Set
    End Property

    Public Property BeginTime() As Date
        Get
            Return nz(AssignmentTable.fldStatusBeginTime, NullDate)
        End Get
        Set(ByVal value As Date)
            AssignmentTable.fldStatusBeginTime = value
            HasChanged = True
        End Set
    End Property

    Public Property EndTime() As Date
        Get
            Return nz(AssignmentTable.fldStatusEndTime, NullDate)
        End Get
        Set(ByVal value As Date)
            AssignmentTable.fldStatusEndTime = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Text columns such as Note and ReturnVersion pass an empty string as nz's fallback.
    ''' </summary>
    Public Property Note() As String
        Get
            Return nz(AssignmentTable.fldStatusNote, "")
        End Get
        Set(ByVal value As String)
            AssignmentTable.fldStatusNote = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Boolean columns pass False as nz's fallback.
    ''' </summary>
    Public Property Completed() As Boolean
        Get
            Return nz(AssignmentTable.fldStatusCompleted, False)
        End Get
        Set(ByVal value As Boolean)
            AssignmentTable.fldStatusCompleted = value
            HasChanged = True
        End Set
    End Property

    Public Property ReminderOn() As Boolean
        Get
            Return nz(AssignmentTable.fldStatusReminderOn, False)
        End Get
        Set(ByVal value As Boolean)
            AssignmentTable.fldStatusReminderOn = value
            HasChanged = True
        End Set
    End Property

    Public Property ReminderUnit() As Integer
        Get
            Return nz(AssignmentTable.fldStatusReminderUnit, 0)
        End Get
        Set(ByVal value As Integer)
            AssignmentTable.fldStatusReminderUnit = value
            HasChanged = True
        End Set
    End Property

    Public Property ReminderValue() As Integer
        Get
            Return nz(AssignmentTable.fldStatusReminderValue, 0)
        End Get
        Set(ByVal value As Integer)
            AssignmentTable.fldStatusReminderValue = value
            HasChanged = True
        End Set
    End Property

    Public Property Xerox() As Boolean
        Get
            Return nz(AssignmentTable.fldStatusXerox, False)
        End Get
        Set(ByVal value As Boolean)
            AssignmentTable.fldStatusXerox = value
            HasChanged = True
        End Set
    End Property

    Public Property ReturnVersion() As String
        Get
            Return nz(AssignmentTable.fldStatusReturnVersion, "")
        End Get
        Set(ByVal value As String)
            AssignmentTable.fldStatusReturnVersion = value
            HasChanged = True
        End Set
    End Property

    Public Property Popup() As Boolean
        Get
            Return nz(AssignmentTable.fldStatusPopup, False)
        End Get
        Set(ByVal value As Boolean)
            AssignmentTable.fldStatusPopup = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' The Double columns for time and budget amounts pass 0 as nz's fallback, the same as most
    ''' Integer columns.
    ''' </summary>
    Public Property TimeEstimate() As Double
        Get
            Return nz(AssignmentTable.fldStatusTimeEstimate, 0)
        End Get
        Set(ByVal value As Double)
            AssignmentTable.fldStatusTimeEstimate = value
            HasChanged = True
        End Set
    End Property

    Public Property TimeActual() As Double
        Get
            Return nz(AssignmentTable.fldStatusTimeActual, 0)
        End Get
        Set(ByVal value As Double)
            AssignmentTable.fldStatusTimeActual = value
            HasChanged = True
        End Set
    End Property

    Public Property CaseFlag() As Boolean
        Get
            Return nz(AssignmentTable.fldStatusCaseFlag, False)
        End Get
        Set(ByVal value As Boolean)
            AssignmentTable.fldStatusCaseFlag = value
            HasChanged = True
        End Set
    End Property

    Public Property SentToTimeCard() As Boolean
        Get
            Return nz(AssignmentTable.fldSentToTimeCard, False)
        End Get
        Set(ByVal value As Boolean)
            AssignmentTable.fldSentToTimeCard = value
            HasChanged = True
        End Set
    End Property

    Public Property CompletedDate() As Date
        Get
            Return nz(AssignmentTable.fldStatusCompletedDate, NullDate)
        End Get
        Set(ByVal value As Date)
            AssignmentTable.fldStatusCompletedDate = value
            HasChanged = True
        End Set
    End Property

    Public Property CreatedByID() As Integer
        Get
            Return nz(AssignmentTable.fldStatusCreatedByID, 0)
        End Get
        Set(ByVal value As Integer)
            AssignmentTable.fldStatusCreatedByID = value
            HasChanged = True
        End Set
    End Property

    Public Property CreatedDate() As Date
        Get
            Return nz(AssignmentTable.fldCreatedDate, NullDate)
        End Get
        Set(ByVal value As Date)
            AssignmentTable.fldCreatedDate = value
            HasChanged = True
        End Set
    End Property

    Public Property CompletedBy() As Integer
        Get
            Return nz(AssignmentTable.fldStatusCompletedBy, 0)
        End Get
        Set(ByVal value As Integer)
            AssignmentTable.fldStatusCompletedBy = value
            HasChanged = True
        End Set
    End Property

    Public Property BudgetDollars() As Double
        Get
            Return nz(AssignmentTable.fldStatusBudgetDollars, 0)
        End Get
        Set(ByVal value As Double)
            AssignmentTable.fldStatusBudgetDollars = value
            HasChanged = True
        End Set
    End Property

    Public Property BudgetHours() As Double
        Get
            Return nz(AssignmentTable.fldStatusBudgetHours, 0)
        End Get
        Set(ByVal value As Double)
            AssignmentTable.fldStatusBudgetHours = value
            HasChanged = True
        End Set
    End Property

    Public Property ActualDollars() As Double
        Get
            Return nz(AssignmentTable.fldStatusActualDollars, 0)
        End Get
        Set(ByVal value As Double)
            AssignmentTable.fldStatusActualDollars = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Unlike every other Integer property in this class, Priority passes 3 rather than 0 as nz's
    ''' fallback.
    ''' </summary>
    Public Property Priority() As Integer
        Get
            Return nz(AssignmentTable.fldPriority, 3)
        End Get
        Set(ByVal value As Integer)
            AssignmentTable.fldPriority = value
            HasChanged = True
        End Set
    End Property


    ''' <summary>
    ''' Runs a query on every read. It opens a data context, filters the status value table by the
    ''' current DescriptionID, and returns the description text of the first matching row. With no
    ''' match, the loop body never runs and "" is returned. For example, after DescriptionID is set
    ''' to 7, the next read looks up the row whose fldProjectStatusDescID is 7.
    ''' </summary>
    Public ReadOnly Property Description() As String
        Get
            ' A fresh context for each read means the result reflects the database at the moment
            ' of reading rather than a cached value. The cost is one database round trip per read.
            Dim db As New LinqLayer.OfficeToolsDataContext(GetSQLConnectionString)
            Dim statusRows = From x In db.valTblProjectStatuses _
                              Where x.fldProjectStatusDescID = Me.DescriptionID
            ' Returning inside the loop takes only the first row, so any further rows sharing the
            ' same ID are ignored.
            For Each item In statusRows
                Return item.fldProjectStatusDesc
            Next
            Return ""
        End Get
    End Property


    ''' <summary>
    ''' Same lookup as Description, but it yields the matching row's default work code ID, or 0 when
    ''' no row has this DescriptionID.
    ''' </summary>
    Public ReadOnly Property DefaultWorkCodeID() As Integer
        Get
            Dim db As New LinqLayer.OfficeToolsDataContext(GetSQLConnectionString)
            Dim statusRows = From x In db.valTblProjectStatuses _
                              Where x.fldProjectStatusDescID = Me.DescriptionID
            ' As in Description, only the first matching row is used, and each read queries the
            ' database again through a new context.
            For Each item In statusRows
                Return item.fldDefaultStatusWorkCodeID
            Next
            Return 0
        End Get
    End Property

#End Region

End Class
