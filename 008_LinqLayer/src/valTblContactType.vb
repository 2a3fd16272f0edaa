' Maps the contact-type lookup table to an object for LINQ to SQL. Each setter compares the new
' value with the stored field. Only when they differ does it raise PropertyChanging, write the
' field, then raise PropertyChanged, so a listener sees the entity both before and after the
' change.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.valTblContactTypes")> _
Public Class valTblContactType
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty property name serves every PropertyChanging event, so
    ''' handlers learn that something will change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _fldContactTypeID As Integer
    
    Private _fldContactType As String
    
    #Region "Constructor Definitions"
    Public Sub New()
        MyBase.New
    End Sub
    #End Region
    
    ''' <summary>
    ''' On a new object the key stays 0 until the row is inserted, after which AutoSync.OnInsert
    ''' copies the identity value the database generated back into the field.
    ''' </summary>
    <Column(Storage:="_fldContactTypeID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
    Public Property fldContactTypeID() As Integer
        Get
            Return Me._fldContactTypeID
        End Get
        Set
            If ((Me._fldContactTypeID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldContactTypeID = value
                Me.SendPropertyChanged("fldContactTypeID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_fldContactType", DbType:="NVarChar(20)")> _
    Public Property fldContactType() As String
        Get
            Return Me._fldContactType
        End Get
        Set
            ' The comparison is ordinal and case-sensitive, so assigning "Home" over "Home" raises
            ' nothing, while "home" over "Home" raises both events.
            If (String.Equals(Me._fldContactType, value) = false) Then
                Me.SendPropertyChanging
                Me._fldContactType = value
                Me.SendPropertyChanged("fldContactType")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field behind the PropertyChanging event,
        ' and it is Nothing while no handler is attached.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' Checking for listeners first means no PropertyChangedEventArgs is allocated when nobody
        ' is subscribed.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
End Class
