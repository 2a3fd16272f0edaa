
''' <summary>
''' Wraps one tblTimeCard row behind typed properties so callers don't handle its raw fields
''' directly. Each getter reads one field through nz with a type-matched fallback (0, False, an
''' empty string or NullDate), and each setter writes the field back and sets HasChanged to True,
''' giving callers one dirty flag for the whole card. The two constructors differ in that flag: the
''' parameterless one fills in an employee and today's date through the setters, so a fresh card
''' starts changed, while wrapping an existing row leaves it False. StartTimeString and
''' EndTimeString accept clock times as text and are the only members that recompute TotalTime from
''' the two ends of the range.
''' </summary>
Public Class TimeCard
    ''' <summary>
    ''' Holds the wrapped row. Every data property below reads and writes it directly, so it must be
    ''' set before any of them is used.
    ''' </summary>
    Private _TimeCardTable As tblTimeCard

    ''' <summary>
    ''' Replacing the row repoints all the data properties without touching HasChanged, so the flag
    ''' can then describe edits made to a different row.
    ''' </summary>
    Public property TimeCardTable As tblTimeCard
        Get
            return _TimeCardTable
        End Get
        Set(value As tblTimeCard)
            _TimeCardTable = value
        End Set
    End Property

    ''' <summary>
    ''' Dirty flag set by every data setter. Nothing in this class sets it back to False, so
    ''' clearing it after a save is left to the caller.
    ''' </summary>
    Private _HasChanged = False
    Public Property HasChanged As Boolean
        Get
            Return _HasChanged
        End Get
        Set(value As Boolean)
            _HasChanged = value
        End Set
    End Property

    
    ''' <summary>
    ''' Builds a card for a new row. The row has to exist before EmployeeID and TimeCardDate are
    ''' assigned, because those setters write straight into it. Both go through setters, so
    ''' HasChanged is already True when the constructor returns. For example, a card built and then
    ''' discarded without edits still reports a change.
    ''' </summary>
    Public Sub New()
        TimeCardTable = New tblTimeCard()
        ' The value GetEmployeeID returns is stored as is, and it becomes the employee on the new
        ' card.
        EmployeeID = GetEmployeeID()
        With Me
            ' Date.Now.Date keeps only today's date with the time at midnight. A card made at
            ' 14:37 stores that day at 00:00.
            .TimeCardDate = Date.Now.Date
        End With
    End Sub

    ''' <summary>
    ''' The row passed in is wrapped as is, so edits here change that same tblTimeCard instance.
    ''' </summary>
    Public Sub New(tcTable As tblTimeCard)
        ' No defaults are applied and no setter runs here, so HasChanged stays False. Fields in
        ' the row that hold no value read back as their nz fallbacks.
        TimeCardTable = tcTable
    End Sub
    ''' <summary>
    ''' The ID properties use 0 as their nz fallback. Through this class, an ID with no value and a
    ''' stored 0 therefore look the same.
    ''' </summary>
    Public Property TimeCardID() As Integer
        Get
            Return nz(_TimeCardTable.fldTimeCardID, 0)
        End Get
        Set(ByVal value As Integer)
            _TimeCardTable.fldTimeCardID = value
            ' Each setter marks the card changed even when the new value equals the old one.
            ' Assigning 5 to a TimeCardID that is already 5 still sets HasChanged.
            HasChanged = True
        End Set
    End Property

    Public Property ContactID() As Integer
        Get
            Return nz(_TimeCardTable.fldTimeCardContactID, 0)
        End Get
        Set(ByVal value As Integer)
            _TimeCardTable.fldTimeCardContactID = value
            HasChanged = True
        End Set
    End Property

    Public Property InvoiceID() As Integer
        Get
            Return nz(_TimeCardTable.fldTimeCardInvoiceID, 0)
        End Get
        Set(ByVal value As Integer)
            _TimeCardTable.fldTimeCardInvoiceID = value
            HasChanged = True
        End Set
    End Property

    Public Property EmployeeID() As Integer
        Get
            Return nz(_TimeCardTable.fldTimeCardEmployeeID, 0)
        End Get
        Set(ByVal value As Integer)
            _TimeCardTable.fldTimeCardEmployeeID = value
            HasChanged = True
        End Set
    End Property

    Public Property ProjectID() As Integer
        Get
            Return nz(_TimeCardTable.fldTimeCardProjectID, 0)
        End Get
        Set(ByVal value As Integer)
            _TimeCardTable.fldTimeCardProjectID = value
            HasChanged = True
        End Set
    End Property

    Public Property WorkCodeID() As Integer
        Get
            Return nz(_TimeCardTable.fldTimeCardWorkCodeID, 0)
        End Get
        Set(ByVal value As Integer)
            _TimeCardTable.fldTimeCardWorkCodeID = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Setting StartTime directly only stores the value. TotalTime is recalculated only through
    ''' StartTimeString or EndTimeString.
    ''' </summary>
    Public Property StartTime() As DateTime
        Get
            ' NullDate is the fallback for every date property. The string properties below
            ' compare against it to mean that no time was entered.
            Return nz(_TimeCardTable.fldTimeCardStartTime, NullDate)
        End Get
        Set(ByVal value As DateTime)
            _TimeCardTable.fldTimeCardStartTime = value
            HasChanged = True
        End Set
    End Property

    Public Property EndTime() As DateTime
        Get
            Return nz(_TimeCardTable.fldTimeCardEndTime, NullDate)
        End Get
        Set(ByVal value As DateTime)
            _TimeCardTable.fldTimeCardEndTime = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' When the string setters compute TotalTime, it is in hours rounded to two places.
    ''' BillableTime and PayableTime are separate fields, and nothing here derives them from it.
    ''' </summary>
    Public Property TotalTime() As Double
        Get
            Return nz(_TimeCardTable.fldTimeCardTotalTime, 0)
        End Get
        Set(ByVal value As Double)
            _TimeCardTable.fldTimeCardTotalTime = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' TimeCardDate is stored apart from StartTime and EndTime. Nothing here keeps the date parts
    ''' of those times in line with it.
    ''' </summary>
    Public Property TimeCardDate() As DateTime
        Get
            Return nz(_TimeCardTable.fldTimeCardDate, NullDate)
        End Get
        Set(ByVal value As DateTime)
            _TimeCardTable.fldTimeCardDate = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Text fields use an empty string as the nz fallback, as Audit and QBErrorDescription do.
    ''' </summary>
    Public Property Note() As String
        Get
            Return nz(_TimeCardTable.fldTimeCardNote, "")
        End Get
        Set(ByVal value As String)
            _TimeCardTable.fldTimeCardNote = value
            HasChanged = True
        End Set
    End Property

    Public Property BillableTime() As Double
        Get
            Return nz(_TimeCardTable.fldTimeCardBillableTime, 0)
        End Get
        Set(ByVal value As Double)
            _TimeCardTable.fldTimeCardBillableTime = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Boolean flags use False as the fallback, so a flag with no stored value reads as not
    ''' billable.
    ''' </summary>
    Public Property Billable() As Boolean
        Get
            Return nz(_TimeCardTable.fldTimeCardBillable, False)
        End Get
        Set(ByVal value As Boolean)
            _TimeCardTable.fldTimeCardBillable = value
            HasChanged = True
        End Set
    End Property

    Public Property BillableRate() As Double
        Get
            Return nz(_TimeCardTable.fldTimeCardBillableRate, 0)
        End Get
        Set(ByVal value As Double)
            _TimeCardTable.fldTimeCardBillableRate = value
            HasChanged = True
        End Set
    End Property

    Public Property PayPeriod() As DateTime
        Get
            Return nz(_TimeCardTable.fldTimeCardPayPeriod, NullDate)
        End Get
        Set(ByVal value As DateTime)
            _TimeCardTable.fldTimeCardPayPeriod = value
            HasChanged = True
        End Set
    End Property

    Public Property Reconciled() As Boolean
        Get
            Return nz(_TimeCardTable.fldTimeCardReconciled, False)
        End Get
        Set(ByVal value As Boolean)
            _TimeCardTable.fldTimeCardReconciled = value
            HasChanged = True
        End Set
    End Property

    Public Property InvoiceCodeID() As Integer
        Get
            Return nz(_TimeCardTable.fldTimeCardInvoiceCodeID, 0)
        End Get
        Set(ByVal value As Integer)
            _TimeCardTable.fldTimeCardInvoiceCodeID = value
            HasChanged = True
        End Set
    End Property

    Public Property Invoiced() As Boolean
        Get
            Return nz(_TimeCardTable.fldTimeCardInvoiced, False)
        End Get
        Set(ByVal value As Boolean)
            _TimeCardTable.fldTimeCardInvoiced = value
            HasChanged = True
        End Set
    End Property

    Public Property MarkUpHrs() As Double
        Get
            Return nz(_TimeCardTable.fldTimeCardMarkUpHrs, 0)
        End Get
        Set(ByVal value As Double)
            _TimeCardTable.fldTimeCardMarkUpHrs = value
            HasChanged = True
        End Set
    End Property

    Public Property MarkUpDollars() As Double
        Get
            Return nz(_TimeCardTable.fldTimeCardMarkUpDollars, 0)
        End Get
        Set(ByVal value As Double)
            _TimeCardTable.fldTimeCardMarkUpDollars = value
            HasChanged = True
        End Set
    End Property

    Public Property Expense() As Boolean
        Get
            Return nz(_TimeCardTable.fldTimeCardExpense, False)
        End Get
        Set(ByVal value As Boolean)
            _TimeCardTable.fldTimeCardExpense = value
            HasChanged = True
        End Set
    End Property

    Public Property Mileage() As Boolean
        Get
            Return nz(_TimeCardTable.fldTimeCardMileage, False)
        End Get
        Set(ByVal value As Boolean)
            _TimeCardTable.fldTimeCardMileage = value
            HasChanged = True
        End Set
    End Property

    Public Property StatusID() As Integer
        Get
            Return nz(_TimeCardTable.fldStatusID, 0)
        End Get
        Set(ByVal value As Integer)
            _TimeCardTable.fldStatusID = value
            HasChanged = True
        End Set
    End Property

    Public Property InvoiceThisCard() As Boolean
        Get
            Return nz(_TimeCardTable.fldTimeCardInvoiceThisCard, False)
        End Get
        Set(ByVal value As Boolean)
            _TimeCardTable.fldTimeCardInvoiceThisCard = value
            HasChanged = True
        End Set
    End Property

    Public Property WCNumericID() As Integer
        Get
            Return nz(_TimeCardTable.fldTimeCardWCNumericID, 0)
        End Get
        Set(ByVal value As Integer)
            _TimeCardTable.fldTimeCardWCNumericID = value
            HasChanged = True
        End Set
    End Property

    Public Property ProjectStatusID() As Integer
        Get
            Return nz(_TimeCardTable.fldProjectStatusID, 0)
        End Get
        Set(ByVal value As Integer)
            _TimeCardTable.fldProjectStatusID = value
            HasChanged = True
        End Set
    End Property

    Public Property HistoryID() As Integer
        Get
            Return nz(_TimeCardTable.fldHistoryID, 0)
        End Get
        Set(ByVal value As Integer)
            _TimeCardTable.fldHistoryID = value
            HasChanged = True
        End Set
    End Property

    Public Property TimeCardSource() As Integer
        Get
            Return nz(_TimeCardTable.fldTimeCardSource, 0)
        End Get
        Set(ByVal value As Integer)
            _TimeCardTable.fldTimeCardSource = value
            HasChanged = True
        End Set
    End Property

    Public Property TimeCardSourceID() As Integer
        Get
            Return nz(_TimeCardTable.fldTimeCardSourceID, 0)
        End Get
        Set(ByVal value As Integer)
            _TimeCardTable.fldTimeCardSourceID = value
            HasChanged = True
        End Set
    End Property

    Public Property Imported() As Boolean
        Get
            Return nz(_TimeCardTable.fldImported, False)
        End Get
        Set(ByVal value As Boolean)
            _TimeCardTable.fldImported = value
            HasChanged = True
        End Set
    End Property

    Public Property ImportDate() As DateTime
        Get
            Return nz(_TimeCardTable.fldImportDate, NullDate)
        End Get
        Set(ByVal value As DateTime)
            _TimeCardTable.fldImportDate = value
            HasChanged = True
        End Set
    End Property

    Public Property StaffCost() As Double
        Get
            Return nz(_TimeCardTable.fldTimeCardStaffCost, 0)
        End Get
        Set(ByVal value As Double)
            _TimeCardTable.fldTimeCardStaffCost = value
            HasChanged = True
        End Set
    End Property

    Public Property StaffEditingID() As Integer
        Get
            Return nz(_TimeCardTable.fldStaffEditingID, 0)
        End Get
        Set(ByVal value As Integer)
            _TimeCardTable.fldStaffEditingID = value
            HasChanged = True
        End Set
    End Property

    Public Property CreatedDate() As DateTime
        Get
            Return nz(_TimeCardTable.fldCreatedDate, NullDate)
        End Get
        Set(ByVal value As DateTime)
            _TimeCardTable.fldCreatedDate = value
            HasChanged = True
        End Set
    End Property

    Public Property CreatedBy() As Integer
        Get
            Return nz(_TimeCardTable.fldCreatedBy, 0)
        End Get
        Set(ByVal value As Integer)
            _TimeCardTable.fldCreatedBy = value
            HasChanged = True
        End Set
    End Property

    Public Property ModifiedDate() As DateTime
        Get
            Return nz(_TimeCardTable.fldModifiedDate, NullDate)
        End Get
        Set(ByVal value As DateTime)
            _TimeCardTable.fldModifiedDate = value
            HasChanged = True
        End Set
    End Property

    Public Property ModifiedBy() As Integer
        Get
            Return nz(_TimeCardTable.fldModifiedBy, 0)
        End Get
        Set(ByVal value As Integer)
            _TimeCardTable.fldModifiedBy = value
            HasChanged = True
        End Set
    End Property

    Public Property StaffRate() As Double
        Get
            Return nz(_TimeCardTable.fldTimeCardStaffRate, 0)
        End Get
        Set(ByVal value As Double)
            _TimeCardTable.fldTimeCardStaffRate = value
            HasChanged = True
        End Set
    End Property

    Public Property Payable() As Boolean
        Get
            Return nz(_TimeCardTable.fldTimeCardPayable, False)
        End Get
        Set(ByVal value As Boolean)
            _TimeCardTable.fldTimeCardPayable = value
            HasChanged = True
        End Set
    End Property

    Public Property SentToPayable() As Boolean
        Get
            Return nz(_TimeCardTable.fldSentToPayable, False)
        End Get
        Set(ByVal value As Boolean)
            _TimeCardTable.fldSentToPayable = value
            HasChanged = True
        End Set
    End Property

    Public Property QBErrorDescription() As String
        Get
            Return nz(_TimeCardTable.fldQBErrorDescription, "")
        End Get
        Set(ByVal value As String)
            _TimeCardTable.fldQBErrorDescription = value
            HasChanged = True
        End Set
    End Property

    Public Property BillID() As Integer
        Get
            Return nz(_TimeCardTable.fldBillID, 0)
        End Get
        Set(ByVal value As Integer)
            _TimeCardTable.fldBillID = value
            HasChanged = True
        End Set
    End Property

    Public Property BillLineID() As Integer
        Get
            Return nz(_TimeCardTable.fldBillLineID, 0)
        End Get
        Set(ByVal value As Integer)
            _TimeCardTable.fldBillLineID = value
            HasChanged = True
        End Set
    End Property

    Public Property BillDateTime() As DateTime
        Get
            Return nz(_TimeCardTable.fldBillDateTime, NullDate)
        End Get
        Set(ByVal value As DateTime)
            _TimeCardTable.fldBillDateTime = value
            HasChanged = True
        End Set
    End Property

    Public Property PayableTime() As Double
        Get
            Return nz(_TimeCardTable.fldTimeCardPayableTime, 0)
        End Get
        Set(ByVal value As Double)
            _TimeCardTable.fldTimeCardPayableTime = value
            HasChanged = True
        End Set
    End Property

    Public Property EventStatusID() As Integer
        Get
            Return nz(_TimeCardTable.fldEventStatusID, 0)
        End Get
        Set(ByVal value As Integer)
            _TimeCardTable.fldEventStatusID = value
            HasChanged = True
        End Set
    End Property

    Public Property IsTaxable() As Boolean
        Get
            Return nz(_TimeCardTable.fldIsTaxable, False)
        End Get
        Set(ByVal value As Boolean)
            _TimeCardTable.fldIsTaxable = value
            HasChanged = True
        End Set
    End Property

    Public Property Audit() As String
        Get
            Return nz(_TimeCardTable.fldAudit, "")
        End Get
        Set(ByVal value As String)
            _TimeCardTable.fldAudit = value
            HasChanged = True
        End Set
    End Property

    Public Property QBDirty() As Boolean
        Get
            Return nz(_TimeCardTable.fldQBDirty, False)
        End Get
        Set(ByVal value As Boolean)
            _TimeCardTable.fldQBDirty = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Shows only the time of day in the current culture's short format, for example 08:15 or 8:15
    ''' AM. The date part of the stored value is dropped.
    ''' </summary>
    Public Property StartTimeString() As String
        Get
            Dim d As DateTime = nz(_TimeCardTable.fldTimeCardStartTime, NullDate)
            ' An unset start time displays as an empty string rather than as the text of NullDate.
            If d = NullDate Then Return ""
            Return d.ToShortTimeString
        End Get
        Set(ByVal value As String)
            ' Any exception in validation or recalculation is shown in a message box and
            ' swallowed. The caller gets no error, and the card keeps whatever was assigned before
            ' the failure.
            Try
                Dim d As DateTime = NullDate
                ' ValidateTime decides whether the text is accepted, and the time stored is
                ' whatever d holds after the call. When it returns False, nothing is assigned and
                ' HasChanged is left as it was.
                If ValidateTime(value, d, Nothing) Then
                    StartTime = d
                    ' TotalTime is recomputed only when the other end of the range is already set.
                    ' Entering the start first leaves TotalTime untouched until an end time
                    ' arrives.
                    If EndTime <> NullDate Then
                        ' DateDiff counts minute boundaries, and dividing by 60 and rounding to
                        ' two places gives hours. For 08:15 to 10:05 that is 110 minutes, and 110
                        ' / 60 = 1.8333 is stored as 1.83. Nothing orders the two times, so 17:00
                        ' to 09:00 gives -480 minutes and -8.
                        TotalTime = Math.Round(DateDiff(DateInterval.Minute, StartTime, EndTime) / 60, 2)
                    End If
                End If

            Catch ex As Exception
                ' The message box is the only report of the failure, and the setter then returns
                ' normally.
                MsgBox(ex.Message)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Mirrors StartTimeString for the end of the range, with the same display format and an empty
    ''' string when no end time is set.
    ''' </summary>
    Public Property EndTimeString() As String
        Get
            Dim d As DateTime = nz(_TimeCardTable.fldTimeCardEndTime, NullDate)
            If d = NullDate Then Return ""
            Return d.ToShortTimeString
        End Get
        Set(ByVal value As String)
            Try
                Dim d As DateTime = NullDate
                ' Uses the same acceptance rule as the start setter, so rejected text changes
                ' nothing.
                If ValidateTime(value, d, Nothing) Then
                    EndTime = d
                    ' Entering the end after the start triggers the recalculation. A start of
                    ' 09:00 followed by an end of 12:30 gives 210 minutes, which is 3.5 hours.
                    If StartTime <> NullDate Then
                        ' Uses the same formula as the start setter, so the result doesn't depend
                        ' on which of the two times was typed last.
                        TotalTime = Math.Round(DateDiff(DateInterval.Minute, StartTime, EndTime) / 60, 2)
                    End If
                End If

            Catch ex As Exception
                ' As in the start setter, the error is shown and swallowed, and the setter returns
                ' as if it had succeeded.
                MsgBox(ex.Message)
            End Try
        End Set
    End Property

End Class
