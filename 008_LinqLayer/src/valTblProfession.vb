' Maps one row of dbo.valTblProfessions, with an identity key, a profession name, a nullable
' current flag and a rowversion stamp. The properties follow one pattern: compare, raise
' PropertyChanging, write the field, then raise PropertyChanged with the property's name. LINQ to
' SQL fills the fields directly through the Storage names when loading rows, so those loads raise
' no events.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.valTblProfessions")>  _
Public Class valTblProfession
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One instance serves every row; its empty name tells listeners only that this object is about
    ''' to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _fldProfessionID As Integer
    
    Private _fldProfession As String
    
    Private _fldCurrent As System.Nullable(Of Boolean)
    
    Private _SSMA_TimeStamp As System.Data.Linq.Binary
    
    ''' <summary>
    ''' Filled by the database on insert and synced back afterwards; it stays 0 on an unsaved object
    ''' unless set.
    ''' </summary>
    <Column(Storage:="_fldProfessionID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldProfessionID() As Integer
        Get
            Return Me._fldProfessionID
        End Get
        Set
            If ((Me._fldProfessionID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldProfessionID = value
                Me.SendPropertyChanged("fldProfessionID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Up to 255 characters in the database; the setter itself accepts any length.
    ''' </summary>
    <Column(Storage:="_fldProfession", DbType:="NVarChar(255)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldProfession() As String
        Get
            Return Me._fldProfession
        End Get
        Set
            If (String.Equals(Me._fldProfession, value) = false) Then
                Me.SendPropertyChanging
                Me._fldProfession = value
                Me.SendPropertyChanged("fldProfession")
            End If
        End Set
    End Property
    
    <Column(Storage:="_fldCurrent", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldCurrent() As System.Nullable(Of Boolean)
        Get
            Return Me._fldCurrent
        End Get
        Set
            ' A nullable Boolean has three states: Nothing to False fires both events, while
            ' Nothing to Nothing fires neither.
            If (Me._fldCurrent.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldCurrent = value
                Me.SendPropertyChanged("fldCurrent")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Read back after every insert and update, so a row can be updated again without a stale
    ''' stamp.
    ''' </summary>
    <Column(Storage:="_SSMA_TimeStamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=false, IsDbGenerated:=true, IsVersion:=true, UpdateCheck:=UpdateCheck.Never)>  _
    Public Property SSMA_TimeStamp() As System.Data.Linq.Binary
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
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Called before each write, ahead of the field change, so the old value is still in place for
    ''' listeners.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Raised only after the field holds the new value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
