''' <summary>
''' Wraps one valTblWorkCode row so callers work with typed properties instead of the row's fields.
''' Every property reads and writes straight through to that row. Each getter passes its field
''' through nz with a fallback, so a missing value reads as a default. The row is saved only by a
''' manager whose data context tracks or inserts it. UnitPrice also sets ChargeClient, so the order
''' in which those two are assigned decides the stored charge flag.
''' </summary>
Public Class WorkCode


#Region "Class Constructors"
    ''' <summary>
    ''' Starts from a fresh row whose WorkCodeID reads as 0, which WorkCodeManager takes to mean the
    ''' row still needs an insert.
    ''' </summary>
    Sub New()
        Me.WorkCodeTable = New valTblWorkCode
    End Sub
    ''' <summary>
    ''' WorkCodeManager uses this to wrap each row its query returns.
    ''' </summary>
    Sub New(ByVal wcTable As valTblWorkCode)
        Me.WorkCodeTable = wcTable
    End Sub
#End Region

#Region "Backing Store"

    ''' <summary>
    ''' This is the row behind every property; PaidTimeOff reads it directly, and all the others go
    ''' through WorkCodeTable.
    ''' </summary>
    Private _WorkCodeTable As valTblWorkCode

#End Region

#Region "Properties"
    ''' <summary>
    ''' Every other property dereferences this row, so it has to hold a row before any of them is
    ''' used; both constructors set it.
    ''' </summary>
    Public Property WorkCodeTable() As valTblWorkCode
        Get
            Return _WorkCodeTable
        End Get
        Set(ByVal value As valTblWorkCode)
            _WorkCodeTable = value
        End Set
    End Property
    ''' <summary>
    ''' A value of 0 is the managers' sign of an unsaved code, so assigning a nonzero ID to a new
    ''' code keeps Save from inserting it.
    ''' </summary>
    Public Property WorkCodeID() As Integer
        Get
            Return nz(WorkCodeTable.fldWorkCodeID, 0)
        End Get
        Set(ByVal value As Integer)
            WorkCodeTable.fldWorkCodeID = value
        End Set
    End Property
    ''' <summary>
    ''' Empty text, not Nothing, comes back for a missing description, and the same holds for every
    ''' String property here.
    ''' </summary>
    Public Property Description() As String
        Get
            Return nz(WorkCodeTable.fldWorkCodeDesc, "")
        End Get
        Set(ByVal value As String)
            WorkCodeTable.fldWorkCodeDesc = value
        End Set
    End Property
    ''' <summary>
    ''' A missing flag reads as True; among the Boolean properties only ChargeClient shares that
    ''' fallback, and the rest fall back to False.
    ''' </summary>
    Public Property Current() As Boolean
        Get
            Return nz(WorkCodeTable.fldCurrent, True)
        End Get
        Set(ByVal value As Boolean)
            WorkCodeTable.fldCurrent = value
        End Set
    End Property
    Public Property Numeric() As Double
        Get
            Return nz(WorkCodeTable.fldWorkCodeNumeric, 0)
        End Get
        Set(ByVal value As Double)
            WorkCodeTable.fldWorkCodeNumeric = value
        End Set
    End Property
    Public Property NumericSort() As Double
        Get
            Return nz(WorkCodeTable.fldWorkCodeNumericSort, 0)
        End Get
        Set(ByVal value As Double)
            WorkCodeTable.fldWorkCodeNumericSort = value
        End Set
    End Property
    Public Property LongDescription() As String
        Get
            Return nz(WorkCodeTable.fldWorkCodeLongDescription, "")
        End Get
        Set(ByVal value As String)
            WorkCodeTable.fldWorkCodeLongDescription = value
        End Set
    End Property
    Public Property SortOrder() As Double
        Get
            Return nz(WorkCodeTable.fldSortOrder, 0)
        End Get
        Set(ByVal value As Double)
            WorkCodeTable.fldSortOrder = value
        End Set
    End Property
    Public Property QBDescription() As String
        Get
            Return nz(WorkCodeTable.fldQBDescription, "")
        End Get
        Set(ByVal value As String)
            WorkCodeTable.fldQBDescription = value
        End Set
    End Property
    ''' <summary>
    ''' Read with False as fallback; nothing in this class sets the flag except this setter.
    ''' </summary>
    Public Property QBDirty() As Boolean
        Get
            Return nz(WorkCodeTable.fldQBDirty, False)
        End Get
        Set(ByVal value As Boolean)
            WorkCodeTable.fldQBDirty = value
        End Set
    End Property
    ''' <summary>
    ''' Maps to fldARAccount, the one account column here without the QB prefix in its name.
    ''' </summary>
    Public Property QBARAccount() As String
        Get
            Return nz(WorkCodeTable.fldARAccount, "")
        End Get
        Set(ByVal value As String)
            WorkCodeTable.fldARAccount = value
        End Set
    End Property
    Public Property QBCostAccount() As String
        Get
            Return nz(WorkCodeTable.fldQBCostAccount, "")
        End Get
        Set(ByVal value As String)
            WorkCodeTable.fldQBCostAccount = value
        End Set
    End Property
    Public Property QBAccount() As String
        Get
            Return nz(WorkCodeTable.fldQBAccount, "")
        End Get
        Set(ByVal value As String)
            WorkCodeTable.fldQBAccount = value
        End Set
    End Property
    Public Property QBErrorDescription() As String
        Get
            Return nz(WorkCodeTable.fldQBErrorDescription, "")
        End Get
        Set(ByVal value As String)
            WorkCodeTable.fldQBErrorDescription = value
        End Set
    End Property
    Public Property QBErrorNumber() As Integer
        Get
            Return nz(WorkCodeTable.fldQBErrorNumber, 0)
        End Get
        Set(ByVal value As Integer)
            WorkCodeTable.fldQBErrorNumber = value
        End Set
    End Property
    Public Property QBAccountDescription() As String
        Get
            Return nz(WorkCodeTable.fldQBAccountDescription, "")
        End Get
        Set(ByVal value As String)
            WorkCodeTable.fldQBAccountDescription = value
        End Set
    End Property
    Public Property QBCostAccountDescription() As String
        Get
            Return nz(WorkCodeTable.fldQBCostAccountDescription, "")
        End Get
        Set(ByVal value As String)
            WorkCodeTable.fldQBCostAccountDescription = value
        End Set
    End Property
    ''' <summary>
    ''' A missing unit reads as 1, not 0.
    ''' </summary>
    Public Property UnitID() As Integer
        Get
            Return nz(WorkCodeTable.fldUnitID, 1)
        End Get
        Set(ByVal value As Integer)
            WorkCodeTable.fldUnitID = value
        End Set
    End Property
    Public Property IsTaxable() As Boolean
        Get
            Return nz(WorkCodeTable.fldIsTaxable, False)
        End Get
        Set(ByVal value As Boolean)
            WorkCodeTable.fldIsTaxable = value
        End Set
    End Property
    Public Property UnitPrice() As Double
        Get
            Return nz(WorkCodeTable.fldUnitPrice, 0)
        End Get
        Set(ByVal value As Double)
            WorkCodeTable.fldUnitPrice = value
            ' Any positive price turns ChargeClient on, and zero or a negative price turns it off.
            ' For example, 12.5 sets it to True and 0 sets it to False, overwriting whatever
            ' ChargeClient held before.
            If value > 0 Then
                Me.ChargeClient = True
            Else
                Me.ChargeClient = False
            End If
        End Set
    End Property
    Public Property SingleUnit() As Boolean
        Get
            Return nz(WorkCodeTable.fldSingleUnit, False)
        End Get
        Set(ByVal value As Boolean)
            WorkCodeTable.fldSingleUnit = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to True when missing. Assigning it after UnitPrice keeps the explicit value, while
    ''' assigning UnitPrice afterwards replaces it with the price-based one.
    ''' </summary>
    Public Property ChargeClient() As Boolean
        Get
            Return nz(WorkCodeTable.fldChargeClient, True)
        End Get
        Set(ByVal value As Boolean)
            WorkCodeTable.fldChargeClient = value
        End Set
    End Property
    Public Property PayStaff() As Boolean
        Get
            Return Utility.nz(WorkCodeTable.fldPayStaff, False)
        End Get
        Set(ByVal value As Boolean)
            WorkCodeTable.fldPayStaff = value
        End Set
    End Property
    Public Property QBClassListID() As String
        Get
            Return Utility.nz(WorkCodeTable.fldQuickBooksClassListID, "")
        End Get
        Set(ByVal value As String)
            WorkCodeTable.fldQuickBooksClassListID = value
        End Set
    End Property
    Public Property QBEditSequence() As String
        Get
            Return Utility.nz(WorkCodeTable.fldQBEditSequence, "")
        End Get
        Set(ByVal value As String)
            WorkCodeTable.fldQBEditSequence = value
        End Set
    End Property
    Public Property QBHourlyListID() As String
        Get
            Return Utility.nz(WorkCodeTable.qbHourlyListID, "")
        End Get
        Set(ByVal value As String)
            WorkCodeTable.qbHourlyListID = value
        End Set
    End Property
    Public Property QBSalaryListID() As String
        Get
            Return Utility.nz(WorkCodeTable.qbSalaryListID, "")
        End Get
        Set(ByVal value As String)
            WorkCodeTable.qbSalaryListID = value
        End Set
    End Property
    ''' <summary>
    ''' Goes through the backing field rather than WorkCodeTable, which reaches the same row.
    ''' </summary>
    Public Property PaidTimeOff() As Boolean
        Get
            Return Utility.nz(_WorkCodeTable.fldPaidTimeOff, False)
        End Get
        Set(ByVal value As Boolean)
            _WorkCodeTable.fldPaidTimeOff = value
        End Set
    End Property

#End Region

End Class
