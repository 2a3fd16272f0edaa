' Maps each row of the dbo.PortConfig table to an object through LINQ to SQL attributes: an
' identity key, a Windows user name, an IP address, an optional employee number and four optional
' port numbers. Every property setter follows one sequence. It compares the new value with the
' stored one, and only when they differ it raises PropertyChanging, writes the backing field, then
' raises PropertyChanged with the property's name. A DataContext tracking this entity needs the
' PropertyChanging notice before the field changes, so it can record the prior state and later
' update only changed columns.
Imports System
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.PortConfig")> _
Partial Public Class PortConfig
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance serves every PropertyChanging notice, because that event carries no
    ''' property name here; reusing it avoids allocating new arguments on each assignment.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _NetworkConfigID As Integer

    Private _WindowsUsername As String

    ''' <summary>
    ''' The four port fields are Nullable, so a NULL column reads back as no value rather than zero;
    ''' nothing in this class limits them to any port range.
    ''' </summary>
    Private _otSendPort As System.Nullable(Of Integer)

    Private _otReceivePort As System.Nullable(Of Integer)

    Private _emSendPort As System.Nullable(Of Integer)

    Private _emReceivePort As System.Nullable(Of Integer)

    Private _IPAddress As String

    Private _EmployeeID As System.Nullable(Of Integer)

#Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
#End Region
    ''' <summary>
    ''' OnCreated runs after base construction as a hook for another part of this partial class; if
    ''' no part implements it, Visual Basic drops the call.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        OnCreated()
    End Sub

    ''' <summary>
    ''' IDENTITY key: the database assigns it on insert, and AutoSync.OnInsert copies the new value
    ''' back into _NetworkConfigID after submit, so a new object holds 0 until then.
    ''' </summary>
    <Column(Storage:="_NetworkConfigID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property NetworkConfigID() As Integer
        Get
            Return Me._NetworkConfigID
        End Get
        Set(ByVal value As Integer)
            ' Equal values return without any events, so reassigning the current value never marks
            ' the entity as changed.
            If ((Me._NetworkConfigID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._NetworkConfigID = value
                Me.SendPropertyChanged("NetworkConfigID")
            End If
        End Set
    End Property

    <Column(Storage:="_WindowsUsername", DbType:="NVarChar(50)")> _
    Public Property WindowsUsername() As String
        Get
            Return Me._WindowsUsername
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side without throwing; the
            ' NVarChar(50) limit is not checked here, so an over-long name fails only when the
            ' database receives it.
            If (String.Equals(Me._WindowsUsername, value) = False) Then
                Me.SendPropertyChanging()
                Me._WindowsUsername = value
                Me.SendPropertyChanged("WindowsUsername")
            End If
        End Set
    End Property

    <Column(Storage:="_otSendPort", DbType:="Int")> _
    Public Property otSendPort() As System.Nullable(Of Integer)
        Get
            Return Me._otSendPort
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Equals treats two empty values as equal and an empty value as unequal to
            ' any number: Nothing then 5 raises both events, Nothing then Nothing raises none.
            If (Me._otSendPort.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._otSendPort = value
                Me.SendPropertyChanged("otSendPort")
            End If
        End Set
    End Property

    <Column(Storage:="_otReceivePort", DbType:="Int")> _
    Public Property otReceivePort() As System.Nullable(Of Integer)
        Get
            Return Me._otReceivePort
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._otReceivePort.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._otReceivePort = value
                Me.SendPropertyChanged("otReceivePort")
            End If
        End Set
    End Property

    <Column(Storage:="_emSendPort", DbType:="Int")> _
    Public Property emSendPort() As System.Nullable(Of Integer)
        Get
            Return Me._emSendPort
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._emSendPort.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._emSendPort = value
                Me.SendPropertyChanged("emSendPort")
            End If
        End Set
    End Property

    <Column(Storage:="_emReceivePort", DbType:="Int")> _
    Public Property emReceivePort() As System.Nullable(Of Integer)
        Get
            Return Me._emReceivePort
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._emReceivePort.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._emReceivePort = value
                Me.SendPropertyChanged("emReceivePort")
            End If
        End Set
    End Property

    <Column(Storage:="_IPAddress", DbType:="NVarChar(50)")> _
    Public Property IPAddress() As String
        Get
            Return Me._IPAddress
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._IPAddress, value) = False) Then
                Me.SendPropertyChanging()
                Me._IPAddress = value
                Me.SendPropertyChanged("IPAddress")
            End If
        End Set
    End Property

    <Column(Storage:="_EmployeeID", DbType:="Int")> _
    Public Property EmployeeID() As System.Nullable(Of Integer)
        Get
            Return Me._EmployeeID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._EmployeeID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._EmployeeID = value
                Me.SendPropertyChanged("EmployeeID")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raises PropertyChanging only when a handler is attached; PropertyChangingEvent is the hidden
    ''' delegate field Visual Basic creates for the event.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Runs after the backing field is written, passing the property's name so listeners know which
    ''' value to read again.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
