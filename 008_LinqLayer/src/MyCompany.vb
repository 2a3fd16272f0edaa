''' <summary>
''' Loads one company's settings from two tables through a single LINQ to SQL data context and
''' exposes them as typed properties. The constructor builds the context from the connection string
''' Utility supplies, takes the first row of each table whose fldCompanyID equals the given id, and
''' wraps each row in a nested class. Every wrapper property reads its column through Utility.nz and
''' writes straight back to the same tracked row, so edits wait in the context until Save calls
''' SubmitChanges for both rows at once. Either wrapper stays Nothing when its table has no row for
''' the id, so callers must check before using it.
''' </summary>
Public Class MyCompany

    ''' <summary>
    ''' The one context behind both queries and Save. Both wrapped rows were read through it, so it
    ''' is the object that records their edits. It is created once in the constructor and never
    ''' replaced, which keeps the rows and the context that saves them paired for the life of this
    ''' object.
    ''' </summary>
    Private db As OfficeToolsDataContext

    ''' <summary>
    ''' The id is matched by equality against fldCompanyID in each table separately. A missing row
    ''' does not throw; it leaves the matching property Nothing. For example, id 7 with a row only
    ''' in tblMyCompanyInfos gives a MyCompany1 wrapper, while MyCompany2 stays Nothing.
    ''' </summary>
    Sub New(ByVal CompanyID As Integer)
        ' A DataContext built from a connection string opens its connection only when a query
        ' runs. A bad or unreachable connection string therefore surfaces at the first For Each
        ' below, not on this line.
        db = New OfficeToolsDataContext(Utility.GetSQLConnectionString)

        ' The LINQ query is deferred and only becomes SQL when the For Each starts enumerating it.
        ' It has no ordering, so if several rows share the id, the database decides which one
        ' comes first.
        For Each infoRow As tblMyCompanyInfo In (From x In db.tblMyCompanyInfos _
                                                 Where x.fldCompanyID = CompanyID)
            ' The wrapper holds the row the context returned, which is the entity the context
            ' tracks. Any later property set on MyCompany1 changes that tracked entity, and that
            ' is why Save can find and write the edit.
            Me.MyCompany1 = New MyCompanyInfo1(infoRow)
            ' Leaving after the first iteration keeps exactly one row per table. Any duplicate
            ' rows for the same id are never wrapped and never changed through this object.
            ' Stopping early also ends reading the result set.
            Exit For
        Next
        ' The second table is read through the same context as the first. Both rows are therefore
        ' tracked together, and one SubmitChanges covers edits made to either of them.
        For Each info2Row As tblMyCompanyInfo2 In (From x In db.tblMyCompanyInfo2s _
                                                 Where x.fldCompanyID = CompanyID)
            ' As with the first table, the wrapper keeps the tracked row itself rather than a
            ' snapshot, so its setters affect what Save writes.
            Me.MyCompany2 = New MyCompanyInfo2(info2Row)
            ' The same one-row rule applies here. When no row matches, MyCompany2 keeps its
            ' default of Nothing, and any property access through it throws
            ' NullReferenceException.
            Exit For
        Next
    End Sub
    ''' <summary>
    ''' Sends every pending change the shared context holds, covering both wrapped rows, in one
    ''' call. It can be called any number of times: after a successful submit the context has
    ''' nothing pending, so an immediate second call sends no updates. Errors from the database are
    ''' not caught here and reach the caller.
    ''' </summary>
    Sub Save()
        ' When no transaction is active, SubmitChanges opens its own transaction around the
        ' updates. A failure while writing one row therefore leaves neither row updated.
        db.SubmitChanges()
    End Sub

    ''' <summary>
    ''' Filled in by the constructor, or Nothing when no row matched. The setter is public, but Save
    ''' only writes entities this object's context tracks. A wrapper around a row read through some
    ''' other context would not be saved by this object's Save.
    ''' </summary>
    Property MyCompany1 As MyCompanyInfo1
    ''' <summary>
    ''' Holds the wrapper for the second table. It follows the same rules as MyCompany1: it is
    ''' Nothing on no match, and edits made through it reach the database only through this object's
    ''' Save.
    ''' </summary>
    Property MyCompany2 As MyCompanyInfo2

    ''' <summary>
    ''' Wraps one tblMyCompanyInfo row. Each public property forwards to one column, and nothing is
    ''' cached. A value assigned through a setter is therefore what the matching getter returns
    ''' next, even before Save runs.
    ''' </summary>
    Class MyCompanyInfo1
        ''' <summary>
        ''' Keeps the row exactly as given, and every accessor dereferences it. A Nothing argument
        ''' would make each property throw NullReferenceException on first use. The outer
        ''' constructor only passes rows that its query actually returned.
        ''' </summary>
        Sub New(ByVal CompanyTable As tblMyCompanyInfo)
            MyCompanyInfoTable = CompanyTable
        End Sub

        Public Property HasChanged As Boolean = False

        ''' <summary>
        ''' Private so that callers reach the row only through the typed properties, which apply the
        ''' Utility.nz defaults on read.
        ''' </summary>
        Private Property MyCompanyInfoTable As tblMyCompanyInfo

        ''' <summary>
        ''' This is the same column the outer constructor filters on, so its value always equals the
        ''' id the object was built with, unless a caller assigns a new one.
        ''' </summary>
        Public Property CompanyID As Integer
            Get
                ' Every getter in this class passes the column through Utility.nz: with "" for
                ' String, Nothing for Date and Byte() and 0 for other properties, apart from the
                ' install date, the purchase settings and the password, which pass 0. What a null
                ' column yields then depends on the conversion to the property's type.
                Return Utility.nz(MyCompanyInfoTable.fldCompanyID, 0)
            End Get
            Set(ByVal value As Integer)
                ' Assigning a different id changes which company the row belongs to once Save
                ' runs. A later MyCompany built with the old id would not find this row. One built
                ' with the new id could find it, possibly next to an existing row, where Exit For
                ' keeps whichever comes first.
                MyCompanyInfoTable.fldCompanyID = value
            End Set
        End Property
        ''' <summary>
        ''' String properties pass "" as the second argument to Utility.nz, so a null column reads
        ''' as an empty string.
        ''' </summary>
        Public Property CompanyName As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldCompanyName, "")
            End Get
            Set(ByVal value As String)
                ' The setter writes the value unchanged, with no trimming and no length check. Any
                ' size limit on the column is enforced only by the database when Save submits the
                ' change.
                MyCompanyInfoTable.fldCompanyName = value
            End Set
        End Property
        ''' <summary>
        ''' The address lines, City, State and Zip are stored in separate columns, and no formatting
        ''' is applied to any of them. Joining them into one address block is left to callers.
        ''' AddressLine3 is declared much further down but behaves the same way.
        ''' </summary>
        Public Property AddressLine1 As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldAddressLine1, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldAddressLine1 = value
            End Set
        End Property
        Public Property AddressLine2 As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldAddressLine2, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldAddressLine2 = value
            End Set
        End Property
        Public Property City As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldCity, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldCity = value
            End Set
        End Property
        Public Property State As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldState, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldState = value
            End Set
        End Property
        ''' <summary>
        ''' Zip is a String, so leading zeros survive a round trip. For example, "02134" reads back
        ''' as "02134", where an Integer would have become 2134. Nothing here checks length or
        ''' digits.
        ''' </summary>
        Public Property Zip As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldZip, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldZip = value
            End Set
        End Property
        ''' <summary>
        ''' The phone numbers are free text columns. No digit, length or format check is made, so
        ''' any string given to the setter is what Save writes.
        ''' </summary>
        Public Property VoicePhone1 As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldVoicePhone1, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldVoicePhone1 = value
            End Set
        End Property
        Public Property VoicePhone2 As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldVoicePhone2, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldVoicePhone2 = value
            End Set
        End Property
        Public Property FaxPhone As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldFaxPhone, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldFaxPhone = value
            End Set
        End Property
        ''' <summary>
        ''' Stored as a plain Integer with no range check. Any value, including a negative one or
        ''' one above 6, reaches the column and is read back unchanged.
        ''' </summary>
        Public Property PeriodEndingWeekDay As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldPeriodEndingWeekDay, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldPeriodEndingWeekDay = value
            End Set
        End Property
        ''' <summary>
        ''' For Integer properties like this one, a null column read with the 0 default and a stored
        ''' 0 return the same result. Callers therefore cannot tell "not set" from zero through the
        ''' getter.
        ''' </summary>
        Public Property PayPeriodID As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldPayPeriodID, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldPayPeriodID = value
            End Set
        End Property
        ''' <summary>
        ''' Date properties pass Nothing to Utility.nz, so a null column reads as the default Date
        ''' value.
        ''' </summary>
        Public Property PayRollEndDate As Date
            Get
                Return Utility.nz(MyCompanyInfoTable.fldPayRollEndDate, Nothing)
            End Get
            Set(ByVal value As Date)
                ' The full Date value is written, time part included. Nothing here strips the
                ' time, so a value of 3:30 PM on some day keeps that time in the row.
                MyCompanyInfoTable.fldPayRollEndDate = value
            End Set
        End Property
        ''' <summary>
        ''' Decimal keeps base-10 values exactly, so a rate of 0.575 stays 0.575 rather than the
        ''' nearest binary fraction. The Integer 0 passed as the default widens to 0D without loss.
        ''' </summary>
        Public Property MileageRate As Decimal
            Get
                Return Utility.nz(MyCompanyInfoTable.fldMileageRate, 0)
            End Get
            Set(ByVal value As Decimal)
                MyCompanyInfoTable.fldMileageRate = value
            End Set
        End Property
        ''' <summary>
        ''' Boolean flags here also pass the Integer 0 as their default. VB converts 0 to False and
        ''' any nonzero number to True. So when Utility.nz falls back to its default, a null flag
        ''' column reads as False.
        ''' </summary>
        Public Property PrintInvoiceNumber As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldPrintInvoiceNumber, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldPrintInvoiceNumber = value
            End Set
        End Property
        ''' <summary>
        ''' InvoiceDefaultType and InvoiceDefaultTypeNew, declared further down, are separate
        ''' columns. Setting one does not change the other, so code that relies on both has to keep
        ''' them in step itself.
        ''' </summary>
        Public Property InvoiceDefaultType As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceDefaultType, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldInvoiceDefaultType = value
            End Set
        End Property
        ''' <summary>
        ''' The header, description and closing paragraphs are stored apart from the UseHeader and
        ''' UseClosing flags. Setting a flag neither clears nor requires its paragraph text, and
        ''' emptying a paragraph leaves its flag as it was.
        ''' </summary>
        Public Property InvoiceDefaultHeaderParagraph As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceDefaultHeaderParagraph, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldInvoiceDefaultHeaderParagraph = value
            End Set
        End Property
        Public Property InvoiceDefaultDescParagraph As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceDefaultDescParagraph, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldInvoiceDefaultDescParagraph = value
            End Set
        End Property
        Public Property InvoiceDefaultClosingParagraph As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceDefaultClosingParagraph, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldInvoiceDefaultClosingParagraph = value
            End Set
        End Property
        Public Property InvoiceDefaultUseHeader As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceDefaultUseHeader, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldInvoiceDefaultUseHeader = value
            End Set
        End Property
        Public Property InvoiceDefaultUseClosing As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceDefaultUseClosing, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldInvoiceDefaultUseClosing = value
            End Set
        End Property
        ''' <summary>
        ''' InvoiceDefaultUseLetterHead is its own column. Changing it does not change either
        ''' letterhead graphic setting declared later, and the reverse is also true.
        ''' </summary>
        Public Property InvoiceDefaultUseLetterHead As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceDefaultUseLetterHead, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldInvoiceDefaultUseLetterHead = value
            End Set
        End Property
        Public Property InvoiceDefaultTotalLineDesc As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceDefaultTotalLineDesc, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldInvoiceDefaultTotalLineDesc = value
            End Set
        End Property
        Public Property InvoiceDefaultToBePrinted As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceDefaultToBePrinted, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldInvoiceDefaultToBePrinted = value
            End Set
        End Property
        ''' <summary>
        ''' The number is stored exactly as assigned. Nothing in this class increments it or
        ''' compares it with existing invoice numbers.
        ''' </summary>
        Public Property InvoiceStartNumber As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceStartNumber, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldInvoiceStartNumber = value
            End Set
        End Property
        Public Property InvoiceDefaultShowSubtotal As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceDefaultShowSubtotal, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldInvoiceDefaultShowSubtotal = value
            End Set
        End Property
        Public Property InvoiceDefaultPrintAging As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceDefaultPrintAging, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldInvoiceDefaultPrintAging = value
            End Set
        End Property
        Public Property InvoiceDefaultPrintPrevBalancePayment As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceDefaultPrintPrevBalancePayment, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldInvoiceDefaultPrintPrevBalancePayment = value
            End Set
        End Property
        Public Property InvoiceDefaultIncludeExpense As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceDefaultIncludeExpense, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldInvoiceDefaultIncludeExpense = value
            End Set
        End Property
        ''' <summary>
        ''' The discount, previous balance, payment and balance due descriptions are separate text
        ''' columns. Each one falls back to an empty string on read independently of the others.
        ''' </summary>
        Public Property InvoiceDefaultDiscountDesc As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceDefaultDiscountDesc, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldInvoiceDefaultDiscountDesc = value
            End Set
        End Property
        Public Property InvoiceDefaultPrevBalanceDesc As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceDefaultPrevBalanceDesc, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldInvoiceDefaultPrevBalanceDesc = value
            End Set
        End Property
        Public Property InvoiceDefaultPaymentDesc As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceDefaultPaymentDesc, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldInvoiceDefaultPaymentDesc = value
            End Set
        End Property
        ''' <summary>
        ''' The property name and its column name begin with a lower-case letter. VB identifiers
        ''' ignore case, so callers can also write InvoiceDefaultBalanceDueDesc. The mapped column
        ''' member itself must keep the name the row type declares.
        ''' </summary>
        Public Property invoiceDefaultBalanceDueDesc As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldinvoiceDefaultBalanceDueDesc, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldinvoiceDefaultBalanceDueDesc = value
            End Set
        End Property
        Public Property InstallDate As Date
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInstallDate, 0)
            End Get
            Set(ByVal value As Date)
                MyCompanyInfoTable.fldInstallDate = value
            End Set
        End Property
        Public Property Password As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldPassword, 0)
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldPassword = value
            End Set
        End Property
        ''' <summary>
        ''' Period1stBegin and Period2ndBegin are stored independently. No check keeps one below the
        ''' other, so a first begin of 20 and a second begin of 5 are both accepted.
        ''' </summary>
        Public Property Period1stBegin As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldPeriod1stBegin, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldPeriod1stBegin = value
            End Set
        End Property
        Public Property Period2ndBegin As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldPeriod2ndBegin, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldPeriod2ndBegin = value
            End Set
        End Property
        ''' <summary>
        ''' InvoiceDblUnderline and the InvoiceUnderlineTotal flag declared later are different
        ''' columns. Setting one never affects the other.
        ''' </summary>
        Public Property InvoiceDblUnderline As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceDblUnderline, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldInvoiceDblUnderline = value
            End Set
        End Property
        ''' <summary>
        ''' The font name is free text and is never checked against installed fonts. The size is an
        ''' Integer, so a fractional size such as 10.5 cannot be represented through this property.
        ''' </summary>
        Public Property InvoiceFontType As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceFontType, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldInvoiceFontType = value
            End Set
        End Property
        Public Property InvoiceFontSize As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceFontSize, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldInvoiceFontSize = value
            End Set
        End Property
        Public Property InvoiceIncludeLine As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceIncludeLine, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldInvoiceIncludeLine = value
            End Set
        End Property
        ''' <summary>
        ''' UD1Caption to UD4Caption are declared here, and UD5Caption to UD8Caption appear much
        ''' later. All eight work alike: they read with an empty-string default and write unchanged
        ''' text.
        ''' </summary>
        Public Property UD1Caption As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldUD1Caption, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldUD1Caption = value
            End Set
        End Property
        Public Property UD2Caption As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldUD2Caption, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldUD2Caption = value
            End Set
        End Property
        Public Property UD3Caption As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldUD3Caption, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldUD3Caption = value
            End Set
        End Property
        Public Property UD4Caption As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldUD4Caption, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldUD4Caption = value
            End Set
        End Property
        Public Property IncludeCredits As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldIncludeCredits, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldIncludeCredits = value
            End Set
        End Property
        ''' <summary>
        ''' The mailing label format and font are plain Integer codes stored as assigned. Nothing
        ''' here limits them to a set of values.
        ''' </summary>
        Public Property MailingLabelFormat As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldMailingLabelFormat, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldMailingLabelFormat = value
            End Set
        End Property
        Public Property MailingLabelFont As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldMailingLabelFont, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldMailingLabelFont = value
            End Set
        End Property
        ''' <summary>
        ''' BillingOptions is a single Integer written as assigned. Any meaning given to individual
        ''' values or bits belongs to callers, not to this class.
        ''' </summary>
        Public Property BillingOptions As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldBillingOptions, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldBillingOptions = value
            End Set
        End Property
        Public Property SupressPennies As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldSupressPennies, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldSupressPennies = value
            End Set
        End Property
        ''' <summary>
        ''' The graphic uses Nothing as its fallback. A missing graphic therefore reads as Nothing
        ''' rather than as an empty array, and callers must test for Nothing before reading Length
        ''' or indexing.
        ''' </summary>
        Public Property LetterHeadGraphic As Byte()
            Get
                Return Utility.nz(MyCompanyInfoTable.fldLetterHeadGraphic, Nothing)
            End Get
            Set(ByVal value As Byte())
                MyCompanyInfoTable.fldLetterHeadGraphic = value
            End Set
        End Property
        ''' <summary>
        ''' This property is an Integer, while InvoiceUseLetterheadGraphic, declared later, is a
        ''' Boolean over a different column. Callers must use the type each one declares.
        ''' </summary>
        Public Property InvoiceDefaultUseLetterheadGraphic As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceDefaultUseLetterheadGraphic, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldInvoiceDefaultUseLetterheadGraphic = value
            End Set
        End Property
        ''' <summary>
        ''' The task list defaults come in On, Value and Unit groups, one column each. Turning a
        ''' group off does not clear its Value or Unit, so they reappear unchanged when it is turned
        ''' back on.
        ''' </summary>
        Public Property DefaultProjectDueDateTaskListOn As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldDefaultProjectDueDateTaskListOn, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldDefaultProjectDueDateTaskListOn = value
            End Set
        End Property
        Public Property DefaultProjectDueDateTaskListValue As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldDefaultProjectDueDateTaskListValue, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldDefaultProjectDueDateTaskListValue = value
            End Set
        End Property
        Public Property DefaultProjectDueDateTaskListUnit As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldDefaultProjectDueDateTaskListUnit, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldDefaultProjectDueDateTaskListUnit = value
            End Set
        End Property
        ''' <summary>
        ''' These names are spelled exactly as their columns are, and each property maps to the
        ''' identically spelled row member. Renaming a property is safe only if its getter and
        ''' setter keep pointing at that member.
        ''' </summary>
        Public Property DefaultProjecStatustNotUnprocessedTaskListOn As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldDefaultProjecStatustNotUnprocessedTaskListOn, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldDefaultProjecStatustNotUnprocessedTaskListOn = value
            End Set
        End Property
        Public Property DefaultProjecStatustUnprocessedTaskListOn As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldDefaultProjecStatustUnprocessedTaskListOn, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldDefaultProjecStatustUnprocessedTaskListOn = value
            End Set
        End Property
        Public Property DefaultProjecStatustUnprocessedTaskListValue As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldDefaultProjecStatustUnprocessedTaskListValue, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldDefaultProjecStatustUnprocessedTaskListValue = value
            End Set
        End Property
        Public Property DefaultProjecStatustUnprocessedTaskListUnit As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldDefaultProjecStatustUnprocessedTaskListUnit, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldDefaultProjecStatustUnprocessedTaskListUnit = value
            End Set
        End Property
        Public Property DefaultProjectEstimateTaskListOn As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldDefaultProjectEstimateTaskListOn, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldDefaultProjectEstimateTaskListOn = value
            End Set
        End Property
        ''' <summary>
        ''' Unit is declared before Value in this group. Declaration order has no effect on reading
        ''' or saving, because each property touches only its own column.
        ''' </summary>
        Public Property DefaultProjectEstimateTaskListUnit As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldDefaultProjectEstimateTaskListUnit, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldDefaultProjectEstimateTaskListUnit = value
            End Set
        End Property
        Public Property DefaultProjectEstimateTaskListValue As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldDefaultProjectEstimateTaskListValue, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldDefaultProjectEstimateTaskListValue = value
            End Set
        End Property
        ''' <summary>
        ''' The five storage captions are independent text columns, and each defaults to an empty
        ''' string on read.
        ''' </summary>
        Public Property StorageCaption1 As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldStorageCaption1, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldStorageCaption1 = value
            End Set
        End Property
        Public Property StorageCaption2 As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldStorageCaption2, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldStorageCaption2 = value
            End Set
        End Property
        Public Property StorageCaption3 As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldStorageCaption3, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldStorageCaption3 = value
            End Set
        End Property
        Public Property StorageCaption4 As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldStorageCaption4, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldStorageCaption4 = value
            End Set
        End Property
        Public Property StorageCaption5 As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldStorageCaption5, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldStorageCaption5 = value
            End Set
        End Property
        ''' <summary>
        ''' CompanyTypeID is a Single. A Single holds whole numbers exactly only up to 16,777,216,
        ''' so larger ids would round. The 0 default converts to 0.0.
        ''' </summary>
        Public Property CompanyTypeID As Single
            Get
                Return Utility.nz(MyCompanyInfoTable.fldCompanyTypeID, 0)
            End Get
            Set(ByVal value As Single)
                MyCompanyInfoTable.fldCompanyTypeID = value
            End Set
        End Property
        ''' <summary>
        ''' Stored as assigned. This class does not increment it or compare it with any existing
        ''' case number.
        ''' </summary>
        Public Property StartingCaseNumber As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldStartingCaseNumber, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldStartingCaseNumber = value
            End Set
        End Property
        ''' <summary>
        ''' This Boolean is a different column from the Integer InvoiceDefaultUseLetterheadGraphic.
        ''' Setting one leaves the other unchanged.
        ''' </summary>
        Public Property InvoiceUseLetterheadGraphic As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceUseLetterheadGraphic, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldInvoiceUseLetterheadGraphic = value
            End Set
        End Property
        Public Property Subtitle As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldSubtitle, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldSubtitle = value
            End Set
        End Property
        Public Property PurchasePassword As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldPurchasePassword, 0)
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldPurchasePassword = value
            End Set
        End Property
        Public Property Yearly As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldYearly, 0)
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldYearly = value
            End Set
        End Property
        ''' <summary>
        ''' Like invoiceDefaultBalanceDueDesc, this name starts in lower case. Because VB ignores
        ''' case, callers may spell it with a capital I.
        ''' </summary>
        Public Property invoiceDefaultZeroAmountDesc As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldinvoiceDefaultZeroAmountDesc, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldinvoiceDefaultZeroAmountDesc = value
            End Set
        End Property
        ''' <summary>
        ''' The first-page footer, body page header and body page footer are three independent text
        ''' columns. None of them is copied into another.
        ''' </summary>
        Public Property InvoiceFirstPageFooter As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceFirstPageFooter, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldInvoiceFirstPageFooter = value
            End Set
        End Property
        Public Property InvoiceBodyPageHeader As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceBodyPageHeader, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldInvoiceBodyPageHeader = value
            End Set
        End Property
        Public Property InvoiceBodyPageFooter As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceBodyPageFooter, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldInvoiceBodyPageFooter = value
            End Set
        End Property
        Public Property PurchasePackage As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldPurchasePackage, 0)
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldPurchasePackage = value
            End Set
        End Property
        ''' <summary>
        ''' Read and written as a plain Integer. Nothing in this class computes or compares it, so
        ''' it changes only when a caller assigns it.
        ''' </summary>
        Public Property CheckSum As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldCheckSum, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldCheckSum = value
            End Set
        End Property
        ''' <summary>
        ''' Free text with an empty-string default. Whatever string is assigned, including one with
        ''' line breaks, is written unchanged at Save.
        ''' </summary>
        Public Property TimeCardNote As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldTimeCardNote, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldTimeCardNote = value
            End Set
        End Property
        Public Property InvoiceTotal As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceTotal, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldInvoiceTotal = value
            End Set
        End Property
        ''' <summary>
        ''' ScheduleRecur is the flag and ScheduleRecurValue is the number. They are stored apart,
        ''' so turning the flag off keeps the number.
        ''' </summary>
        Public Property ScheduleRecur As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldScheduleRecur, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldScheduleRecur = value
            End Set
        End Property
        Public Property ScheduleRecurValue As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldScheduleRecurValue, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldScheduleRecurValue = value
            End Set
        End Property
        Public Property ReoccurConfirmationLetter As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldReoccurConfirmationLetter, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldReoccurConfirmationLetter = value
            End Set
        End Property
        ''' <summary>
        ''' The reminder flag, popup flag, value and unit are four separate columns. Changing any
        ''' one of them leaves the other three as they were.
        ''' </summary>
        Public Property ScheduleReminderOn As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldScheduleReminderOn, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldScheduleReminderOn = value
            End Set
        End Property
        Public Property SchedulePopup As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldSchedulePopup, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldSchedulePopup = value
            End Set
        End Property
        Public Property ScheduleReminderValue As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldScheduleReminderValue, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldScheduleReminderValue = value
            End Set
        End Property
        Public Property ScheduleReminderUnit As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldScheduleReminderUnit, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldScheduleReminderUnit = value
            End Set
        End Property
        Public Property SchedulePersonal As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldSchedulePersonal, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldSchedulePersonal = value
            End Set
        End Property
        ''' <summary>
        ''' With the 0 default, a missing contact and a stored contact id of 0 read the same. Code
        ''' that needs to tell them apart cannot rely on this getter.
        ''' </summary>
        Public Property SchedulePersonalContactID As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldSchedulePersonalContactID, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldSchedulePersonalContactID = value
            End Set
        End Property
        ''' <summary>
        ''' Stored as an Integer reference with no check that it names an existing status. Any id
        ''' assigned is written at Save.
        ''' </summary>
        Public Property ProjectDefaultStatusID As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectDefaultStatusID, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldProjectDefaultStatusID = value
            End Set
        End Property
        Public Property InvoiceSplitProjects As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceSplitProjects, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldInvoiceSplitProjects = value
            End Set
        End Property
        ''' <summary>
        ''' An Integer, so it can only hold whole counts. No range check is made, and a negative
        ''' value is accepted and written.
        ''' </summary>
        Public Property TimeCardDecimals As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldTimeCardDecimals, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldTimeCardDecimals = value
            End Set
        End Property
        Public Property ProjectRequire As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectRequire, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldProjectRequire = value
            End Set
        End Property
        Public Property InvoiceDefaultTotalLineDescExp As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceDefaultTotalLineDescExp, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldInvoiceDefaultTotalLineDescExp = value
            End Set
        End Property
        Public Property InvoiceUnderlineTotal As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceUnderlineTotal, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldInvoiceUnderlineTotal = value
            End Set
        End Property
        Public Property InvoiceDefaultLongWorkCodes As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceDefaultLongWorkCodes, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldInvoiceDefaultLongWorkCodes = value
            End Set
        End Property
        ''' <summary>
        ''' The AllowToDoToTC, AllowCallToTC and AllowScheduleToTC flags, plus AllowProjectToTC and
        ''' AllowStatusToTC declared later, are independent columns. Each reads False when the
        ''' column is null and its default applies.
        ''' </summary>
        Public Property AllowToDoToTC As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldAllowToDoToTC, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldAllowToDoToTC = value
            End Set
        End Property
        Public Property AllowCallToTC As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldAllowCallToTC, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldAllowCallToTC = value
            End Set
        End Property
        Public Property AllowScheduleToTC As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldAllowScheduleToTC, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldAllowScheduleToTC = value
            End Set
        End Property
        Public Property InvoiceDefaultTypeNew As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceDefaultTypeNew, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldInvoiceDefaultTypeNew = value
            End Set
        End Property
        ''' <summary>
        ''' LevelofDetail is a plain Integer code. The PrintHours, PrintRates and PrintColumns flags
        ''' that follow are stored separately and are not derived from it.
        ''' </summary>
        Public Property InvoiceDefaultLevelofDetail As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceDefaultLevelofDetail, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldInvoiceDefaultLevelofDetail = value
            End Set
        End Property
        Public Property InvoiceDefaultPrintHours As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceDefaultPrintHours, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldInvoiceDefaultPrintHours = value
            End Set
        End Property
        Public Property InvoiceDefaultPrintRates As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceDefaultPrintRates, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldInvoiceDefaultPrintRates = value
            End Set
        End Property
        Public Property InvoiceDefaultPrintColumns As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceDefaultPrintColumns, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldInvoiceDefaultPrintColumns = value
            End Set
        End Property
        ''' <summary>
        ''' MileageDescription and QBMileageDescription, declared later, are separate text columns.
        ''' Setting one does not fill in the other.
        ''' </summary>
        Public Property MileageDescription As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldMileageDescription, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldMileageDescription = value
            End Set
        End Property
        ''' <summary>
        ''' The interval and the switch are stored as two Integers. No relationship between them is
        ''' enforced here.
        ''' </summary>
        Public Property InvoicePreviousBalanceInterval As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoicePreviousBalanceInterval, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldInvoicePreviousBalanceInterval = value
            End Set
        End Property
        Public Property InvoiceBalanceIntervalSwitch As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceBalanceIntervalSwitch, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldInvoiceBalanceIntervalSwitch = value
            End Set
        End Property
        ''' <summary>
        ''' TimeCardUseProjectRate is declared as Decimal, so the 0 default reads as 0D. Callers
        ''' must treat it as a number, not as a flag.
        ''' </summary>
        Public Property TimeCardUseProjectRate As Decimal
            Get
                Return Utility.nz(MyCompanyInfoTable.fldTimeCardUseProjectRate, 0)
            End Get
            Set(ByVal value As Decimal)
                MyCompanyInfoTable.fldTimeCardUseProjectRate = value
            End Set
        End Property
        Public Property TimersIndividual As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldTimersIndividual, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldTimersIndividual = value
            End Set
        End Property
        ''' <summary>
        ''' The RestrictTimeEntry flag and the RestrictTimeEntryDays count are separate columns.
        ''' Clearing the flag keeps the day count, and setting a count does not turn the flag on.
        ''' </summary>
        Public Property RestrictTimeEntry As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldRestrictTimeEntry, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldRestrictTimeEntry = value
            End Set
        End Property
        Public Property RestrictTimeEntryDays As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldRestrictTimeEntryDays, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldRestrictTimeEntryDays = value
            End Set
        End Property
        ''' <summary>
        ''' Custom1Label to Custom4Label are declared here and Custom5Label is the last property of
        ''' this class. All of them use the same empty-string default.
        ''' </summary>
        Public Property Custom1Label As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldCustom1Label, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldCustom1Label = value
            End Set
        End Property
        Public Property Custom2Label As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldCustom2Label, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldCustom2Label = value
            End Set
        End Property
        Public Property Custom3Label As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldCustom3Label, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldCustom3Label = value
            End Set
        End Property
        Public Property Custom4Label As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldCustom4Label, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldCustom4Label = value
            End Set
        End Property
        Public Property LateChargeType As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldLateChargeType, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldLateChargeType = value
            End Set
        End Property
        ''' <summary>
        ''' The interest rate is a Double and the flat fee is a Decimal. In VB, arithmetic that
        ''' mixes them yields a Double. Under Option Strict On, that result goes back into Decimal
        ''' only through an explicit conversion.
        ''' </summary>
        Public Property LateChargeInterestRate As Double
            Get
                Return Utility.nz(MyCompanyInfoTable.fldLateChargeInterestRate, 0)
            End Get
            Set(ByVal value As Double)
                MyCompanyInfoTable.fldLateChargeInterestRate = value
            End Set
        End Property
        Public Property LateChargeFlatFee As Decimal
            Get
                Return Utility.nz(MyCompanyInfoTable.fldLateChargeFlatFee, 0)
            End Get
            Set(ByVal value As Decimal)
                MyCompanyInfoTable.fldLateChargeFlatFee = value
            End Set
        End Property
        ''' <summary>
        ''' LateChargeEnable and LateChargeInterestOnInterest are separate flags. Disabling late
        ''' charges here does not reset the rate, the fee, or the interval settings declared later.
        ''' </summary>
        Public Property LateChargeEnable As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldLateChargeEnable, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldLateChargeEnable = value
            End Set
        End Property
        Public Property LateChargeInterestOnInterest As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldLateChargeInterestOnInterest, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldLateChargeInterestOnInterest = value
            End Set
        End Property
        Public Property LateChargeDescription As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldLateChargeDescription, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldLateChargeDescription = value
            End Set
        End Property
        ''' <summary>
        ''' Free text with an empty-string default. Nothing here inserts any amounts or rates into
        ''' the paragraph.
        ''' </summary>
        Public Property LateChargeSummaryParagraph As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldLateChargeSummaryParagraph, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldLateChargeSummaryParagraph = value
            End Set
        End Property
        Public Property ProjectRequireReceiveDate As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectRequireReceiveDate, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldProjectRequireReceiveDate = value
            End Set
        End Property
        Public Property InvoiceDefaultToBeEmailed As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceDefaultToBeEmailed, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldInvoiceDefaultToBeEmailed = value
            End Set
        End Property
        ''' <summary>
        ''' The e-mail format is an Integer code stored as assigned. It sits next to the ToBeEmailed
        ''' flag but is independent of it.
        ''' </summary>
        Public Property InvoiceDefaultEmailFormat As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceDefaultEmailFormat, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldInvoiceDefaultEmailFormat = value
            End Set
        End Property
        Public Property RanExistingUserRights As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldRanExistingUserRights, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldRanExistingUserRights = value
            End Set
        End Property
        ''' <summary>
        ''' The subject and message are separate text columns. Each reads as an empty string when
        ''' its column is null, whatever the other holds.
        ''' </summary>
        Public Property InvoiceEmailSubject As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceEmailSubject, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldInvoiceEmailSubject = value
            End Set
        End Property
        Public Property InvoiceEmailMessage As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceEmailMessage, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldInvoiceEmailMessage = value
            End Set
        End Property
        ''' <summary>
        ''' The folder flag, selection code and path are three columns. The path is stored as text
        ''' only and is not checked for existence or for a valid format.
        ''' </summary>
        Public Property DocumentManageFolders As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldDocumentManageFolders, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldDocumentManageFolders = value
            End Set
        End Property
        Public Property DocumentManageFoldersSelection As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldDocumentManageFoldersSelection, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldDocumentManageFoldersSelection = value
            End Set
        End Property
        Public Property DocumentManageFoldersPath As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldDocumentManageFoldersPath, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldDocumentManageFoldersPath = value
            End Set
        End Property
        Public Property InvoicePrintTimeCardNotes As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoicePrintTimeCardNotes, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldInvoicePrintTimeCardNotes = value
            End Set
        End Property
        Public Property InvoiceInlineExpenses As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceInlineExpenses, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldInvoiceInlineExpenses = value
            End Set
        End Property
        Public Property InvoicePrintWorkCodes As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoicePrintWorkCodes, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldInvoicePrintWorkCodes = value
            End Set
        End Property
        Public Property Office As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldOffice, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldOffice = value
            End Set
        End Property
        Public Property DocManageInv As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldDocManageInv, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldDocManageInv = value
            End Set
        End Property
        ''' <summary>
        ''' UD5Caption to UD8Caption continue the UD captions declared earlier and behave the same
        ''' way.
        ''' </summary>
        Public Property UD5Caption As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldUD5Caption, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldUD5Caption = value
            End Set
        End Property
        Public Property UD6Caption As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldUD6Caption, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldUD6Caption = value
            End Set
        End Property
        Public Property UD7Caption As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldUD7Caption, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldUD7Caption = value
            End Set
        End Property
        Public Property UD8Caption As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldUD8Caption, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldUD8Caption = value
            End Set
        End Property
        Public Property DocManageWordInv As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldDocManageWordInv, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldDocManageWordInv = value
            End Set
        End Property
        Public Property DocManageEmailInv As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldDocManageEmailInv, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldDocManageEmailInv = value
            End Set
        End Property
        ''' <summary>
        ''' An Integer code written as assigned. It does not depend on the DocManageInv,
        ''' DocManageWordInv or DocManageEmailInv flags around it.
        ''' </summary>
        Public Property DocManageInvReprint As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldDocManageInvReprint, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldDocManageInvReprint = value
            End Set
        End Property
        ''' <summary>
        ''' The section captions from here to UDMarketingCaption are independent text columns, each
        ''' with an empty-string default.
        ''' </summary>
        Public Property UDOrganizerCaption As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldUDOrganizerCaption, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldUDOrganizerCaption = value
            End Set
        End Property
        Public Property UDPayrollCaption As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldUDPayrollCaption, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldUDPayrollCaption = value
            End Set
        End Property
        Public Property UDSalesCaption As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldUDSalesCaption, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldUDSalesCaption = value
            End Set
        End Property
        Public Property UDEstimateCaption As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldUDEstimateCaption, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldUDEstimateCaption = value
            End Set
        End Property
        Public Property UDAccountingCaption As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldUDAccountingCaption, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldUDAccountingCaption = value
            End Set
        End Property
        Public Property UDTaxCaption As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldUDTaxCaption, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldUDTaxCaption = value
            End Set
        End Property
        Public Property UDPersonalCaption As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldUDPersonalCaption, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldUDPersonalCaption = value
            End Set
        End Property
        Public Property UDMarketingCaption As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldUDMarketingCaption, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldUDMarketingCaption = value
            End Set
        End Property
        Public Property DocumentMoveFile As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldDocumentMoveFile, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldDocumentMoveFile = value
            End Set
        End Property
        Public Property DocManageFileType As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldDocManageFileType, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldDocManageFileType = value
            End Set
        End Property
        ''' <summary>
        ''' The status group, location and multiple-status flags are each stored alone. Turning one
        ''' on does not force or clear any of the others.
        ''' </summary>
        Public Property ProjectUseStatusGroups As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectUseStatusGroups, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldProjectUseStatusGroups = value
            End Set
        End Property
        Public Property ProjectRequireLocations As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectRequireLocations, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldProjectRequireLocations = value
            End Set
        End Property
        Public Property AgingToday As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldAgingToday, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldAgingToday = value
            End Set
        End Property
        Public Property InvoicePrintAccountNumber As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoicePrintAccountNumber, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldInvoicePrintAccountNumber = value
            End Set
        End Property
        Public Property InvoiceAutoApportionFlatRate As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceAutoApportionFlatRate, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldInvoiceAutoApportionFlatRate = value
            End Set
        End Property
        Public Property InvoiceSupressReviewWatermark As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceSupressReviewWatermark, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldInvoiceSupressReviewWatermark = value
            End Set
        End Property
        Public Property InvoiceProtectFinal As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoiceProtectFinal, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldInvoiceProtectFinal = value
            End Set
        End Property
        Public Property ProjectAllowMultipleStatuses As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectAllowMultipleStatuses, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldProjectAllowMultipleStatuses = value
            End Set
        End Property
        Public Property ProjectEnforceStatusOrder As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectEnforceStatusOrder, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldProjectEnforceStatusOrder = value
            End Set
        End Property
        Public Property ProjectCreateStatusGroups As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectCreateStatusGroups, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldProjectCreateStatusGroups = value
            End Set
        End Property
        ''' <summary>
        ''' The send type, SMTP server, account, password, mail-from and authentication type are
        ''' separate columns. Each is read and written unchanged, and nothing here checks that they
        ''' form a working setup.
        ''' </summary>
        Public Property EmailSendType As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldEmailSendType, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldEmailSendType = value
            End Set
        End Property
        Public Property EmailSMTPServer As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldEmailSMTPServer, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldEmailSMTPServer = value
            End Set
        End Property
        Public Property EmailSMTPAccount As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldEmailSMTPAccount, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldEmailSMTPAccount = value
            End Set
        End Property
        Public Property EmailSMTPPassword As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldEmailSMTPPassword, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldEmailSMTPPassword = value
            End Set
        End Property
        Public Property EmailSMTPMailFrom As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldEmailSMTPMailFrom, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldEmailSMTPMailFrom = value
            End Set
        End Property
        Public Property EmailSMTPAuthenticationType As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldEmailSMTPAuthenticationType, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldEmailSMTPAuthenticationType = value
            End Set
        End Property
        ''' <summary>
        ''' A stored flag only. This class never derives it from the SMTP values above, so it
        ''' changes only when a caller assigns it.
        ''' </summary>
        Public Property EmailCorrectSetup As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldEmailCorrectSetup, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldEmailCorrectSetup = value
            End Set
        End Property
        ''' <summary>
        ''' The late charge interval and its units are stored as two Integers, declared apart from
        ''' the other late charge settings. No unit conversion happens here.
        ''' </summary>
        Public Property LateChargeInterval As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldLateChargeInterval, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldLateChargeInterval = value
            End Set
        End Property
        Public Property LateChargeIntervalUnits As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldLateChargeIntervalUnits, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldLateChargeIntervalUnits = value
            End Set
        End Property
        Public Property ConflictCheckText As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldConflictCheckText, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldConflictCheckText = value
            End Set
        End Property
        Public Property TimeCardShowCompletedProjects As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldTimeCardShowCompletedProjects, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldTimeCardShowCompletedProjects = value
            End Set
        End Property
        ''' <summary>
        ''' The QB description strings from here to QBExpenseDescription are independent text
        ''' columns with empty-string defaults. QBExportInvoices is the only flag among them.
        ''' </summary>
        Public Property QBMileageDescription As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldQBMileageDescription, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldQBMileageDescription = value
            End Set
        End Property
        Public Property QBDiscountDescription As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldQBDiscountDescription, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldQBDiscountDescription = value
            End Set
        End Property
        Public Property QBLateFeeDescription As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldQBLateFeeDescription, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldQBLateFeeDescription = value
            End Set
        End Property
        Public Property QBExportInvoices As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldQBExportInvoices, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldQBExportInvoices = value
            End Set
        End Property
        Public Property QBSummaryInvDescription As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldQBSummaryInvDescription, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldQBSummaryInvDescription = value
            End Set
        End Property
        Public Property QBExpenseDescription As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldQBExpenseDescription, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldQBExpenseDescription = value
            End Set
        End Property
        Public Property ProjectRequireDurations As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectRequireDurations, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldProjectRequireDurations = value
            End Set
        End Property
        Public Property DocumentRequireProject As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldDocumentRequireProject, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldDocumentRequireProject = value
            End Set
        End Property
        Public Property DocumentRequireFileType As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldDocumentRequireFileType, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldDocumentRequireFileType = value
            End Set
        End Property
        ''' <summary>
        ''' The confirmation call flag, value, unit and staff id are separate columns. A staff id of
        ''' 0 and a null column read the same through the getter.
        ''' </summary>
        Public Property ScheduleConfirmationCall As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldScheduleConfirmationCall, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldScheduleConfirmationCall = value
            End Set
        End Property
        Public Property ScheduleConfirmationValue As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldScheduleConfirmationValue, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldScheduleConfirmationValue = value
            End Set
        End Property
        Public Property ScheduleConfirmationUnit As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldScheduleConfirmationUnit, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldScheduleConfirmationUnit = value
            End Set
        End Property
        Public Property ScheduleConfirmationStaffID As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldScheduleConfirmationStaffID, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldScheduleConfirmationStaffID = value
            End Set
        End Property
        ''' <summary>
        ''' Hours and minutes are stored separately, with no carry between them. Setting 1 hour and
        ''' 90 minutes keeps 1 and 90 rather than becoming 2 and 30.
        ''' </summary>
        Public Property ScheduleDurationHr As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldScheduleDurationHr, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldScheduleDurationHr = value
            End Set
        End Property
        Public Property ScheduleDurationMin As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldScheduleDurationMin, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldScheduleDurationMin = value
            End Set
        End Property
        ''' <summary>
        ''' This id is a String, so values compare as text. For example, "10" sorts before "9", and
        ''' "3" is not equal to the number 3 without a conversion.
        ''' </summary>
        Public Property ScheduleTypeID As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldScheduleTypeID, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldScheduleTypeID = value
            End Set
        End Property
        ''' <summary>
        ''' The project popup flag, value and unit, and the unprocessed, estimate and
        ''' not-unprocessed popup groups that follow, are all stored column by column with no link
        ''' between them.
        ''' </summary>
        Public Property ProjectPopupValue As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectPopupValue, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldProjectPopupValue = value
            End Set
        End Property
        Public Property ProjectPopupUnit As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectPopupUnit, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldProjectPopupUnit = value
            End Set
        End Property
        Public Property ProjectStatusUnprocessedPopupOn As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectStatusUnprocessedPopupOn, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldProjectStatusUnprocessedPopupOn = value
            End Set
        End Property
        Public Property ProjectStatusUnprocessedPopupUnit As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectStatusUnprocessedPopupUnit, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldProjectStatusUnprocessedPopupUnit = value
            End Set
        End Property
        Public Property ProjectStatusUnprocessedPopupValue As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectStatusUnprocessedPopupValue, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldProjectStatusUnprocessedPopupValue = value
            End Set
        End Property
        Public Property ProjectPopup As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectPopup, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldProjectPopup = value
            End Set
        End Property
        Public Property ProjectEstimatePopupOn As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectEstimatePopupOn, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldProjectEstimatePopupOn = value
            End Set
        End Property
        Public Property ProjectEstimatePopupUnit As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectEstimatePopupUnit, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldProjectEstimatePopupUnit = value
            End Set
        End Property
        Public Property ProjectEstimatePopupValue As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectEstimatePopupValue, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldProjectEstimatePopupValue = value
            End Set
        End Property
        Public Property ProjectStatusNotUnprocessedPopupOn As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectStatusNotUnprocessedPopupOn, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldProjectStatusNotUnprocessedPopupOn = value
            End Set
        End Property
        ''' <summary>
        ''' InvoicePrintAmounts is a flag of its own. It is not derived from PrintHours, PrintRates
        ''' or PrintColumns.
        ''' </summary>
        Public Property InvoicePrintAmounts As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldInvoicePrintAmounts, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldInvoicePrintAmounts = value
            End Set
        End Property
        Public Property AddressLine3 As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldAddressLine3, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldAddressLine3 = value
            End Set
        End Property
        Public Property CopyProjectNotes As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldCopyProjectNotes, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldCopyProjectNotes = value
            End Set
        End Property
        ''' <summary>
        ''' The enable flag and the two Integer settings are stored side by side. Turning the flag
        ''' off keeps both numbers.
        ''' </summary>
        Public Property AGANEnable As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldAGANEnable, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldAGANEnable = value
            End Set
        End Property
        Public Property AGANLetters As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldAGANLetters, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldAGANLetters = value
            End Set
        End Property
        Public Property AGANNumbers As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldAGANNumbers, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldAGANNumbers = value
            End Set
        End Property
        ''' <summary>
        ''' Kept as a String, so any leading zero survives. "012" reads back as "012", where an
        ''' Integer would give 12.
        ''' </summary>
        Public Property DefaultAreaCode As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldDefaultAreaCode, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldDefaultAreaCode = value
            End Set
        End Property
        ''' <summary>
        ''' A stored flag. This class does not copy City, State or Zip anywhere when the flag is
        ''' set.
        ''' </summary>
        Public Property UseMyCompanyCityStateZipAsDefault As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldUseMyCompanyCityStateZipAsDefault, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldUseMyCompanyCityStateZipAsDefault = value
            End Set
        End Property
        Public Property TimeCardClientsOnly As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldTimeCardClientsOnly, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldTimeCardClientsOnly = value
            End Set
        End Property
        ''' <summary>
        ''' ListManage21AllowQuickAdd and ListManage22AllowQuickAdd are separate flags.
        ''' ListManage33AllowQuickAdd lives in the second table instead.
        ''' </summary>
        Public Property ListManage21AllowQuickAdd As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldListManage21AllowQuickAdd, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldListManage21AllowQuickAdd = value
            End Set
        End Property
        Public Property ListManage22AllowQuickAdd As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldListManage22AllowQuickAdd, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldListManage22AllowQuickAdd = value
            End Set
        End Property
        Public Property ProjectEnableEstimates As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectEnableEstimates, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldProjectEnableEstimates = value
            End Set
        End Property
        Public Property BudgetUsesTimeCards As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldBudgetUsesTimeCards, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldBudgetUsesTimeCards = value
            End Set
        End Property
        ''' <summary>
        ''' The yellow and red flags and their hour, cost and price thresholds are separate Double
        ''' or Boolean columns. Nothing here checks that a red threshold exceeds its yellow one.
        ''' </summary>
        Public Property ProjectActivityListYellow As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectActivityListYellow, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldProjectActivityListYellow = value
            End Set
        End Property
        Public Property ProjectPopupReminderYellow As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectPopupReminderYellow, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldProjectPopupReminderYellow = value
            End Set
        End Property
        Public Property ProjectActivityListRed As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectActivityListRed, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldProjectActivityListRed = value
            End Set
        End Property
        Public Property ProjectPopupReminderRed As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectPopupReminderRed, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldProjectPopupReminderRed = value
            End Set
        End Property
        Public Property ProjectActivityListYellowHour As Double
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectActivityListYellowHour, 0)
            End Get
            Set(ByVal value As Double)
                MyCompanyInfoTable.fldProjectActivityListYellowHour = value
            End Set
        End Property
        Public Property ProjectActivityListYellowCost As Double
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectActivityListYellowCost, 0)
            End Get
            Set(ByVal value As Double)
                MyCompanyInfoTable.fldProjectActivityListYellowCost = value
            End Set
        End Property
        Public Property ProjectActivityListYellowPrice As Double
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectActivityListYellowPrice, 0)
            End Get
            Set(ByVal value As Double)
                MyCompanyInfoTable.fldProjectActivityListYellowPrice = value
            End Set
        End Property
        Public Property ProjectPopupReminderYellowHour As Double
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectPopupReminderYellowHour, 0)
            End Get
            Set(ByVal value As Double)
                MyCompanyInfoTable.fldProjectPopupReminderYellowHour = value
            End Set
        End Property
        Public Property ProjectPopupReminderYellowCost As Double
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectPopupReminderYellowCost, 0)
            End Get
            Set(ByVal value As Double)
                MyCompanyInfoTable.fldProjectPopupReminderYellowCost = value
            End Set
        End Property
        Public Property ProjectPopupReminderYellowPrice As Double
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectPopupReminderYellowPrice, 0)
            End Get
            Set(ByVal value As Double)
                MyCompanyInfoTable.fldProjectPopupReminderYellowPrice = value
            End Set
        End Property
        Public Property ProjectActivityListRedHour As Double
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectActivityListRedHour, 0)
            End Get
            Set(ByVal value As Double)
                MyCompanyInfoTable.fldProjectActivityListRedHour = value
            End Set
        End Property
        Public Property ProjectActivityListRedCost As Double
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectActivityListRedCost, 0)
            End Get
            Set(ByVal value As Double)
                MyCompanyInfoTable.fldProjectActivityListRedCost = value
            End Set
        End Property
        Public Property ProjectActivityListRedPrice As Double
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectActivityListRedPrice, 0)
            End Get
            Set(ByVal value As Double)
                MyCompanyInfoTable.fldProjectActivityListRedPrice = value
            End Set
        End Property
        ''' <summary>
        ''' These three use "PopUp" where the yellow thresholds use "Popup". VB ignores case in
        ''' identifiers, so either spelling reaches the same member.
        ''' </summary>
        Public Property ProjectPopUpReminderRedHour As Double
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectPopUpReminderRedHour, 0)
            End Get
            Set(ByVal value As Double)
                MyCompanyInfoTable.fldProjectPopUpReminderRedHour = value
            End Set
        End Property
        Public Property ProjectPopUpReminderRedCost As Double
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectPopUpReminderRedCost, 0)
            End Get
            Set(ByVal value As Double)
                MyCompanyInfoTable.fldProjectPopUpReminderRedCost = value
            End Set
        End Property
        Public Property ProjectPopUpReminderRedPrice As Double
            Get
                Return Utility.nz(MyCompanyInfoTable.fldProjectPopUpReminderRedPrice, 0)
            End Get
            Set(ByVal value As Double)
                MyCompanyInfoTable.fldProjectPopUpReminderRedPrice = value
            End Set
        End Property
        ''' <summary>
        ''' The ListID strings are stored as opaque text. Nothing here looks them up or validates
        ''' them.
        ''' </summary>
        Public Property APAccountRefListID As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldAPAccountRefListID, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldAPAccountRefListID = value
            End Set
        End Property
        Public Property ScheduleFilterSubjects As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldScheduleFilterSubjects, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldScheduleFilterSubjects = value
            End Set
        End Property
        Public Property ScheduleFilterWorkCodes As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldScheduleFilterWorkCodes, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldScheduleFilterWorkCodes = value
            End Set
        End Property
        Public Property DocumentAutoCreateFolders As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldDocumentAutoCreateFolders, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldDocumentAutoCreateFolders = value
            End Set
        End Property
        ''' <summary>
        ''' The month and year archive intervals are separate Integers. Setting 18 months does not
        ''' roll into 1 year and 6.
        ''' </summary>
        Public Property DocumentArchiveMonthInterval As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldDocumentArchiveMonthInterval, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldDocumentArchiveMonthInterval = value
            End Set
        End Property
        Public Property DocumentArchiveYearInterval As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldDocumentArchiveYearInterval, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldDocumentArchiveYearInterval = value
            End Set
        End Property
        ''' <summary>
        ''' A Single keeps about seven significant digits. Assigning 7.3 stores the nearest Single,
        ''' about 7.30000019, while 8.25 is held exactly because it is a sum of powers of two.
        ''' </summary>
        Public Property SalesTaxPercentage As Single
            Get
                Return Utility.nz(MyCompanyInfoTable.fldSalesTaxPercentage, 0)
            End Get
            Set(ByVal value As Single)
                MyCompanyInfoTable.fldSalesTaxPercentage = value
            End Set
        End Property
        Public Property SalesTaxExpenseCode As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldSalesTaxExpenseCode, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldSalesTaxExpenseCode = value
            End Set
        End Property
        ''' <summary>
        ''' With Nothing as the default, an unset date reads as midnight on 1 January of year 1,
        ''' which is Date.MinValue. Callers can compare against that value to spot a missing date.
        ''' </summary>
        Public Property BeginningDate As Date
            Get
                Return Utility.nz(MyCompanyInfoTable.fldBeginningDate, Nothing)
            End Get
            Set(ByVal value As Date)
                MyCompanyInfoTable.fldBeginningDate = value
            End Set
        End Property
        Public Property DepositToAccountListID As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldDepositToAccountListID, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldDepositToAccountListID = value
            End Set
        End Property
        Public Property AllowProjectToTC As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldAllowProjectToTC, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldAllowProjectToTC = value
            End Set
        End Property
        Public Property AllowStatusToTC As Boolean
            Get
                Return Utility.nz(MyCompanyInfoTable.fldAllowStatusToTC, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfoTable.fldAllowStatusToTC = value
            End Set
        End Property
        ''' <summary>
        ''' Free text, written and read unchanged. Nothing in this class appends to it or builds it.
        ''' </summary>
        Public Property Audit As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldAudit, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldAudit = value
            End Set
        End Property
        ''' <summary>
        ''' An Integer code stored as assigned. It is independent of the
        ''' InvoiceAutoApportionFlatRate flag.
        ''' </summary>
        Public Property ApportionBehavior As Integer
            Get
                Return Utility.nz(MyCompanyInfoTable.fldApportionBehavior, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfoTable.fldApportionBehavior = value
            End Set
        End Property
        ''' <summary>
        ''' The last property of this class. It works like Custom1Label to Custom4Label, with an
        ''' empty-string default and an unchecked write.
        ''' </summary>
        Public Property Custom5Label As String
            Get
                Return Utility.nz(MyCompanyInfoTable.fldCustom5Label, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfoTable.fldCustom5Label = value
            End Set
        End Property

    End Class
    ''' <summary>
    ''' Wraps one tblMyCompanyInfo2 row in the same pass-through way as MyCompanyInfo1. Each
    ''' property reads through Utility.nz and writes straight to the tracked row.
    ''' </summary>
    Class MyCompanyInfo2
        ''' <summary>
        ''' Keeps the row as given. Every accessor dereferences it, so a Nothing row makes each
        ''' property throw, but the outer constructor only passes rows its query returned.
        ''' </summary>
        Sub New(ByVal CompanyTable As tblMyCompanyInfo2)
            MyCompanyInfo2Table = CompanyTable
        End Sub
        Public Property HasChanged As Boolean = False
        Private Property MyCompanyInfo2Table As tblMyCompanyInfo2
        ''' <summary>
        ''' The row's own id, separate from CompanyID. The outer constructor matches on CompanyID,
        ''' never on this value.
        ''' </summary>
        Public Property MyCompanyInfo2ID As Integer
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldMyCompanyInfo2ID, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfo2Table.fldMyCompanyInfo2ID = value
            End Set
        End Property
        ''' <summary>
        ''' The outer constructor filters on this column. Assigning another id moves the row to that
        ''' company once Save runs, and the same Exit For rule then applies to any duplicates.
        ''' </summary>
        Public Property CompanyID As Integer
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldCompanyID, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfo2Table.fldCompanyID = value
            End Set
        End Property
        Public Property QBARAccountListID As String
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldQBARAccountListID, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfo2Table.fldQBARAccountListID = value
            End Set
        End Property
        Public Property ListManage33AllowQuickAdd As Boolean
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldListManage33AllowQuickAdd, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfo2Table.fldListManage33AllowQuickAdd = value
            End Set
        End Property
        ''' <summary>
        ''' PortalID, PortalAliasID and PortalAlias are three independent columns. Setting the alias
        ''' text does not update either id.
        ''' </summary>
        Public Property PortalID As Integer
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldPortalID, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfo2Table.fldPortalID = value
            End Set
        End Property
        Public Property SendEmailReminders As Boolean
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldSendEmailReminders, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfo2Table.fldSendEmailReminders = value
            End Set
        End Property
        ''' <summary>
        ''' The opening, closing and reminder subject are independent text columns. Each reads as an
        ''' empty string when its column is null.
        ''' </summary>
        Public Property EmailOpening As String
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldEmailOpening, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfo2Table.fldEmailOpening = value
            End Set
        End Property
        Public Property EmailClosing As String
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldEmailClosing, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfo2Table.fldEmailClosing = value
            End Set
        End Property
        Public Property EmailReminderSubject As String
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldEmailReminderSubject, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfo2Table.fldEmailReminderSubject = value
            End Set
        End Property
        ''' <summary>
        ''' The appointment types are held in one String. Any list format inside it is neither
        ''' parsed nor checked here, and the same applies to EmailReminderScheduleTypes and
        ''' ScheduleExcludedContactIDs.
        ''' </summary>
        Public Property ConfirmationCallAppointmentTypes As String
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldConfirmationCallAppointmentTypes, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfo2Table.fldConfirmationCallAppointmentTypes = value
            End Set
        End Property
        Public Property SchedulePopupValue As Integer
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldSchedulePopupValue, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfo2Table.fldSchedulePopupValue = value
            End Set
        End Property
        Public Property SchedulePopupUnit As Integer
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldSchedulePopupUnit, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfo2Table.fldSchedulePopupUnit = value
            End Set
        End Property
        Public Property EmailReminderScheduleTypes As String
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldEmailReminderScheduleTypes, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfo2Table.fldEmailReminderScheduleTypes = value
            End Set
        End Property
        ''' <summary>
        ''' The delivery alert thresholds are plain Integers. No check keeps a red value beyond its
        ''' yellow value.
        ''' </summary>
        Public Property ActivityListDeliveryYellowAlert As Integer
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldActivityListDeliveryYellowAlert, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfo2Table.fldActivityListDeliveryYellowAlert = value
            End Set
        End Property
        Public Property ActivityListDeliveryRedAlert As Integer
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldActivityListDeliveryRedAlert, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfo2Table.fldActivityListDeliveryRedAlert = value
            End Set
        End Property
        Public Property ReminderDeliveryYellowAlert As Integer
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldReminderDeliveryYellowAlert, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfo2Table.fldReminderDeliveryYellowAlert = value
            End Set
        End Property
        Public Property ReminderDeliveryRedAlert As Integer
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldReminderDeliveryRedAlert, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfo2Table.fldReminderDeliveryRedAlert = value
            End Set
        End Property
        Public Property ScheduleExcludedContactIDs As String
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldScheduleExcludedContactIDs, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfo2Table.fldScheduleExcludedContactIDs = value
            End Set
        End Property
        Public Property SchedulePostStatus As Boolean
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldSchedulePostStatus, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfo2Table.fldSchedulePostStatus = value
            End Set
        End Property
        Public Property InvoiceDefaultIncludeExpenseNotes As Boolean
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldInvoiceDefaultIncludeExpenseNotes, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfo2Table.fldInvoiceDefaultIncludeExpenseNotes = value
            End Set
        End Property
        Public Property InvoiceSuppressPaidInFullWatermark As Boolean
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldInvoiceSuppressPaidInFullWatermark, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfo2Table.fldInvoiceSuppressPaidInFullWatermark = value
            End Set
        End Property
        Public Property PortalAliasID As Integer
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldPortalAliasID, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfo2Table.fldPortalAliasID = value
            End Set
        End Property
        Public Property PortalAlias As String
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldPortalAlias, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfo2Table.fldPortalAlias = value
            End Set
        End Property
        ''' <summary>
        ''' The review settings come in On, Unit and Value groups, one column each. Turning a group
        ''' off leaves its Unit and Value as they are.
        ''' </summary>
        Public Property ReviewActivityListOn As Boolean
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldReviewActivityListOn, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfo2Table.fldReviewActivityListOn = value
            End Set
        End Property
        Public Property ReviewActivityListUnit As Integer
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldReviewActivityListUnit, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfo2Table.fldReviewActivityListUnit = value
            End Set
        End Property
        Public Property ReviewActivityListValue As Integer
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldReviewActivityListValue, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfo2Table.fldReviewActivityListValue = value
            End Set
        End Property
        Public Property ReviewPopupOn As Boolean
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldReviewPopupOn, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfo2Table.fldReviewPopupOn = value
            End Set
        End Property
        Public Property ReviewPopupUnit As Integer
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldReviewPopupUnit, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfo2Table.fldReviewPopupUnit = value
            End Set
        End Property
        Public Property ReviewPopupValue As Integer
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldReviewPopupValue, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfo2Table.fldReviewPopupValue = value
            End Set
        End Property
        Public Property AllowReviewToTC As Boolean
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldAllowReviewToTC, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfo2Table.fldAllowReviewToTC = value
            End Set
        End Property
        ''' <summary>
        ''' These two auto-create flags are separate columns. Setting both is allowed, since nothing
        ''' here makes them exclusive.
        ''' </summary>
        Public Property AutoCreateProjectStatusOnReceived As Boolean
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldAutoCreateProjectStatusOnReceived, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfo2Table.fldAutoCreateProjectStatusOnReceived = value
            End Set
        End Property
        Public Property AutoCreateProjectReceivedOnStatus As Boolean
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldAutoCreateProjectReceivedOnStatus, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfo2Table.fldAutoCreateProjectReceivedOnStatus = value
            End Set
        End Property
        Public Property CopyBudgetInfo As Boolean
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldCopyBudgetInfo, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfo2Table.fldCopyBudgetInfo = value
            End Set
        End Property
        Public Property AutoFillStatusBegin As Boolean
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldAutoFillStatusBegin, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfo2Table.fldAutoFillStatusBegin = value
            End Set
        End Property
        ''' <summary>
        ''' The day count is an Integer and the amount is a Decimal. They are stored independently,
        ''' and neither is derived from the other.
        ''' </summary>
        Public Property DelinquencyDays As Integer
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldDelinquencyDays, 0)
            End Get
            Set(ByVal value As Integer)
                MyCompanyInfo2Table.fldDelinquencyDays = value
            End Set
        End Property
        Public Property DelinquencyDollars As Decimal
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldDelinquencyDollars, 0)
            End Get
            Set(ByVal value As Decimal)
                MyCompanyInfo2Table.fldDelinquencyDollars = value
            End Set
        End Property
        ''' <summary>
        ''' The path and directory are stored as text only. Nothing here checks that they exist.
        ''' </summary>
        Public Property QBCompanyPath As String
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldQBCompanyPath, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfo2Table.fldQBCompanyPath = value
            End Set
        End Property
        Public Property QBPayrollAccount As String
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldQBPayrollAccount, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfo2Table.fldQBPayrollAccount = value
            End Set
        End Property
        Public Property TemplateDirectory As String
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldTemplateDirectory, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfo2Table.fldTemplateDirectory = value
            End Set
        End Property
        Public Property UserAutoUpdate As Boolean
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldUserAutoUpdate, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfo2Table.fldUserAutoUpdate = value
            End Set
        End Property
        Public Property FinishedQBTutorial As Boolean
            Get
                Return Utility.nz(MyCompanyInfo2Table.fldFinishedQBTutorial, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfo2Table.fldFinishedQBTutorial = value
            End Set
        End Property
        ''' <summary>
        ''' From here to the end of the class, the properties map to row members without the fld
        ''' prefix. They read and write the same way as the properties above.
        ''' </summary>
        Public Property dFID As String
            Get
                Return Utility.nz(MyCompanyInfo2Table.dFID, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfo2Table.dFID = value
            End Set
        End Property
        Public Property SendDropFolderPIN As Boolean
            Get
                Return Utility.nz(MyCompanyInfo2Table.SendDropFolderPIN, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfo2Table.SendDropFolderPIN = value
            End Set
        End Property
        Public Property DropFolderNewFileEmail As String
            Get
                Return Utility.nz(MyCompanyInfo2Table.DropFolderNewFileEmail, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfo2Table.DropFolderNewFileEmail = value
            End Set
        End Property
        Public Property MyDropFolderName As String
            Get
                Return Utility.nz(MyCompanyInfo2Table.MyDropFolderName, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfo2Table.MyDropFolderName = value
            End Set
        End Property
        Public Property DropFolderNewFileSubject As String
            Get
                Return Utility.nz(MyCompanyInfo2Table.DropFolderNewFileSubject, "")
            End Get
            Set(ByVal value As String)
                MyCompanyInfo2Table.DropFolderNewFileSubject = value
            End Set
        End Property
        Public Property DropFolderUsesOutlook As Boolean
            Get
                Return Utility.nz(MyCompanyInfo2Table.DropFolderUsesOutlook, 0)
            End Get
            Set(ByVal value As Boolean)
                MyCompanyInfo2Table.DropFolderUsesOutlook = value
            End Set
        End Property
    End Class
End Class
