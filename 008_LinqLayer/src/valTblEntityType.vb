' Maps one row of dbo.valTblEntityTypes to an object that LINQ to SQL can query, track and write
' back. Each mapped property keeps its value in the private field named by its Column attribute.
' When a setter sees a real change, it raises PropertyChanging before the field write and
' PropertyChanged after it, so a change tracker can record the old value first. Every column is
' marked UpdateCheck.Never and the rowversion column is the version member, so conflicts on update
' are detected through that column alone.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.valTblEntityTypes")>  _
Public Class valTblEntityType
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Shared by all instances, so the changing notification carries an empty property name:
    ''' listeners learn that something is about to change but not which member.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _fldEntityTypeID As Integer
    
    Private _fldEntityType As String
    
    Private _fldEntityTypeType As System.Nullable(Of Integer)
    
    Private _fldEntityTypeNumber As System.Nullable(Of Integer)
    
    Private _fldCurrent As System.Nullable(Of Boolean)
    
    Private _SSMA_TimeStamp As System.Data.Linq.Binary
    
    ''' <summary>
    ''' The database assigns this identity value, and AutoSync.OnInsert copies it back into the
    ''' field after SubmitChanges inserts the row, so a new object reads 0 until then unless set.
    ''' </summary>
    <Column(Storage:="_fldEntityTypeID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldEntityTypeID() As Integer
        Get
            Return Me._fldEntityTypeID
        End Get
        Set
            If ((Me._fldEntityTypeID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldEntityTypeID = value
                Me.SendPropertyChanged("fldEntityTypeID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The setter does not check length; the NVarChar(20) limit only takes effect when the row
    ''' reaches the database.
    ''' </summary>
    <Column(Storage:="_fldEntityType", DbType:="NVarChar(20)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldEntityType() As String
        Get
            Return Me._fldEntityType
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side, so Nothing to Nothing
            ' raises no events, while Nothing to an empty string counts as a change.
            If (String.Equals(Me._fldEntityType, value) = false) Then
                Me.SendPropertyChanging
                Me._fldEntityType = value
                Me.SendPropertyChanged("fldEntityType")
            End If
        End Set
    End Property
    
    <Column(Storage:="_fldEntityTypeType", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldEntityTypeType() As System.Nullable(Of Integer)
        Get
            Return Me._fldEntityTypeType
        End Get
        Set
            ' Nullable Equals treats two empty values as equal: a field of Nothing set to Nothing
            ' fires nothing, but Nothing set to 0 fires both events.
            If (Me._fldEntityTypeType.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldEntityTypeType = value
                Me.SendPropertyChanged("fldEntityTypeType")
            End If
        End Set
    End Property
    
    <Column(Storage:="_fldEntityTypeNumber", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldEntityTypeNumber() As System.Nullable(Of Integer)
        Get
            Return Me._fldEntityTypeNumber
        End Get
        Set
            If (Me._fldEntityTypeNumber.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldEntityTypeNumber = value
                Me.SendPropertyChanged("fldEntityTypeNumber")
            End If
        End Set
    End Property
    
    <Column(Storage:="_fldCurrent", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldCurrent() As System.Nullable(Of Boolean)
        Get
            Return Me._fldCurrent
        End Get
        Set
            If (Me._fldCurrent.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldCurrent = value
                Me.SendPropertyChanged("fldCurrent")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Refreshed from the database after every insert and update (AutoSync.Always); the held value
    ''' is what an update compares against to tell whether another writer changed the row meanwhile.
    ''' </summary>
    <Column(Storage:="_SSMA_TimeStamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=false, IsDbGenerated:=true, IsVersion:=true, UpdateCheck:=UpdateCheck.Never)>  _
    Public Property SSMA_TimeStamp() As System.Data.Linq.Binary
        Get
            Return Me._SSMA_TimeStamp
        End Get
        Set
            ' Object.Equals tolerates Nothing on either side and otherwise defers to the Binary
            ' value's own comparison.
            If (Object.Equals(Me._SSMA_TimeStamp, value) = false) Then
                Me.SendPropertyChanging
                Me._SSMA_TimeStamp = value
                Me.SendPropertyChanged("SSMA_TimeStamp")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Runs before each field write so a tracker can capture the value about to be replaced;
    ''' skipping it in an override would hide the change.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Carries the member's name so bound listeners can refresh just that property.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
