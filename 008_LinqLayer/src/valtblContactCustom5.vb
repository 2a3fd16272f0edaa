' Maps the table valtblContactCustom5 to an object for LINQ to SQL, holding an identity key, a
' description, a nullable current flag and a database-maintained row version. Every column is
' marked UpdateCheck.Never and the row version is flagged IsVersion. As a result, when a row is
' updated or deleted, conflicts are detected through the version value instead of by comparing
' each original column. As in the other entities, setters raise PropertyChanging, store the value
' and raise PropertyChanged only when the value actually differs.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.valtblContactCustom5")> _
Public Class valtblContactCustom5
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _fldCustomID As Integer
    
    Private _fldCustomDescription As String
    
    ''' <summary>
    ''' This field is nullable so that a NULL in the Bit column is held as Nothing rather than being
    ''' read as False.
    ''' </summary>
    Private _fldCurrent As System.Nullable(Of Boolean)
    
    Private _SSMA_TimeStamp As System.Data.Linq.Binary
    
    #Region "Constructor Definitions"
    Public Sub New()
        MyBase.New
    End Sub
    #End Region
    
    <Column(Storage:="_fldCustomID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldCustomID() As Integer
        Get
            Return Me._fldCustomID
        End Get
        Set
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
        Set
            If (String.Equals(Me._fldCustomDescription, value) = false) Then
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
        Set
            ' Nullable Equals treats two Nothing values as equal and Nothing as unequal to False,
            ' so changing Nothing to False still raises both events.
            If (Me._fldCurrent.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldCurrent = value
                Me.SendPropertyChanged("fldCurrent")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' AutoSync.Always reads the version the database assigns back into the field after every
    ''' insert and update, which keeps the object's copy current for the next conflict check.
    ''' </summary>
    <Column(Storage:="_SSMA_TimeStamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=false, IsDbGenerated:=true, IsVersion:=true, UpdateCheck:=UpdateCheck.Never)> _
    Public Property SSMA_TimeStamp() As System.Data.Linq.Binary
        Get
            Return Me._SSMA_TimeStamp
        End Get
        Set
            ' Object.Equals accepts Nothing on either side. This matters because the version is
            ' still Nothing on an object that has not yet been inserted.
            If (Object.Equals(Me._SSMA_TimeStamp, value) = false) Then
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
