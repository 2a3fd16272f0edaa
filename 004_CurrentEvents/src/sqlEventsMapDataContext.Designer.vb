Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="OfficeToolsPro")>  _
Public Class sqlEventsMapDataContext
	Inherits System.Data.Linq.DataContext
	
	Private Shared mappingSource As System.Data.Linq.Mapping.MappingSource = New System.Data.Linq.Mapping.AttributeMappingSource
	
	Public Sub New()
		MyBase.New(Global.CurrentEvents.My.MySettings.Default.OfficeToolsProConnectionString, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As String, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public Sub New(ByVal connection As System.Data.IDbConnection, ByVal mappingSource As System.Data.Linq.Mapping.MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	Public ReadOnly Property tblContacts() As System.Data.Linq.Table(Of tblContact)
		Get
			Return Me.GetTable(Of tblContact)
		End Get
	End Property
	
	Public ReadOnly Property tblCurrentEvents() As System.Data.Linq.Table(Of tblCurrentEvent)
		Get
			Return Me.GetTable(Of tblCurrentEvent)
		End Get
	End Property
	
	Public ReadOnly Property tblEmployees() As System.Data.Linq.Table(Of tblEmployee)
		Get
			Return Me.GetTable(Of tblEmployee)
		End Get
	End Property
End Class
