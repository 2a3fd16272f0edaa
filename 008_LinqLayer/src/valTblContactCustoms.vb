' Maps two SQL Server tables, dbo.valTblContactCustom1 and dbo.valTblContactCustom2, onto two LINQ
' to SQL entity classes. Both classes have the same four columns: an identity key, a description,
' a nullable current flag and a rowversion. When a DataContext loads a row, it writes the private
' fields named by Storage directly, so no events fire during loading. After that, each public
' setter compares the new value with the stored one. Only on a real change does it raise
' PropertyChanging, store the value and then raise PropertyChanged. The DataContext listens to
' PropertyChanging to learn that an entity is about to become modified.
Option Explicit On
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System
<TableAttribute(Name:="dbo.valTblContactCustom1")> _
Public Class valTblContactCustom1
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance serves every PropertyChanging event of every object of this class. Its
    ''' property name is empty, so handlers learn that something on the sender is changing but not
    ''' which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _fldCustomID As Integer
    Private _fldCustomDescription As String
    Private _fldCurrent As System.Nullable(Of Boolean)
    Private _SSMA_TimeStamp As System.Data.Linq.Binary

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The database assigns this key. IsDbGenerated keeps it out of INSERT statements, and
    ''' AutoSync.OnInsert reads the generated value back into _fldCustomID after the insert. A new
    ''' object therefore holds 0 until SubmitChanges has inserted it.
    ''' </summary>
    <Column(Storage:="_fldCustomID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldCustomID() As Integer
        Get
            Return Me._fldCustomID
        End Get
        Set(ByVal value As Integer)
            ' The comparison comes first, so assigning the value already held raises no events and
            ' does not mark the entity as changed.
            If ((Me._fldCustomID = value)  _
                        = false) Then
                ' PropertyChanging must fire before the field is written, because the
                ' DataContext's change tracker uses it to capture the entity's original state. A
                ' write without it is not seen as a modification when changes are submitted.
                Me.SendPropertyChanging
                Me._fldCustomID = value
                Me.SendPropertyChanged("fldCustomID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(50) limits the length only in the database; this setter accepts any string, and
    ''' Nothing is stored as NULL.
    ''' </summary>
    <Column(Storage:="_fldCustomDescription", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldCustomDescription() As String
        Get
            Return Me._fldCustomDescription
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side and compares ordinally. So
            ' "abc" replacing "ABC" counts as a change, while Nothing replacing Nothing does not.
            If (String.Equals(Me._fldCustomDescription, value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldCustomDescription = value
                Me.SendPropertyChanged("fldCustomDescription")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The flag has three states. Nullable Equals treats Nothing as equal only to Nothing, so going
    ''' from Nothing to False is a change and raises both events.
    ''' </summary>
    <Column(Storage:="_fldCurrent", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldCurrent() As System.Nullable(Of Boolean)
        Get
            Return Me._fldCurrent
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldCurrent.Equals(value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldCurrent = value
                Me.SendPropertyChanged("fldCurrent")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Serves as the version column for optimistic concurrency. The database sets it,
    ''' AutoSync.Always reloads it after every insert and update, and IsVersion makes its current
    ''' value part of the row check when updates and deletes are submitted.
    ''' </summary>
    <Column(Storage:="_SSMA_TimeStamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=false, IsDbGenerated:=true, IsVersion:=true, UpdateCheck:=UpdateCheck.Never)> _
    Public Property SSMA_TimeStamp() As System.Data.Linq.Binary
        Get
            Return Me._SSMA_TimeStamp
        End Get
        Set(ByVal value As System.Data.Linq.Binary)
            ' Object.Equals handles Nothing on either side before it defers to the Binary
            ' instance's own Equals.
            If (Object.Equals(Me._SSMA_TimeStamp, value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._SSMA_TimeStamp = value
                Me.SendPropertyChanged("SSMA_TimeStamp")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Because this is Protected Overridable, a subclass can override it. If the override does not
    ''' call the base, the DataContext no longer hears about changes.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field that Visual Basic generates for the
        ' event; it is Nothing while no handler is attached.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing event, this builds new arguments on each call that carry the property
    ''' name, so a listener can refresh just that property.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Same shape and behaviour as valTblContactCustom1, but bound to dbo.valTblContactCustom2. The two
''' classes share no state: each has its own shared empty-arguments instance and its own events.
''' </summary>
<TableAttribute(Name:="dbo.valTblContactCustom2")> _
Public Class valTblContactCustom2
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _fldCustomID As Integer
    Private _fldCustomDescription As String
    Private _fldCurrent As System.Nullable(Of Boolean)
    Private _SSMA_TimeStamp As System.Data.Linq.Binary

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The key comes from this table's own identity, so the same fldCustomID value in the two
    ''' classes refers to rows of different tables.
    ''' </summary>
    <Column(Storage:="_fldCustomID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldCustomID() As Integer
        Get
            Return Me._fldCustomID
        End Get
        Set(ByVal value As Integer)
            If ((Me._fldCustomID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldCustomID = value
                Me.SendPropertyChanged("fldCustomID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldCustomDescription", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldCustomDescription() As String
        Get
            Return Me._fldCustomDescription
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldCustomDescription, value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldCustomDescription = value
                Me.SendPropertyChanged("fldCustomDescription")
            End If
        End Set
    End Property

    <Column(Storage:="_fldCurrent", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldCurrent() As System.Nullable(Of Boolean)
        Get
            Return Me._fldCurrent
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldCurrent.Equals(value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldCurrent = value
                Me.SendPropertyChanged("fldCurrent")
            End If
        End Set
    End Property

    <Column(Storage:="_SSMA_TimeStamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=false, IsDbGenerated:=true, IsVersion:=true, UpdateCheck:=UpdateCheck.Never)> _
    Public Property SSMA_TimeStamp() As System.Data.Linq.Binary
        Get
            Return Me._SSMA_TimeStamp
        End Get
        Set(ByVal value As System.Data.Linq.Binary)
            If (Object.Equals(Me._SSMA_TimeStamp, value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._SSMA_TimeStamp = value
                Me.SendPropertyChanged("SSMA_TimeStamp")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
