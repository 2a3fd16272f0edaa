''' <summary>
''' Wraps one tblPayment row and exposes its columns as typed properties. Each getter passes the
''' column and a fallback value (0, an empty string, False or NullDate) to nz. Each setter writes
''' the value straight into the row, so edits land on the row object itself and go out with whatever
''' context holds that row.
''' </summary>
Public Class Payment
    Property PaymentTable As tblPayment
    Public Sub New()
        ' A fresh row belongs to no context; PaymentManager inserts it on Save because its
        ' PaymentID is still zero.
        PaymentTable = New tblPayment
    End Sub
    Public Sub New(ByVal pmt As tblPayment)
        ' Stores the row itself rather than a copy, so property sets change the same entity that
        ' the loading context holds.
        PaymentTable = pmt
    End Sub
    ''' <summary>
    ''' PaymentManager treats a PaymentID of 0 as unsaved, so setting a nonzero value on a new
    ''' payment makes Save skip its insert.
    ''' </summary>
    Public Property PaymentID As Integer
        Get
            Return nz(PaymentTable.fldPaymentID, 0)
        End Get
        Set(value As Integer)
            PaymentTable.fldPaymentID = value
        End Set
    End Property
    Public Property ContactID As Integer
        Get
            Return nz(PaymentTable.fldPaymentContactID, 0)
        End Get
        Set(value As Integer)
            PaymentTable.fldPaymentContactID = value
        End Set
    End Property
    Public Property Amount As Double
        Get
            Return nz(PaymentTable.fldPaymentAmount, 0)
        End Get
        Set(value As Double)
            PaymentTable.fldPaymentAmount = value
        End Set
    End Property
    ''' <summary>
    ''' The check or card number is kept as text with no format check, so leading zeros and
    ''' separators are preserved as given.
    ''' </summary>
    Public Property CheckCreditCardNumber As String
        Get
            Return nz(PaymentTable.fldPaymentCheckCreditCardNumber, "")
        End Get
        Set(value As String)
            PaymentTable.fldPaymentCheckCreditCardNumber = value
        End Set
    End Property
    Public Property PaymentTypeID As Integer
        Get
            Return nz(PaymentTable.fldPaymentTypeID, 0)
        End Get
        Set(value As Integer)
            PaymentTable.fldPaymentTypeID = value
        End Set
    End Property
    Public Property PaymentDate As Date
        Get
            Return nz(PaymentTable.fldPaymentDate, NullDate)
        End Get
        Set(value As Date)
            PaymentTable.fldPaymentDate = value
        End Set
    End Property
    Public Property Note As String
        Get
            Return nz(PaymentTable.fldPaymentNote, "")
        End Get
        Set(value As String)
            PaymentTable.fldPaymentNote = value
        End Set
    End Property
    Public Property Deposited As Boolean
        Get
            Return nz(PaymentTable.fldPaymentDeposited, False)
        End Get
        Set(value As Boolean)
            PaymentTable.fldPaymentDeposited = value
        End Set
    End Property
    Public Property ProjectID As Integer
        Get
            Return nz(PaymentTable.fldPaymentProjectID, 0)
        End Get
        Set(value As Integer)
            PaymentTable.fldPaymentProjectID = value
        End Set
    End Property
    Public Property Credit As Boolean
        Get
            Return nz(PaymentTable.fldPaymentCredit, False)
        End Get
        Set(value As Boolean)
            PaymentTable.fldPaymentCredit = value
        End Set
    End Property
    Public Property Retainer As Boolean
        Get
            Return nz(PaymentTable.fldPaymentRetainer, False)
        End Get
        Set(value As Boolean)
            PaymentTable.fldPaymentRetainer = value
        End Set
    End Property
    ''' <summary>
    ''' AddedToQB, QBID, QBHide and QBErrorDescription are plain column pass-throughs; nothing in
    ''' this class sets them together or keeps them consistent with each other.
    ''' </summary>
    Public Property AddedToQB As Boolean
        Get
            Return nz(PaymentTable.fldAddedToQB, False)
        End Get
        Set(value As Boolean)
            PaymentTable.fldAddedToQB = value
        End Set
    End Property
    Public Property QBID As String
        Get
            Return nz(PaymentTable.fldQBID, "")
        End Get
        Set(value As String)
            PaymentTable.fldQBID = value
        End Set
    End Property
    Public Property QBHide As Boolean
        Get
            Return nz(PaymentTable.fldQBHide, False)
        End Get
        Set(value As Boolean)
            PaymentTable.fldQBHide = value
        End Set
    End Property
    Public Property QBErrorDescription As String
        Get
            Return nz(PaymentTable.fldQBErrorDescription, "")
        End Get
        Set(value As String)
            PaymentTable.fldQBErrorDescription = value
        End Set
    End Property
    ''' <summary>
    ''' Audit is read and written as a whole string; nothing here appends to it or stamps it on
    ''' save.
    ''' </summary>
    Public Property Audit As String
        Get
            Return nz(PaymentTable.fldAudit, "")
        End Get
        Set(value As String)
            PaymentTable.fldAudit = value
        End Set
    End Property
End Class
