' Maps two database tables, dbo.tblPayment and dbo.tblPaymentInvoice, to LINQ to SQL entity
' classes joined one-to-many where fldPaymentID equals fldPIPaymentID; tblPaymentInvoice also
' references tblInvoice. Every mapped setter follows one protocol: skip an unchanged value, raise
' PropertyChanging, write the backing field, then raise PropertyChanged. Because PropertyChanging
' comes before the write, a subscribed change tracker can record the original value before it
' moves. The parent's EntitySet and the child's EntityRef keep each other in sync through
' attach/detach callbacks and the child's association setters. Once the child's reference is set,
' it refuses raw edits to its foreign key. Optimistic concurrency rests on the rowversion column
' alone.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Each Column attribute's Storage names the private field that LINQ to SQL reads and writes
''' directly when it materializes rows, so loading from the database bypasses these setters and
''' raises no change events.
''' </summary>
<Table(Name:="dbo.tblPayment")> _
Public Class tblPayment
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private _fldPaymentID As Integer

    ''' <summary>
    ''' Nullable fields mirror columns declared without NOT NULL, so a database NULL arrives as a
    ''' Nullable with no value.
    ''' </summary>
    Private _fldPaymentContactID As System.Nullable(Of Integer)

    Private _fldPaymentAmount As System.Nullable(Of Decimal)

    Private _fldPaymentCheckCreditCardNumber As String

    Private _fldPaymentTypeID As System.Nullable(Of Integer)

    Private _fldPaymentDate As System.Nullable(Of Date)

    Private _fldPaymentNote As String

    Private _fldPaymentDeposited As System.Nullable(Of Boolean)

    Private _fldPaymentProjectID As System.Nullable(Of Integer)

    Private _fldPaymentCredit As System.Nullable(Of Boolean)

    Private _fldPaymentRetainer As System.Nullable(Of Boolean)

    Private _fldAddedToQB As System.Nullable(Of Boolean)

    Private _fldQBID As String

    Private _fldQBHide As System.Nullable(Of Boolean)

    Private _fldQBErrorDescription As String

    Private _fldAudit As String

    Private _SSMA_TimeStamp As System.Data.Linq.Binary

    ''' <summary>
    ''' Holds the child rows whose fldPIPaymentID points at this payment. The constructor creates it
    ''' once; the property setter refills it through Assign and never swaps the instance.
    ''' </summary>
    Private _tblPaymentInvoices As EntitySet(Of tblPaymentInvoice)

    Public Sub New()
        MyBase.New
        ' LINQ to SQL runs these two callbacks whenever a tblPaymentInvoice is added to or removed
        ' from this set. They write the child's back-reference, so callers need only touch one end
        ' of the relationship.
        Me._tblPaymentInvoices = New EntitySet(Of tblPaymentInvoice)(AddressOf Me.attach_tblPaymentInvoices, AddressOf Me.detach_tblPaymentInvoices)
    End Sub

    ''' <summary>
    ''' The database generates this identity key, and AutoSync.OnInsert reads it back after an
    ''' insert. Until then a new payment keeps the Integer default 0 unless set explicitly.
    ''' </summary>
    <Column(Storage:="_fldPaymentID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPaymentID As Integer
        Get
            Return Me._fldPaymentID
        End Get
        Set
            ' Plain equality is enough for a non-nullable Integer; reassigning the same ID raises
            ' no events and is not recorded as an edit.
            If ((Me._fldPaymentID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldPaymentID = value
                Me.SendPropertyChanged("fldPaymentID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UpdateCheck.Never keeps this column out of the optimistic-concurrency WHERE clause, as on
    ''' every column here; conflicts are detected through the rowversion column instead.
    ''' </summary>
    <Column(Storage:="_fldPaymentContactID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPaymentContactID As System.Nullable(Of Integer)
        Get
            Return Me._fldPaymentContactID
        End Get
        Set
            ' Nullable Equals treats two empty values as equal, so Nothing to Nothing is a no-op.
            ' Nothing to 5, or 5 to Nothing, counts as a change and raises both events.
            If (Me._fldPaymentContactID.Equals(value) = false) Then
                ' A tracker subscribed to PropertyChanging can copy the entity's original state
                ' only at this point. Writing the field first would leave it seeing just the new
                ' value.
                Me.SendPropertyChanging
                Me._fldPaymentContactID = value
                Me.SendPropertyChanged("fldPaymentContactID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldPaymentAmount", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPaymentAmount As System.Nullable(Of Decimal)
        Get
            Return Me._fldPaymentAmount
        End Get
        Set
            ' Decimal equality compares numeric value, so replacing 10.0 with 10.00 compares equal
            ' and raises nothing.
            If (Me._fldPaymentAmount.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldPaymentAmount = value
                Me.SendPropertyChanged("fldPaymentAmount")
            End If
        End Set
    End Property

    <Column(Storage:="_fldPaymentCheckCreditCardNumber", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPaymentCheckCreditCardNumber As String
        Get
            Return Me._fldPaymentCheckCreditCardNumber
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side and compares ordinally. So
            ' Nothing versus any string counts as a change, and so does "abc" versus "ABC".
            If (String.Equals(Me._fldPaymentCheckCreditCardNumber, value) = false) Then
                Me.SendPropertyChanging
                Me._fldPaymentCheckCreditCardNumber = value
                Me.SendPropertyChanged("fldPaymentCheckCreditCardNumber")
            End If
        End Set
    End Property

    <Column(Storage:="_fldPaymentTypeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPaymentTypeID As System.Nullable(Of Integer)
        Get
            Return Me._fldPaymentTypeID
        End Get
        Set
            If (Me._fldPaymentTypeID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldPaymentTypeID = value
                Me.SendPropertyChanged("fldPaymentTypeID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldPaymentDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPaymentDate As System.Nullable(Of Date)
        Get
            Return Me._fldPaymentDate
        End Get
        Set
            If (Me._fldPaymentDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldPaymentDate = value
                Me.SendPropertyChanged("fldPaymentDate")
            End If
        End Set
    End Property

    <Column(Storage:="_fldPaymentNote", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPaymentNote As String
        Get
            Return Me._fldPaymentNote
        End Get
        Set
            If (String.Equals(Me._fldPaymentNote, value) = false) Then
                Me.SendPropertyChanging
                Me._fldPaymentNote = value
                Me.SendPropertyChanged("fldPaymentNote")
            End If
        End Set
    End Property

    <Column(Storage:="_fldPaymentDeposited", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPaymentDeposited As System.Nullable(Of Boolean)
        Get
            Return Me._fldPaymentDeposited
        End Get
        Set
            If (Me._fldPaymentDeposited.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldPaymentDeposited = value
                Me.SendPropertyChanged("fldPaymentDeposited")
            End If
        End Set
    End Property

    <Column(Storage:="_fldPaymentProjectID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPaymentProjectID As System.Nullable(Of Integer)
        Get
            Return Me._fldPaymentProjectID
        End Get
        Set
            If (Me._fldPaymentProjectID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldPaymentProjectID = value
                Me.SendPropertyChanged("fldPaymentProjectID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldPaymentCredit", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPaymentCredit As System.Nullable(Of Boolean)
        Get
            Return Me._fldPaymentCredit
        End Get
        Set
            If (Me._fldPaymentCredit.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldPaymentCredit = value
                Me.SendPropertyChanged("fldPaymentCredit")
            End If
        End Set
    End Property

    <Column(Storage:="_fldPaymentRetainer", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPaymentRetainer As System.Nullable(Of Boolean)
        Get
            Return Me._fldPaymentRetainer
        End Get
        Set
            If (Me._fldPaymentRetainer.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldPaymentRetainer = value
                Me.SendPropertyChanged("fldPaymentRetainer")
            End If
        End Set
    End Property

    <Column(Storage:="_fldAddedToQB", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldAddedToQB As System.Nullable(Of Boolean)
        Get
            Return Me._fldAddedToQB
        End Get
        Set
            If (Me._fldAddedToQB.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldAddedToQB = value
                Me.SendPropertyChanged("fldAddedToQB")
            End If
        End Set
    End Property

    <Column(Storage:="_fldQBID", DbType:="NVarChar(255)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldQBID As String
        Get
            Return Me._fldQBID
        End Get
        Set
            If (String.Equals(Me._fldQBID, value) = false) Then
                Me.SendPropertyChanging
                Me._fldQBID = value
                Me.SendPropertyChanged("fldQBID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldQBHide", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldQBHide As System.Nullable(Of Boolean)
        Get
            Return Me._fldQBHide
        End Get
        Set
            If (Me._fldQBHide.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldQBHide = value
                Me.SendPropertyChanged("fldQBHide")
            End If
        End Set
    End Property

    <Column(Storage:="_fldQBErrorDescription", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldQBErrorDescription As String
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

    <Column(Storage:="_fldAudit", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldAudit As String
        Get
            Return Me._fldAudit
        End Get
        Set
            If (String.Equals(Me._fldAudit, value) = false) Then
                Me.SendPropertyChanging
                Me._fldAudit = value
                Me.SendPropertyChanged("fldAudit")
            End If
        End Set
    End Property

    ''' <summary>
    ''' IsVersion makes this rowversion the concurrency token compared in update and delete
    ''' statements. AutoSync.Always refreshes it from the database after every insert and update, so
    ''' application code normally only reads it.
    ''' </summary>
    <Column(Storage:="_SSMA_TimeStamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=false, IsDbGenerated:=true, IsVersion:=true, UpdateCheck:=UpdateCheck.Never)>  _
    Public Property SSMA_TimeStamp As System.Data.Linq.Binary
        Get
            Return Me._SSMA_TimeStamp
        End Get
        Set
            ' Object.Equals tolerates Nothing on either side and otherwise defers to the Binary
            ' instance's own Equals.
            If (Object.Equals(Me._SSMA_TimeStamp, value) = false) Then
                Me.SendPropertyChanging
                Me._SSMA_TimeStamp = value
                Me.SendPropertyChanged("SSMA_TimeStamp")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the parent side of the association: children are matched where their fldPIPaymentID
    ''' equals this row's fldPaymentID.
    ''' </summary>
    <Association(Name:="tblPayment_tblPaymentInvoice", Storage:="_tblPaymentInvoices", ThisKey:="fldPaymentID", OtherKey:="fldPIPaymentID")>  _
    Public Property tblPaymentInvoices As EntitySet(Of tblPaymentInvoice)
        Get
            Return Me._tblPaymentInvoices
        End Get
        Set
            ' Assign replaces the set's contents rather than the EntitySet instance. The attach
            ' and detach callbacks therefore still run for each item that enters or leaves.
            Me._tblPaymentInvoices.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name serves every changing notification, because
    ''' SendPropertyChanging takes no property name. This avoids an allocation on each setter call.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Every setter and both association callbacks funnel through here; being Overridable, a
    ''' derived class can hook all pending changes in one place.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden field Visual Basic generates for the event, and it
        ' stays Nothing while no handler is subscribed.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' Checking for subscribers first avoids allocating a PropertyChangedEventArgs when nobody
        ' listens.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_tblPaymentInvoices(ByVal entity As tblPaymentInvoice)
        ' Gaining a child counts as a change to this payment, so notification precedes writing the
        ' child's back-reference.
        Me.SendPropertyChanging
        ' This goes through the child's tblPayment setter, which also copies fldPaymentID into the
        ' child's key. Adding from either end therefore leaves both ends and the key consistent.
        entity.tblPayment = Me
    End Sub

    Private Sub detach_tblPaymentInvoices(ByVal entity As tblPaymentInvoice)
        Me.SendPropertyChanging
        ' Through the child's setter, clearing the reference also sets the child's fldPIPaymentID
        ' to Nothing.
        entity.tblPayment = Nothing
    End Sub

End Class

''' <summary>
''' Each row links one payment to one invoice through two foreign keys, and each key is paired with
''' an EntityRef that must agree with it.
''' </summary>
<Table(Name:="dbo.tblPaymentInvoice")> _
Public Class tblPaymentInvoice
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private _fldPaymentInvoiceID As Integer

    Private _fldPIPaymentID As System.Nullable(Of Integer)

    Private _fldPIInvoiceID As System.Nullable(Of Integer)

    Private _fldPIInclude As System.Nullable(Of Boolean)

    Private _fldPIAmount As System.Nullable(Of Decimal)

    Private _fldPIDate As System.Nullable(Of Date)

    Private _fldPICreditMemoID As System.Nullable(Of Integer)

    Private _SSMA_TimeStamp As System.Data.Linq.Binary

    ''' <summary>
    ''' An EntityRef starts with no loaded or assigned value. That flag drives both the key setters'
    ''' exception and the association setters' early exit.
    ''' </summary>
    Private _tblPayment As EntityRef(Of tblPayment)

    Private _tblInvoice As EntityRef(Of tblInvoice)

    Public Sub New()
        MyBase.New
        Me._tblPayment = New EntityRef(Of tblPayment)
        Me._tblInvoice = New EntityRef(Of tblInvoice)
    End Sub

    <Column(Storage:="_fldPaymentInvoiceID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPaymentInvoiceID As Integer
        Get
            Return Me._fldPaymentInvoiceID
        End Get
        Set
            If ((Me._fldPaymentInvoiceID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldPaymentInvoiceID = value
                Me.SendPropertyChanged("fldPaymentInvoiceID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldPIPaymentID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPIPaymentID As System.Nullable(Of Integer)
        Get
            Return Me._fldPIPaymentID
        End Get
        Set
            If (Me._fldPIPaymentID.Equals(value) = false) Then
                ' Once the payment reference is loaded or assigned, the raw key is locked so key
                ' and reference cannot disagree. After pi.tblPayment = p, setting
                ' pi.fldPIPaymentID = 7 throws, and the change must go through tblPayment.
                ' Reassigning the current key never reaches this check.
                If Me._tblPayment.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._fldPIPaymentID = value
                Me.SendPropertyChanged("fldPIPaymentID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldPIInvoiceID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPIInvoiceID As System.Nullable(Of Integer)
        Get
            Return Me._fldPIInvoiceID
        End Get
        Set
            If (Me._fldPIInvoiceID.Equals(value) = false) Then
                ' The same rule applies to the invoice key once tblInvoice is loaded or assigned.
                If Me._tblInvoice.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._fldPIInvoiceID = value
                Me.SendPropertyChanged("fldPIInvoiceID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldPIInclude", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPIInclude As System.Nullable(Of Boolean)
        Get
            Return Me._fldPIInclude
        End Get
        Set
            If (Me._fldPIInclude.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldPIInclude = value
                Me.SendPropertyChanged("fldPIInclude")
            End If
        End Set
    End Property

    <Column(Storage:="_fldPIAmount", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPIAmount As System.Nullable(Of Decimal)
        Get
            Return Me._fldPIAmount
        End Get
        Set
            If (Me._fldPIAmount.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldPIAmount = value
                Me.SendPropertyChanged("fldPIAmount")
            End If
        End Set
    End Property

    <Column(Storage:="_fldPIDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPIDate As System.Nullable(Of Date)
        Get
            Return Me._fldPIDate
        End Get
        Set
            If (Me._fldPIDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldPIDate = value
                Me.SendPropertyChanged("fldPIDate")
            End If
        End Set
    End Property

    <Column(Storage:="_fldPICreditMemoID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldPICreditMemoID As System.Nullable(Of Integer)
        Get
            Return Me._fldPICreditMemoID
        End Get
        Set
            If (Me._fldPICreditMemoID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldPICreditMemoID = value
                Me.SendPropertyChanged("fldPICreditMemoID")
            End If
        End Set
    End Property

    <Column(Storage:="_SSMA_TimeStamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=false, IsDbGenerated:=true, IsVersion:=true, UpdateCheck:=UpdateCheck.Never)>  _
    Public Property SSMA_TimeStamp As System.Data.Linq.Binary
        Get
            Return Me._SSMA_TimeStamp
        End Get
        Set
            If (Object.Equals(Me._SSMA_TimeStamp, value) = false) Then
                Me.SendPropertyChanging
                Me._SSMA_TimeStamp = value
                Me.SendPropertyChanged("SSMA_TimeStamp")
            End If
        End Set
    End Property

    ''' <summary>
    ''' On the child side, IsForeignKey marks this row's fldPIPaymentID as referring to
    ''' tblPayment.fldPaymentID.
    ''' </summary>
    <Association(Name:="tblPayment_tblPaymentInvoice", Storage:="_tblPayment", ThisKey:="fldPIPaymentID", OtherKey:="fldPaymentID", IsForeignKey:=true)>  _
    Public Property tblPayment As tblPayment
        Get
            Return Me._tblPayment.Entity
        End Get
        Set
            ' Reading Entity on a deferred reference can load the related row first, so the old
            ' parent is known before anything changes.
            Dim previousValue As tblPayment = Me._tblPayment.Entity
            ' The setter proceeds for a different parent, or when the reference was never loaded
            ' or assigned. A fresh row given tblPayment = Nothing still passes, because Nothing
            ' equals Nothing but the flag is false. That marks the reference assigned and clears
            ' the key.
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._tblPayment.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before Remove. If Remove calls back through detach
                    ' and sets tblPayment = Nothing, the nested setter then finds Nothing already
                    ' assigned and stops at the guard instead of recursing.
                    Me._tblPayment.Entity = Nothing
                    previousValue.tblPaymentInvoices.Remove(Me)
                End If
                ' The reference is set before Add for the same reason: a callback from Add that
                ' assigns this payment again sees the same, already assigned reference and stops.
                Me._tblPayment.Entity = value
                If (Not (value) Is Nothing) Then
                    value.tblPaymentInvoices.Add(Me)
                    ' The key goes straight into the field, because the fldPIPaymentID setter
                    ' would throw now that the reference is assigned. It takes the parent's
                    ' fldPaymentID as it stands at this moment.
                    Me._fldPIPaymentID = value.fldPaymentID
                Else
                    ' The Nullable key is left without a value, so the row is saved with a NULL
                    ' payment key.
                    Me._fldPIPaymentID = Nothing
                End If
                Me.SendPropertyChanged("tblPayment")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This mirrors tblPayment for the invoice link, using tblInvoice's tblPaymentInvoices
    ''' collection and its fldInvoiceID key.
    ''' </summary>
    <Association(Name:="tblInvoice_tblPaymentInvoice", Storage:="_tblInvoice", ThisKey:="fldPIInvoiceID", OtherKey:="fldInvoiceID", IsForeignKey:=true)>  _
    Public Property tblInvoice As tblInvoice
        Get
            Return Me._tblInvoice.Entity
        End Get
        Set
            Dim previousValue As tblInvoice = Me._tblInvoice.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._tblInvoice.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' As with tblPayment, the reference is cleared before Remove so a detach
                    ' callback finds nothing left to undo.
                    Me._tblInvoice.Entity = Nothing
                    previousValue.tblPaymentInvoices.Remove(Me)
                End If
                Me._tblInvoice.Entity = value
                If (Not (value) Is Nothing) Then
                    value.tblPaymentInvoices.Add(Me)
                    ' The key is written to the field directly for the same reason as
                    ' fldPIPaymentID, since its setter would throw while the reference is
                    ' assigned.
                    Me._fldPIInvoiceID = value.fldInvoiceID
                Else
                    Me._fldPIInvoiceID = Nothing
                End If
                Me.SendPropertyChanged("tblInvoice")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Behaves as in tblPayment: one shared empty-name argument, raised only when a handler is
    ''' subscribed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
