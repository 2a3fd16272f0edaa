' Maps each row of dbo.tblInvoiceProjectDescriptions to a trackable object holding a project's
' description, optional money override and sort position on an invoice. Setters write a field only
' when the value differs, raising PropertyChanging first and PropertyChanged after, so a tracking
' DataContext can take original values before the first write. The nullable invoice key is tied to
' the tblInvoice reference: after the reference is loaded or assigned, the key can only move by
' assigning a different invoice, and unlinking stores Nothing rather than a number.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel

<Table(Name:="dbo.tblInvoiceProjectDescriptions")> _
Public Class tblInvoiceProjectDescription
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Shared, reused arguments with an empty name; PropertyChanging handlers cannot tell which
    ''' member is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _fldInvoiceProjectDescriptionID As Integer

    Private _fldInvoiceID As System.Nullable(Of Integer)

    Private _fldProjectID As System.Nullable(Of Integer)

    Private _fldInvoiceProjectDescription As String

    Private _fldProjectOverride As System.Nullable(Of Decimal)

    Private _fldSortOrder As System.Nullable(Of Single)

    Private _SSMA_TimeStamp As System.Data.Linq.Binary

    Private _tblInvoice As EntityRef(Of tblInvoice)

    Public Sub New()
        MyBase.New()
        ' Resetting the EntityRef structure leaves it with no loaded or assigned invoice, which is
        ' what lets fldInvoiceID be set directly on a new object.
        Me._tblInvoice = CType(Nothing, EntityRef(Of tblInvoice))

    End Sub

    ''' <summary>
    ''' The identity column is the sole primary key here; AutoSync.OnInsert reads the generated
    ''' number back after an insert only.
    ''' </summary>
    <Column(Storage:="_fldInvoiceProjectDescriptionID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True, UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldInvoiceProjectDescriptionID() As Integer
        Get
            Return Me._fldInvoiceProjectDescriptionID
        End Get
        Set(value As Integer)
            If ((Me._fldInvoiceProjectDescriptionID = value) = False) Then
                Me.SendPropertyChanging()
                Me._fldInvoiceProjectDescriptionID = value
                Me.SendPropertyChanged("fldInvoiceProjectDescriptionID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable, so a row may exist with no invoice; Nullable.Equals treats two Nothing values as
    ''' equal, so assigning Nothing again raises no events.
    ''' </summary>
    <Column(Storage:="_fldInvoiceID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldInvoiceID() As System.Nullable(Of Integer)
        Get
            Return Me._fldInvoiceID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._fldInvoiceID.Equals(value) = False) Then
                ' Blocks a direct key change once the invoice reference is loaded or assigned,
                ' because the key and reference would then point at different invoices.
                If Me._tblInvoice.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._fldInvoiceID = value
                Me.SendPropertyChanged("fldInvoiceID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A nullable project number with no association on this class, so setting it affects only this
    ''' field and its two events.
    ''' </summary>
    <Column(Storage:="_fldProjectID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldProjectID() As System.Nullable(Of Integer)
        Get
            Return Me._fldProjectID
        End Get
        Set(value As System.Nullable(Of Integer))
            If (Me._fldProjectID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldProjectID = value
                Me.SendPropertyChanged("fldProjectID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldInvoiceProjectDescription", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldInvoiceProjectDescription() As String
        Get
            Return Me._fldInvoiceProjectDescription
        End Get
        Set(value As String)
            If (String.Equals(Me._fldInvoiceProjectDescription, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldInvoiceProjectDescription = value
                Me.SendPropertyChanged("fldInvoiceProjectDescription")
            End If
        End Set
    End Property

    <Column(Storage:="_fldProjectOverride", DbType:="Money", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldProjectOverride() As System.Nullable(Of Decimal)
        Get
            Return Me._fldProjectOverride
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._fldProjectOverride.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldProjectOverride = value
                Me.SendPropertyChanged("fldProjectOverride")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Real maps to Single; rows without a position keep Nothing here.
    ''' </summary>
    <Column(Storage:="_fldSortOrder", DbType:="Real", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldSortOrder() As System.Nullable(Of Single)
        Get
            Return Me._fldSortOrder
        End Get
        Set(value As System.Nullable(Of Single))
            If (Me._fldSortOrder.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldSortOrder = value
                Me.SendPropertyChanged("fldSortOrder")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Database-maintained row version; every other column opts out of update checks, so only this
    ''' value is compared to detect a concurrent edit.
    ''' </summary>
    <Column(Storage:="_SSMA_TimeStamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", IsDbGenerated:=True, IsVersion:=True, UpdateCheck:=UpdateCheck.Never, CanBeNull:=False)> _
    Public Property SSMA_TimeStamp() As System.Data.Linq.Binary
        Get
            Return Me._SSMA_TimeStamp
        End Get
        Set(value As System.Data.Linq.Binary)
            If (Object.Equals(Me._SSMA_TimeStamp, value) = False) Then
                Me.SendPropertyChanging()
                Me._SSMA_TimeStamp = value
                Me.SendPropertyChanged("SSMA_TimeStamp")
            End If
        End Set
    End Property

    <Association(Name:="tblInvoice_tblInvoiceProjectDescription", Storage:="_tblInvoice", ThisKey:="fldInvoiceID", OtherKey:="fldInvoiceID", IsForeignKey:=True)> _
    Public Property tblInvoice() As tblInvoice
        Get
            Return Me._tblInvoice.Entity
        End Get
        Set(value As tblInvoice)
            Dim previousValue As tblInvoice = Me._tblInvoice.Entity
            ' Passes when the invoice differs, or when no invoice was ever loaded or assigned, so
            ' even a first assignment of Nothing is recorded.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._tblInvoice.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' Clearing Entity first means a call back into this setter with Nothing finds
                    ' nothing to change and stops, so the detach happens once.
                    Me._tblInvoice.Entity = Nothing
                    previousValue.tblInvoiceProjectDescriptions.Remove(Me)

                End If
                Me._tblInvoice.Entity = value
                If (Not (value) Is Nothing) Then
                    value.tblInvoiceProjectDescriptions.Add(Me)
                    ' Written to the field rather than the property, whose guard would throw now.
                    ' Example: assigning invoice 12 adds this row to invoice 12's collection and
                    ' sets _fldInvoiceID to 12.
                    Me._fldInvoiceID = value.fldInvoiceID

                Else
                    ' Unlinking stores Nothing, which maps to NULL in the nullable Int column.
                    Me._fldInvoiceID = Nothing

                End If
                ' The key change above raises no PropertyChanged of its own; listeners see only
                ' tblInvoice.
                Me.SendPropertyChanged("tblInvoice")
            End If
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            ' Called before the field changes, so a DataContext handler can still read the old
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
