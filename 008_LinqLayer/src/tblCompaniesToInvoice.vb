' Maps each row of dbo.tblCompaniesToInvoice, an identity key plus three nullable integer columns,
' to an object. The object raises PropertyChanging before and PropertyChanged after each real
' value change. It has no rowversion column and no UpdateCheck settings. LINQ to SQL therefore
' falls back to comparing each column's original value when it updates or deletes a row.
Imports System
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.tblCompaniesToInvoice")> _
Public Class tblCompaniesToInvoice
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Shared by all instances; the empty name means PropertyChanging never says which property is
    ''' changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Sub New()
    End Sub

    Private _fldID As Integer

    Private _fldBillingContactID As System.Nullable(Of Integer)

    Private _fldEmployeeID As System.Nullable(Of Integer)

    Private _fldProjectID As System.Nullable(Of Integer)

    ''' <summary>
    ''' The identity value comes from the database, and AutoSync.OnInsert copies it back into this
    ''' field after the insert. Until then a new object holds 0.
    ''' </summary>
    <Column(Storage:="_fldID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property fldID() As Integer
        Get
            Return Me._fldID
        End Get
        Set(ByVal value As Integer)
            If ((Me._fldID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._fldID = value
                Me.SendPropertyChanged("fldID")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Under the default update check, an update succeeds only when the stored value still equals
    ''' the one originally read. If another writer changed this column in the meantime, the submit
    ''' fails with a change conflict.
    ''' </summary>
    <Column(Storage:="_fldBillingContactID", DbType:="Int")> _
    Public Property fldBillingContactID() As System.Nullable(Of Integer)
        Get
            Return Me._fldBillingContactID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nothing equals Nothing, so writing Nothing over Nothing raises no events, while 3 to
            ' Nothing or Nothing to 3 counts as a change.
            If (Me._fldBillingContactID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldBillingContactID = value
                Me.SendPropertyChanged("fldBillingContactID")
            End If

        End Set
    End Property

    <Column(Storage:="_fldEmployeeID", DbType:="Int")> _
    Public Property fldEmployeeID() As System.Nullable(Of Integer)
        Get
            Return Me._fldEmployeeID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldEmployeeID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldEmployeeID = value
                Me.SendPropertyChanged("fldEmployeeID")
            End If

        End Set
    End Property

    <Column(Storage:="_fldProjectID", DbType:="Int")> _
    Public Property fldProjectID() As System.Nullable(Of Integer)
        Get
            Return Me._fldProjectID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldProjectID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldProjectID = value
                Me.SendPropertyChanged("fldProjectID")
            End If

        End Set
    End Property


#Region "INotifyPropertyChanged Members"
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Called by every setter before its write; with no handler attached it only performs the null
    ''' check.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' A new args object carrying the property name is created on each raise, unlike the shared
    ''' empty-name args used for changing.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub
#End Region

End Class
