' Maps each row of dbo.tblInvoiceWorkCodeDescription to a trackable object holding a work code's
' description, billable total and sort position for an invoice. Setters act only on a real change,
' raising PropertyChanging before and PropertyChanged after the write, so a tracking DataContext
' can keep original values. The nullable fldIWCDInvoiceID key matches tblInvoice.fldInvoiceID and
' is kept in step with the tblInvoice reference. No member sets UpdateCheck and none is a version
' column, so under the library default the original values of these columns are compared when
' changes are submitted.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel
<Table(Name:="dbo.tblInvoiceWorkCodeDescription")> _
Public Class tblInvoiceWorkCodeDescription
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Shared, empty-named arguments reused for every PropertyChanging event.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _fldID As Integer

    Private _fldIWCDInvoiceID As System.Nullable(Of Integer)

    Private _fldIWCDWorkCodeID As System.Nullable(Of Integer)

    Private _fldIWCDDescription As String

    Private _TotalBillableDollars As System.Nullable(Of Decimal)

    Private _fldSortOrder As System.Nullable(Of Integer)

    Private _tblInvoice As EntityRef(Of tblInvoice)

    Public Sub New()
        MyBase.New()
        ' A default EntityRef has nothing loaded or assigned, which keeps fldIWCDInvoiceID
        ' directly settable on a new object.
        Me._tblInvoice = CType(Nothing, EntityRef(Of tblInvoice))

    End Sub

    ''' <summary>
    ''' Identity primary key; AutoSync.OnInsert fetches the generated value after an insert only.
    ''' </summary>
    <Column(Storage:="_fldID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property fldID() As Integer
        Get
            Return Me._fldID
        End Get
        Set(value As Integer)
            If ((Me._fldID = value) = False) Then
                Me.SendPropertyChanging()
                Me._fldID = value
                Me.SendPropertyChanged("fldID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable foreign key to the invoice; two Nothing values compare equal, so reassigning
    ''' Nothing raises nothing.
    ''' </summary>
    <Column(Storage:="_fldIWCDInvoiceID", DbType:="Int")> _
    Public Property fldIWCDInvoiceID() As System.Nullable(Of Integer)
        Get
            Return Me._fldIWCDInvoiceID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._fldIWCDInvoiceID.Equals(value) = False) Then
                ' After the invoice reference is loaded or assigned, a direct change would split
                ' key from reference, so it throws; assign tblInvoice instead.
                If Me._tblInvoice.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._fldIWCDInvoiceID = value
                Me.SendPropertyChanged("fldIWCDInvoiceID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable work code number with no association here; setting it touches only this field.
    ''' </summary>
    <Column(Storage:="_fldIWCDWorkCodeID", DbType:="Int")> _
    Public Property fldIWCDWorkCodeID() As System.Nullable(Of Integer)
        Get
            Return Me._fldIWCDWorkCodeID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._fldIWCDWorkCodeID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldIWCDWorkCodeID = value
                Me.SendPropertyChanged("fldIWCDWorkCodeID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldIWCDDescription", DbType:="NVarChar(MAX)")> _
    Public Property fldIWCDDescription() As String
        Get
            Return Me._fldIWCDDescription
        End Get
        Set(value As String)
            If (String.Equals(Me._fldIWCDDescription, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldIWCDDescription = value
                Me.SendPropertyChanged("fldIWCDDescription")
            End If
        End Set
    End Property

    <Column(Storage:="_TotalBillableDollars", DbType:="Money")> _
    Public Property TotalBillableDollars() As System.Nullable(Of Decimal)
        Get
            Return Me._TotalBillableDollars
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._TotalBillableDollars.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._TotalBillableDollars = value
                Me.SendPropertyChanged("TotalBillableDollars")
            End If
        End Set
    End Property

    <Column(Storage:="_fldSortOrder", DbType:="Int")> _
    Public Property fldSortOrder() As System.Nullable(Of Integer)
        Get
            Return Me._fldSortOrder
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._fldSortOrder.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldSortOrder = value
                Me.SendPropertyChanged("fldSortOrder")
            End If
        End Set
    End Property


    <Association(Name:="tblInvoice_tblInvoiceWorkCodeDescription", Storage:="_tblInvoice", ThisKey:="fldIWCDInvoiceID", OtherKey:="fldInvoiceID", IsForeignKey:=True)> _
    Public Property tblInvoice() As tblInvoice
        Get
            Return Me._tblInvoice.Entity
        End Get
        Set(value As tblInvoice)
            Dim previousValue As tblInvoice = Me._tblInvoice.Entity
            ' Runs on a real change, or on the first assignment of any value, including Nothing,
            ' so the reference is marked as assigned.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._tblInvoice.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' Clearing Entity before Remove means a call back into this setter with
                    ' Nothing finds no change and does not detach twice.
                    Me._tblInvoice.Entity = Nothing
                    previousValue.tblInvoiceWorkCodeDescriptions.Remove(Me)

                End If
                Me._tblInvoice.Entity = value
                If (Not (value) Is Nothing) Then
                    value.tblInvoiceWorkCodeDescriptions.Add(Me)
                    ' The key is copied from the invoice's fldInvoiceID, bypassing the guarded
                    ' setter. Example: assigning invoice 4 adds this row to invoice 4's collection
                    ' and sets _fldIWCDInvoiceID to 4.
                    Me._fldIWCDInvoiceID = value.fldInvoiceID

                Else
                    ' Unlinking stores Nothing, which maps to NULL in the Int column.
                    Me._fldIWCDInvoiceID = Nothing

                End If
                ' Listeners hear only tblInvoice; the key written above raises no PropertyChanged.
                Me.SendPropertyChanged("tblInvoice")
            End If
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            ' Raised before the field is written, so a DataContext handler can still read the old
            ' value.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
