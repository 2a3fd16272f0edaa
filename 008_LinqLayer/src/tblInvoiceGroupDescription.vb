' Maps each row of dbo.tblInvoiceGroupDescriptions to an object that LINQ to SQL can track,
' holding one group's description and optional money override for an invoice. Every setter
' compares the new value with the stored one and, only when they differ, raises PropertyChanging
' before the write and PropertyChanged after it, so a tracking DataContext can record original
' values before the first change. The invoice key and the tblInvoice reference are kept in step:
' once the reference is loaded or assigned, the key can change only through the reference.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel
<Table(Name:="dbo.tblInvoiceGroupDescriptions")> _
Public Class tblInvoiceGroupDescription
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is passed on every PropertyChanging, so
    ''' handlers learn that the object is about to change but not which member.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _fldInvoiceGroupDescriptionID As Integer

    Private _fldInvoiceID As Integer

    Private _fldGroupID As Integer

    Private _fldGroupDescription As String

    Private _fldGroupOverride As System.Nullable(Of Decimal)

    Private _SSMA_TimeStamp As System.Data.Linq.Binary

    Private _tblInvoice As EntityRef(Of tblInvoice)

    Public Sub New()
        MyBase.New()
        ' EntityRef is a structure, so this resets it to its default, which has no loaded or
        ' assigned entity and leaves fldInvoiceID free to be set directly.
        Me._tblInvoice = CType(Nothing, EntityRef(Of tblInvoice))

    End Sub


    ''' <summary>
    ''' Database-generated identity that is not part of the primary key; AutoSync.Always reads it
    ''' back after inserts and after updates.
    ''' </summary>
    <Column(Storage:="_fldInvoiceGroupDescriptionID", AutoSync:=AutoSync.Always, DbType:="Int NOT NULL IDENTITY", IsDbGenerated:=True, UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldInvoiceGroupDescriptionID() As Integer
        Get
            Return Me._fldInvoiceGroupDescriptionID
        End Get
        Set(value As Integer)
            If ((Me._fldInvoiceGroupDescriptionID = value) = False) Then
                Me.SendPropertyChanging()
                Me._fldInvoiceGroupDescriptionID = value
                Me.SendPropertyChanged("fldInvoiceGroupDescriptionID")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Together with fldGroupID this forms the composite primary key, so a row is identified by its
    ''' invoice and group pair.
    ''' </summary>
    <Column(Storage:="_fldInvoiceID", DbType:="Int NOT NULL", IsPrimaryKey:=True, UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldInvoiceID() As Integer
        Get
            Return Me._fldInvoiceID
        End Get
        Set(value As Integer)
            If ((Me._fldInvoiceID = value) = False) Then
                ' Once the parent invoice is loaded or assigned, a direct key change would leave
                ' the key and the reference disagreeing, so it throws; assign tblInvoice instead.
                If Me._tblInvoice.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._fldInvoiceID = value
                Me.SendPropertyChanged("fldInvoiceID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldGroupID", DbType:="Int NOT NULL", IsPrimaryKey:=True, UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldGroupID() As Integer
        Get
            Return Me._fldGroupID
        End Get
        Set(value As Integer)
            If ((Me._fldGroupID = value) = False) Then
                Me.SendPropertyChanging()
                Me._fldGroupID = value
                Me.SendPropertyChanged("fldGroupID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldGroupDescription", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldGroupDescription() As String
        Get
            Return Me._fldGroupDescription
        End Get
        Set(value As String)
            If (String.Equals(Me._fldGroupDescription, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldGroupDescription = value
                Me.SendPropertyChanged("fldGroupDescription")
            End If
        End Set
    End Property

    <Column(Storage:="_fldGroupOverride", DbType:="Money", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldGroupOverride() As System.Nullable(Of Decimal)
        Get
            Return Me._fldGroupOverride
        End Get
        Set(value As System.Nullable(Of Decimal))
            If (Me._fldGroupOverride.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldGroupOverride = value
                Me.SendPropertyChanged("fldGroupOverride")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Row version written by the database on each insert and update; because every other column
    ''' sets UpdateCheck.Never, this value alone is compared when detecting concurrent edits.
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


    <Association(Name:="tblInvoice_tblInvoiceGroupDescription", Storage:="_tblInvoice", ThisKey:="fldInvoiceID", OtherKey:="fldInvoiceID", IsForeignKey:=True)> _
    Public Property tblInvoice() As tblInvoice
        Get
            Return Me._tblInvoice.Entity
        End Get
        Set(value As tblInvoice)
            Dim previousValue As tblInvoice = Me._tblInvoice.Entity
            ' Runs when the invoice really changes, or on the first assignment even if the value
            ' equals the current one (for example Nothing), so the reference becomes marked as
            ' assigned.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._tblInvoice.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' Entity is cleared before Remove, so any call back into this setter with
                    ' Nothing sees no change and returns at once instead of repeating the detach.
                    Me._tblInvoice.Entity = Nothing
                    previousValue.tblInvoiceGroupDescriptions.Remove(Me)

                End If
                Me._tblInvoice.Entity = value
                If (Not (value) Is Nothing) Then
                    value.tblInvoiceGroupDescriptions.Add(Me)
                    ' The key goes straight into the backing field, because the fldInvoiceID
                    ' setter would throw now that the reference is assigned. Example: moving this
                    ' row from invoice 5 to invoice 9 removes it from invoice 5's collection, adds
                    ' it to invoice 9's, and leaves _fldInvoiceID at 9.
                    Me._fldInvoiceID = value.fldInvoiceID

                Else
                    ' Detaching from any invoice leaves the non-nullable key at 0.
                    Me._fldInvoiceID = CType(Nothing, Integer)

                End If
                ' Only tblInvoice is announced; no PropertyChanged is raised for the key written
                ' above.
                Me.SendPropertyChanged("tblInvoice")
            End If
        End Set
    End Property

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Builds a fresh argument carrying the member name on each call and raises it only when a
    ''' handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
