' Maps one row of the dbo.tblMessengerLog table to an object for LINQ to SQL, with one property
' per column backed by the private field named in that column's Storage setting. Every setter
' compares the incoming value with the stored one and acts only when they differ: it raises
' PropertyChanging, writes the field, then raises PropertyChanged with the property's name. This
' order lets change tracking see the object before the write and again after it. The message index
' is a database identity key that is filled in on insert. Both events are raised only through the
' two overridable Send methods at the end.
Imports System.ComponentModel
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblMessengerLog")> _
Public Class tblMessengerLog
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging raise,
    ''' so each set allocates nothing here. Listeners therefore cannot tell from these args which
    ''' property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _fldMessageIndex As Integer

    Private _fldFrom As System.Nullable(Of Integer)

    Private _fldTo As System.Nullable(Of Integer)

    Private _fldDateTime As System.Nullable(Of Date)

    Private _fldReceived As System.Nullable(Of Boolean)

    Private _fldMessageText As String

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' With IsDbGenerated and AutoSync OnInsert, the identity value is read back from the database
    ''' after an insert. Any value assigned before the insert is replaced.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldMessageIndex", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
    Public Property fldMessageIndex() As Integer
        Get
            Return Me._fldMessageIndex
        End Get
        Set(ByVal value As Integer)
            ' Equal values skip both events. For example, assigning 5 while the field already
            ' holds 5 raises nothing.
            If ((Me._fldMessageIndex = value)  _
                        = false) Then
                Me.SendPropertyChanging()
                Me._fldMessageIndex = value
                Me.SendPropertyChanged("fldMessageIndex")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldFrom", DbType:="Int")> _
    Public Property fldFrom() As System.Nullable(Of Integer)
        Get
            Return Me._fldFrom
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Equals treats two Nothing values as equal, and Nothing against a value as
            ' different. Clearing an already empty column therefore raises no events.
            If (Me._fldFrom.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._fldFrom = value
                Me.SendPropertyChanged("fldFrom")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTo", DbType:="Int")> _
    Public Property fldTo() As System.Nullable(Of Integer)
        Get
            Return Me._fldTo
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldTo.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._fldTo = value
                Me.SendPropertyChanged("fldTo")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDateTime", DbType:="DateTime")> _
    Public Property fldDateTime() As System.Nullable(Of Date)
        Get
            Return Me._fldDateTime
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._fldDateTime.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._fldDateTime = value
                Me.SendPropertyChanged("fldDateTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldReceived", DbType:="Bit")> _
    Public Property fldReceived() As System.Nullable(Of Boolean)
        Get
            Return Me._fldReceived
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldReceived.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._fldReceived = value
                Me.SendPropertyChanged("fldReceived")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter does not check the 255-character limit declared for this column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldMessageText", DbType:="NVarChar(255)")> _
    Public Property fldMessageText() As String
        Get
            Return Me._fldMessageText
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side and compares ordinally with
            ' case, so changing "a" to "A" counts as a change.
            If (String.Equals(Me._fldMessageText, value) = false) Then
                Me.SendPropertyChanging()
                Me._fldMessageText = value
                Me.SendPropertyChanged("fldMessageText")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable, so a subclass can change how notification is sent. The event fires only when at
    ''' least one handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing event, this one builds fresh args on each call so that the changed
    ''' property's name reaches listeners.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
