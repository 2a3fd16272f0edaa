<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.DropFolder")>  _
Public Class DropFolder
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _DropFolderID As Integer
	
	Private _ContactID As System.Nullable(Of Integer)
	
	Private _ClientCode As String
	
	Private _ClientPIN As String
	
	Private _ClientPassword As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DropFolderID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property DropFolderID() As Integer
		Get
			Return Me._DropFolderID
		End Get
		Set
			If ((Me._DropFolderID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._DropFolderID = value
				Me.SendPropertyChanged("DropFolderID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ContactID", DbType:="Int")>  _
	Public Property ContactID() As System.Nullable(Of Integer)
		Get
			Return Me._ContactID
		End Get
		Set
			If (Me._ContactID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ContactID = value
				Me.SendPropertyChanged("ContactID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClientCode", DbType:="NVarChar(15)")>  _
	Public Property ClientCode() As String
		Get
			Return Me._ClientCode
		End Get
		Set
			If (String.Equals(Me._ClientCode, value) = false) Then
				Me.SendPropertyChanging
				Me._ClientCode = value
				Me.SendPropertyChanged("ClientCode")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClientPIN", DbType:="NVarChar(4)")>  _
	Public Property ClientPIN() As String
		Get
			Return Me._ClientPIN
		End Get
		Set
			If (String.Equals(Me._ClientPIN, value) = false) Then
				Me.SendPropertyChanging
				Me._ClientPIN = value
				Me.SendPropertyChanged("ClientPIN")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ClientPassword", DbType:="NVarChar(15)")>  _
	Public Property ClientPassword() As String
		Get
			Return Me._ClientPassword
		End Get
		Set
			If (String.Equals(Me._ClientPassword, value) = false) Then
				Me.SendPropertyChanging
				Me._ClientPassword = value
				Me.SendPropertyChanged("ClientPassword")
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
