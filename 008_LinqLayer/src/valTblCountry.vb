' Maps the country lookup table to an object for LINQ to SQL, using the same compare, notify,
' store, notify sequence in each setter as the contact-type entity. Because the Column attributes
' name the private fields as Storage, rows loaded from the database fill those fields directly
' without running the setters or raising events.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.valTblCountries")> _
Public Class valTblCountry
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _fldCountryID As Integer
    
    Private _fldCountryName As String
    
    #Region "Constructor Definitions"
    Public Sub New()
        MyBase.New
    End Sub
    #End Region
    
    <Column(Storage:="_fldCountryID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
    Public Property fldCountryID() As Integer
        Get
            Return Me._fldCountryID
        End Get
        Set
            If ((Me._fldCountryID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldCountryID = value
                Me.SendPropertyChanged("fldCountryID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The setter does not enforce the 50-character column size, and Nothing is accepted. Two
    ''' Nothing values count as equal, so clearing an already empty name fires no events.
    ''' </summary>
    <Column(Storage:="_fldCountryName", DbType:="NVarChar(50)")> _
    Public Property fldCountryName() As String
        Get
            Return Me._fldCountryName
        End Get
        Set
            If (String.Equals(Me._fldCountryName, value) = false) Then
                Me.SendPropertyChanging
                Me._fldCountryName = value
                Me.SendPropertyChanged("fldCountryName")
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
