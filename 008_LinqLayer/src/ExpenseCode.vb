''' <summary>
''' Wraps one valTblTimeCardExpenseCode row so callers work with typed properties instead of
''' nullable columns. Every getter passes its column through nz with a default, 0 for numbers and ""
''' for text, and every setter writes straight to the row, so no values are kept apart from it. The
''' row comes either from a query through the first constructor or fresh from the second, and
''' ExpenseCodeManager inserts it when ExpenseCodeID is still 0.
''' </summary>
Public Class ExpenseCode
    Private _ExpenseCodeTable As valTblTimeCardExpenseCode
    Private _HasChanged = False
    Public Sub New(ByVal Exp As valTblTimeCardExpenseCode)
        _ExpenseCodeTable = Exp
    End Sub

    ''' <summary>
    ''' A fresh row has no ID yet, so ExpenseCodeID reads 0 until it is stored, and it starts with
    ''' Current set to True.
    ''' </summary>
    Public Sub New()
        _ExpenseCodeTable = New valTblTimeCardExpenseCode
        Current = True
    End Sub

    ''' <summary>
    ''' Replacing the row swaps every property below at once, and this row is what the manager
    ''' passes to the data context for insert or delete.
    ''' </summary>
    Public Property ExpenseCodeTable() As valTblTimeCardExpenseCode
        Get
            Return _ExpenseCodeTable
        End Get
        Set(ByVal value As valTblTimeCardExpenseCode)
            _ExpenseCodeTable = value
        End Set
    End Property

    ''' <summary>
    ''' Kept apart from the row, and none of the field setters here change it.
    ''' </summary>
    Public Property HasChanged() As Boolean
        Get
            Return _HasChanged
        End Get
        Set(ByVal value As Boolean)
            _HasChanged = value
        End Set
    End Property

    Public Property ExpenseCodeID() As Integer
        Get
            ' A null column reads as 0, the value the manager treats as not yet inserted.
            Return nz(_ExpenseCodeTable.fldTCExpenseCodeID, 0)
        End Get
        Set(ByVal value As Integer)
            _ExpenseCodeTable.fldTCExpenseCodeID = value
        End Set
    End Property

    ''' <summary>
    ''' The manager sorts its lists by this text and compares it against company info when checking
    ''' whether a code is used.
    ''' </summary>
    Public Property Description() As String
        Get
            Return nz(_ExpenseCodeTable.fldTCExpenseCodeDesc, "")
        End Get
        Set(ByVal value As String)
            _ExpenseCodeTable.fldTCExpenseCodeDesc = value
        End Set
    End Property

    Public Property CostPerUnit() As Decimal
        Get
            Return nz(_ExpenseCodeTable.fldTCExpenseCodeCostPerUnit, 0)
        End Get
        Set(ByVal value As Decimal)
            _ExpenseCodeTable.fldTCExpenseCodeCostPerUnit = value
        End Set
    End Property

    Public Property Current() As Boolean
        Get
            ' nz yields 0 for a null column, which converts to False, so a row with no fldCurrent
            ' value counts as not current.
            Return nz(_ExpenseCodeTable.fldCurrent, 0)
        End Get
        Set(ByVal value As Boolean)
            _ExpenseCodeTable.fldCurrent = value
        End Set
    End Property

    Public Property QBDescription() As String
        Get
            ' The text properties from here on follow one pattern: a null column reads as an empty
            ' string, and a set changes only the row until the data context submits.
            Return nz(_ExpenseCodeTable.fldQBDescription, "")
        End Get
        Set(ByVal value As String)
            _ExpenseCodeTable.fldQBDescription = value
        End Set
    End Property

    Public Property QBListID() As String
        Get
            Return nz(_ExpenseCodeTable.fldQBListID, "")
        End Get
        Set(ByVal value As String)
            _ExpenseCodeTable.fldQBListID = value
        End Set
    End Property

    Public Property QBErrorDescription() As String
        Get
            Return nz(_ExpenseCodeTable.fldQBErrorDescription, "")
        End Get
        Set(ByVal value As String)
            _ExpenseCodeTable.fldQBErrorDescription = value
        End Set
    End Property

    Public Property QBEditSequence() As String
        Get
            Return nz(_ExpenseCodeTable.fldQBEditSequence, "")
        End Get
        Set(ByVal value As String)
            _ExpenseCodeTable.fldQBEditSequence = value
        End Set
    End Property

    Public Property QBLiabilityAccount() As String
        Get
            Return nz(_ExpenseCodeTable.fldQBLiabilityAccount, "")
        End Get
        Set(ByVal value As String)
            _ExpenseCodeTable.fldQBLiabilityAccount = value
        End Set
    End Property

    Public Property QBExpenseAccount() As String
        Get
            Return nz(_ExpenseCodeTable.fldQBExpenseAccount, "")
        End Get
        Set(ByVal value As String)
            _ExpenseCodeTable.fldQBExpenseAccount = value
        End Set
    End Property

    Public Property QBLiabilityAccountDesc() As String
        Get
            Return nz(_ExpenseCodeTable.fldQBLiabilityAccountDesc, "")
        End Get
        Set(ByVal value As String)
            _ExpenseCodeTable.fldQBLiabilityAccountDesc = value
        End Set
    End Property

    Public Property QBExpenseAccountDesc() As String
        Get
            Return nz(_ExpenseCodeTable.fldQBExpenseAccountDesc, "")
        End Get
        Set(ByVal value As String)
            _ExpenseCodeTable.fldQBExpenseAccountDesc = value
        End Set
    End Property


End Class
