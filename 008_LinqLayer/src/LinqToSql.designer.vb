Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblProjectDescriptions")>  _
Public Class tblProjectDescription
	Inherits Object
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _fldProjectID As Integer
	
	Private _ProjectDesc As String
	
	Private _fldProjectAlias As String
	
	Private _fldProjectContactID As System.Nullable(Of Integer)
	
	Private _fldProjectNumber As System.Nullable(Of Integer)
	
	Private _fldProjectYear As System.Nullable(Of Integer)
	
	Private _fldProjectCompleted As System.Nullable(Of Boolean)
	
	Private _fldProjectDescription As String
	
	Private _fldBillingDesc As String
	
	Private _tblProject As EntityRef(Of tblProject)
	
	Public Sub New()
		MyBase.New
		Me._tblProject = CType(Nothing,EntityRef(Of tblProject))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property fldProjectID() As Integer
		Get
			Return Me._fldProjectID
		End Get
		Set
			If ((Me._fldProjectID = value)  _
						= false) Then
				If (Me._tblProject.HasLoadedOrAssignedValue = true) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._fldProjectID = value
				Me.SendPropertyChanged("fldProjectID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectDesc", DbType:="NVarChar(255)")>  _
	Public Property ProjectDesc() As String
		Get
			Return Me._ProjectDesc
		End Get
		Set
			If (String.Equals(Me._ProjectDesc, value) = false) Then
				Me.SendPropertyChanging
				Me._ProjectDesc = value
				Me.SendPropertyChanged("ProjectDesc")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectAlias", DbType:="NVarChar(50)")>  _
	Public Property fldProjectAlias() As String
		Get
			Return Me._fldProjectAlias
		End Get
		Set
			If (String.Equals(Me._fldProjectAlias, value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectAlias = value
				Me.SendPropertyChanged("fldProjectAlias")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectContactID", DbType:="Int")>  _
	Public Property fldProjectContactID() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectContactID
		End Get
		Set
			If (Me._fldProjectContactID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectContactID = value
				Me.SendPropertyChanged("fldProjectContactID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectNumber", DbType:="Int")>  _
	Public Property fldProjectNumber() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectNumber
		End Get
		Set
			If (Me._fldProjectNumber.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectNumber = value
				Me.SendPropertyChanged("fldProjectNumber")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectYear", DbType:="Int")>  _
	Public Property fldProjectYear() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectYear
		End Get
		Set
			If (Me._fldProjectYear.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectYear = value
				Me.SendPropertyChanged("fldProjectYear")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectCompleted", DbType:="Bit")>  _
	Public Property fldProjectCompleted() As System.Nullable(Of Boolean)
		Get
			Return Me._fldProjectCompleted
		End Get
		Set
			If (Me._fldProjectCompleted.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectCompleted = value
				Me.SendPropertyChanged("fldProjectCompleted")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectDescription", DbType:="NVarChar(255)")>  _
	Public Property fldProjectDescription() As String
		Get
			Return Me._fldProjectDescription
		End Get
		Set
			If (String.Equals(Me._fldProjectDescription, value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectDescription = value
				Me.SendPropertyChanged("fldProjectDescription")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBillingDesc", DbType:="NVarChar(MAX)")>  _
	Public Property fldBillingDesc() As String
		Get
			Return Me._fldBillingDesc
		End Get
		Set
			If (String.Equals(Me._fldBillingDesc, value) = false) Then
				Me.SendPropertyChanging
				Me._fldBillingDesc = value
				Me.SendPropertyChanged("fldBillingDesc")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblProject_tblProjectDescription", Storage:="_tblProject", ThisKey:="fldProjectID", OtherKey:="fldProjectID", IsForeignKey:=true)>  _
	Public Property tblProject() As tblProject
		Get
			Return Me._tblProject.Entity
		End Get
		Set
			Dim previousValue As tblProject = Me._tblProject.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tblProject.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._tblProject.Entity = Nothing
					previousValue.tblProjectDescriptions = Nothing
				End If
				Me._tblProject.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.tblProjectDescriptions = Me
					Me._fldProjectID = value.fldProjectID
				Else
					Me._fldProjectID = CType(Nothing,Integer)
				End If
				Me.SendPropertyChanged("tblProject")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblProjectNotes")>  _
Public Class tblProjectNote
	Inherits Object
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _fldProjectNoteID As Integer
	
	Private _fldProjectNoteProjectID As System.Nullable(Of Integer)
	
	Private _fldProjectNoteText As String
	
	Private _fldProjectNotePrint As System.Nullable(Of Boolean)
	
	Private _fldProjectNoteDate As System.Nullable(Of Date)
	
	Private _fldProjectNoteTime As System.Nullable(Of Date)
	
	Private _fldProjectNoteEmployeeID As System.Nullable(Of Integer)
	
	Private _fldProjectNoteEstimate As System.Nullable(Of Boolean)
	
	Private _SSMA_TimeStamp As System.Data.Linq.Binary
	
	Private _tblProject As EntityRef(Of tblProject)
	
	Public Sub New()
		MyBase.New
		Me._tblProject = CType(Nothing,EntityRef(Of tblProject))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectNoteID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectNoteID() As Integer
		Get
			Return Me._fldProjectNoteID
		End Get
		Set
			If ((Me._fldProjectNoteID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._fldProjectNoteID = value
				Me.SendPropertyChanged("fldProjectNoteID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectNoteProjectID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectNoteProjectID() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectNoteProjectID
		End Get
		Set
			If (Me._fldProjectNoteProjectID.Equals(value) = false) Then
				If (Me._tblProject.HasLoadedOrAssignedValue = true) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._fldProjectNoteProjectID = value
				Me.SendPropertyChanged("fldProjectNoteProjectID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectNoteText", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectNoteText() As String
		Get
			Return Me._fldProjectNoteText
		End Get
		Set
			If (String.Equals(Me._fldProjectNoteText, value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectNoteText = value
				Me.SendPropertyChanged("fldProjectNoteText")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectNotePrint", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectNotePrint() As System.Nullable(Of Boolean)
		Get
			Return Me._fldProjectNotePrint
		End Get
		Set
			If (Me._fldProjectNotePrint.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectNotePrint = value
				Me.SendPropertyChanged("fldProjectNotePrint")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectNoteDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectNoteDate() As System.Nullable(Of Date)
		Get
			Return Me._fldProjectNoteDate
		End Get
		Set
			If (Me._fldProjectNoteDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectNoteDate = value
				Me.SendPropertyChanged("fldProjectNoteDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectNoteTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectNoteTime() As System.Nullable(Of Date)
		Get
			Return Me._fldProjectNoteTime
		End Get
		Set
			If (Me._fldProjectNoteTime.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectNoteTime = value
				Me.SendPropertyChanged("fldProjectNoteTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectNoteEmployeeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectNoteEmployeeID() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectNoteEmployeeID
		End Get
		Set
			If (Me._fldProjectNoteEmployeeID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectNoteEmployeeID = value
				Me.SendPropertyChanged("fldProjectNoteEmployeeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectNoteEstimate", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectNoteEstimate() As System.Nullable(Of Boolean)
		Get
			Return Me._fldProjectNoteEstimate
		End Get
		Set
			If (Me._fldProjectNoteEstimate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectNoteEstimate = value
				Me.SendPropertyChanged("fldProjectNoteEstimate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SSMA_TimeStamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=false, IsDbGenerated:=true, IsVersion:=true, UpdateCheck:=UpdateCheck.Never)>  _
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblProject_tblProjectNote", Storage:="_tblProject", ThisKey:="fldProjectNoteProjectID", OtherKey:="fldProjectID", IsForeignKey:=true)>  _
	Public Property tblProject() As tblProject
		Get
			Return Me._tblProject.Entity
		End Get
		Set
			Dim previousValue As tblProject = Me._tblProject.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tblProject.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._tblProject.Entity = Nothing
					previousValue.tblProjectNotes.Remove(Me)
				End If
				Me._tblProject.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.tblProjectNotes.Add(Me)
					Me._fldProjectNoteProjectID = value.fldProjectID
				Else
					Me._fldProjectNoteProjectID = CType(Nothing, System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("tblProject")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblProjectRates")>  _
Public Class tblProjectRate
	Inherits Object
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _fldProjectRateID As Integer
	
	Private _fldProjectID As System.Nullable(Of Integer)
	
	Private _fldEmployeeID As System.Nullable(Of Integer)
	
	Private _fldWorkCodeID As System.Nullable(Of Integer)
	
	Private _fldStaffRate As System.Nullable(Of Double)
	
	Private _fldClientRate As System.Nullable(Of Double)
	
	Private _SSMA_TimeStamp As System.Data.Linq.Binary
	
	Private _tblProject As EntityRef(Of tblProject)
	
	Public Sub New()
		MyBase.New
		Me._tblProject = CType(Nothing,EntityRef(Of tblProject))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectRateID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectRateID() As Integer
		Get
			Return Me._fldProjectRateID
		End Get
		Set
			If ((Me._fldProjectRateID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._fldProjectRateID = value
				Me.SendPropertyChanged("fldProjectRateID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldProjectID() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectID
		End Get
		Set
			If (Me._fldProjectID.Equals(value) = false) Then
				If (Me._tblProject.HasLoadedOrAssignedValue = true) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._fldProjectID = value
				Me.SendPropertyChanged("fldProjectID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmployeeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldEmployeeID() As System.Nullable(Of Integer)
		Get
			Return Me._fldEmployeeID
		End Get
		Set
			If (Me._fldEmployeeID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldEmployeeID = value
				Me.SendPropertyChanged("fldEmployeeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldWorkCodeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldWorkCodeID() As System.Nullable(Of Integer)
		Get
			Return Me._fldWorkCodeID
		End Get
		Set
			If (Me._fldWorkCodeID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldWorkCodeID = value
				Me.SendPropertyChanged("fldWorkCodeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStaffRate", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldStaffRate() As System.Nullable(Of Double)
		Get
			Return Me._fldStaffRate
		End Get
		Set
			If (Me._fldStaffRate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldStaffRate = value
				Me.SendPropertyChanged("fldStaffRate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldClientRate", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldClientRate() As System.Nullable(Of Double)
		Get
			Return Me._fldClientRate
		End Get
		Set
			If (Me._fldClientRate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldClientRate = value
				Me.SendPropertyChanged("fldClientRate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SSMA_TimeStamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=false, IsDbGenerated:=true, IsVersion:=true, UpdateCheck:=UpdateCheck.Never)>  _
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblProject_tblProjectRate", Storage:="_tblProject", ThisKey:="fldProjectID", OtherKey:="fldProjectID", IsForeignKey:=true)>  _
	Public Property tblProject() As tblProject
		Get
			Return Me._tblProject.Entity
		End Get
		Set
			Dim previousValue As tblProject = Me._tblProject.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tblProject.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._tblProject.Entity = Nothing
					previousValue.tblProjectRates.Remove(Me)
				End If
				Me._tblProject.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.tblProjectRates.Add(Me)
					Me._fldProjectID = value.fldProjectID
				Else
					Me._fldProjectID = CType(Nothing, System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("tblProject")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
