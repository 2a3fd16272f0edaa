Imports System.Data.Linq

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.NetworkConfig")>  _
Public Class NetworkConfig
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _NetworkConfigID As Integer
	
	Private _WindowsUsername As String
	
	Private _otSendPort As System.Nullable(Of Integer)
	
	Private _otReceivePort As System.Nullable(Of Short)
	
	Private _emSendPort As System.Nullable(Of Integer)
	
	Private _emReceivePort As System.Nullable(Of Short)
	
	Private _IPAddress As String
	
	Private _EmployeeID As System.Nullable(Of Integer)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NetworkConfigID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property NetworkConfigID() As Integer
		Get
			Return Me._NetworkConfigID
		End Get
		Set
			If ((Me._NetworkConfigID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._NetworkConfigID = value
				Me.SendPropertyChanged("NetworkConfigID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_WindowsUsername", DbType:="NVarChar(50)")>  _
	Public Property WindowsUsername() As String
		Get
			Return Me._WindowsUsername
		End Get
		Set
			If (String.Equals(Me._WindowsUsername, value) = false) Then
				Me.SendPropertyChanging
				Me._WindowsUsername = value
				Me.SendPropertyChanged("WindowsUsername")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_otSendPort", DbType:="Int")>  _
	Public Property otSendPort() As System.Nullable(Of Integer)
		Get
			Return Me._otSendPort
		End Get
		Set
			If (Me._otSendPort.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._otSendPort = value
				Me.SendPropertyChanged("otSendPort")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_otReceivePort", DbType:="SmallInt")>  _
	Public Property otReceivePort() As System.Nullable(Of Short)
		Get
			Return Me._otReceivePort
		End Get
		Set
			If (Me._otReceivePort.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._otReceivePort = value
				Me.SendPropertyChanged("otReceivePort")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_emSendPort", DbType:="Int")>  _
	Public Property emSendPort() As System.Nullable(Of Integer)
		Get
			Return Me._emSendPort
		End Get
		Set
			If (Me._emSendPort.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._emSendPort = value
				Me.SendPropertyChanged("emSendPort")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_emReceivePort", DbType:="SmallInt")>  _
	Public Property emReceivePort() As System.Nullable(Of Short)
		Get
			Return Me._emReceivePort
		End Get
		Set
			If (Me._emReceivePort.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._emReceivePort = value
				Me.SendPropertyChanged("emReceivePort")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IPAddress", DbType:="NVarChar(50)")>  _
	Public Property IPAddress() As String
		Get
			Return Me._IPAddress
		End Get
		Set
			If (String.Equals(Me._IPAddress, value) = false) Then
				Me.SendPropertyChanging
				Me._IPAddress = value
				Me.SendPropertyChanged("IPAddress")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EmployeeID", DbType:="Int")>  _
	Public Property EmployeeID() As System.Nullable(Of Integer)
		Get
			Return Me._EmployeeID
		End Get
		Set
			If (Me._EmployeeID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._EmployeeID = value
				Me.SendPropertyChanged("EmployeeID")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
