<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblInvoiceDepartmentDescriptions")>  _
Public Class tblInvoiceDepartmentDescription
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	
	Private _fldInvoiceDepartmentDescriptionID As Integer
	
	Private _fldInvoiceID As Integer
	
	Private _fldDepartmentID As Integer
	
	Private _fldDepartmentDescription As String
	
	Private _fldDepartmentOverride As System.Nullable(Of Decimal)
	
	Private _SSMA_TimeStamp As System.Data.Linq.Binary
	
	Private _tblInvoice As System.Data.Linq.EntityRef(Of tblInvoice)
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Public Sub New()
		MyBase.New
		Me._tblInvoice = New System.Data.Linq.EntityRef(Of tblInvoice)()
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDepartmentDescriptionID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.Always, DbType:="Int NOT NULL IDENTITY", IsDbGenerated:=true, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldInvoiceDepartmentDescriptionID() As Integer
		Get
			Return Me._fldInvoiceDepartmentDescriptionID
		End Get
		Set
			If ((Me._fldInvoiceDepartmentDescriptionID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._fldInvoiceDepartmentDescriptionID = value
				Me.SendPropertyChanged("fldInvoiceDepartmentDescriptionID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceID", DbType:="Int NOT NULL", IsPrimaryKey:=true, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldInvoiceID() As Integer
		Get
			Return Me._fldInvoiceID
		End Get
		Set
			If ((Me._fldInvoiceID = value)  _
						= false) Then
				If Me._tblInvoice.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._fldInvoiceID = value
				Me.SendPropertyChanged("fldInvoiceID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDepartmentID", DbType:="Int NOT NULL", IsPrimaryKey:=true, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldDepartmentID() As Integer
		Get
			Return Me._fldDepartmentID
		End Get
		Set
			If ((Me._fldDepartmentID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._fldDepartmentID = value
				Me.SendPropertyChanged("fldDepartmentID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDepartmentDescription", DbType:="NVarChar(MAX)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldDepartmentDescription() As String
		Get
			Return Me._fldDepartmentDescription
		End Get
		Set
			If (String.Equals(Me._fldDepartmentDescription, value) = false) Then
				Me.SendPropertyChanging
				Me._fldDepartmentDescription = value
				Me.SendPropertyChanged("fldDepartmentDescription")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDepartmentOverride", DbType:="Money", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldDepartmentOverride() As System.Nullable(Of Decimal)
		Get
			Return Me._fldDepartmentOverride
		End Get
		Set
			If (Me._fldDepartmentOverride.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldDepartmentOverride = value
				Me.SendPropertyChanged("fldDepartmentOverride")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SSMA_TimeStamp", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=false, IsDbGenerated:=true, IsVersion:=true, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property SSMA_TimeStamp() As System.Data.Linq.Binary
		Get
			Return Me._SSMA_TimeStamp
		End Get
		Set
			If (System.Object.Equals(Me._SSMA_TimeStamp, value) = false) Then
				Me.SendPropertyChanging
				Me._SSMA_TimeStamp = value
				Me.SendPropertyChanged("SSMA_TimeStamp")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblInvoice_tblInvoiceDepartmentDescription", Storage:="_tblInvoice", ThisKey:="fldInvoiceID", OtherKey:="fldInvoiceID", IsForeignKey:=true)>  _
	Public Property tblInvoice() As tblInvoice
		Get
			Return Me._tblInvoice.Entity
		End Get
		Set
			Dim previousValue As tblInvoice = Me._tblInvoice.Entity
			If (System.Object.Equals(previousValue, value)  _
						= false)  _
						OrElse (Me._tblInvoice.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If (previousValue Is Nothing = false) Then
					Me._tblInvoice.Entity = Nothing
					previousValue.tblInvoiceDepartmentDescriptions.Remove(Me)
				End If
				Me._tblInvoice.Entity = value
				If (value Is Nothing = false) Then
					value.tblInvoiceDepartmentDescriptions.Add(Me)
					Me._fldInvoiceID = value.fldInvoiceID
				Else
					Me._fldInvoiceID = CType(Nothing,Integer)
				End If
				Me.SendPropertyChanged("tblInvoice")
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

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblInvoiceFlatRate")>  _
Public Class tblInvoiceFlatRate
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	
	Private _fldInvoiceFlatRateID As Integer
	
	Private _fldInvoiceAmount As System.Nullable(Of Decimal)
	
	Private _fldNumberOfInvoices As System.Nullable(Of Integer)
	
	Private _fldCurrentInvoiceID As System.Nullable(Of Integer)
	
	Private _fldContactID As System.Nullable(Of Integer)
	
	Private _fldStartingDate As System.Nullable(Of Date)
	
	Private _fldInterval As System.Nullable(Of Integer)
	
	Private _fldIntervalUnits As String
	
	Private _fldSummaryParagraph As String
	
	Private _fldEnabled As System.Nullable(Of Boolean)
	
	Private _fldInvoiceCount As System.Nullable(Of Integer)
	
	Private _fldCurrentInvoiceDate As System.Nullable(Of Date)
	
	Private _fldNextInvoiceDate As System.Nullable(Of Date)
	
	Private _fldCreate As System.Nullable(Of Boolean)
	
	Private _fldWorkCodeIDs As String
	
	Private _fldProjectID As System.Nullable(Of Integer)
	
	Private _fldIncludeWip As System.Nullable(Of Boolean)
	
	Private _fldIncludeRemainingWip As System.Nullable(Of Boolean)
	
	Private _fldContactIDs As String
	
	Private _fldWaitDays As System.Nullable(Of Integer)
	
	Private _fldDescription As String
	
	Private _fldGLID As System.Nullable(Of Integer)
	
	Private _SSMA_TimeStamp As System.Data.Linq.Binary
	
	Private _fldFlatRateWorkCode As System.Nullable(Of Integer)
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceFlatRateID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldInvoiceFlatRateID() As Integer
		Get
			Return Me._fldInvoiceFlatRateID
		End Get
		Set
			If ((Me._fldInvoiceFlatRateID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._fldInvoiceFlatRateID = value
				Me.SendPropertyChanged("fldInvoiceFlatRateID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceAmount", DbType:="Money", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldInvoiceAmount() As System.Nullable(Of Decimal)
		Get
			Return Me._fldInvoiceAmount
		End Get
		Set
			If (Me._fldInvoiceAmount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldInvoiceAmount = value
				Me.SendPropertyChanged("fldInvoiceAmount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldNumberOfInvoices", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldNumberOfInvoices() As System.Nullable(Of Integer)
		Get
			Return Me._fldNumberOfInvoices
		End Get
		Set
			If (Me._fldNumberOfInvoices.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldNumberOfInvoices = value
				Me.SendPropertyChanged("fldNumberOfInvoices")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCurrentInvoiceID", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldCurrentInvoiceID() As System.Nullable(Of Integer)
		Get
			Return Me._fldCurrentInvoiceID
		End Get
		Set
			If (Me._fldCurrentInvoiceID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldCurrentInvoiceID = value
				Me.SendPropertyChanged("fldCurrentInvoiceID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactID", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldContactID() As System.Nullable(Of Integer)
		Get
			Return Me._fldContactID
		End Get
		Set
			If (Me._fldContactID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldContactID = value
				Me.SendPropertyChanged("fldContactID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStartingDate", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldStartingDate() As System.Nullable(Of Date)
		Get
			Return Me._fldStartingDate
		End Get
		Set
			If (Me._fldStartingDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldStartingDate = value
				Me.SendPropertyChanged("fldStartingDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInterval", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldInterval() As System.Nullable(Of Integer)
		Get
			Return Me._fldInterval
		End Get
		Set
			If (Me._fldInterval.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldInterval = value
				Me.SendPropertyChanged("fldInterval")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldIntervalUnits", DbType:="NVarChar(3)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldIntervalUnits() As String
		Get
			Return Me._fldIntervalUnits
		End Get
		Set
			If (String.Equals(Me._fldIntervalUnits, value) = false) Then
				Me.SendPropertyChanging
				Me._fldIntervalUnits = value
				Me.SendPropertyChanged("fldIntervalUnits")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSummaryParagraph", DbType:="NVarChar(MAX)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldSummaryParagraph() As String
		Get
			Return Me._fldSummaryParagraph
		End Get
		Set
			If (String.Equals(Me._fldSummaryParagraph, value) = false) Then
				Me.SendPropertyChanging
				Me._fldSummaryParagraph = value
				Me.SendPropertyChanged("fldSummaryParagraph")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEnabled", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldEnabled() As System.Nullable(Of Boolean)
		Get
			Return Me._fldEnabled
		End Get
		Set
			If (Me._fldEnabled.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldEnabled = value
				Me.SendPropertyChanged("fldEnabled")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceCount", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldInvoiceCount() As System.Nullable(Of Integer)
		Get
			Return Me._fldInvoiceCount
		End Get
		Set
			If (Me._fldInvoiceCount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldInvoiceCount = value
				Me.SendPropertyChanged("fldInvoiceCount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCurrentInvoiceDate", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldCurrentInvoiceDate() As System.Nullable(Of Date)
		Get
			Return Me._fldCurrentInvoiceDate
		End Get
		Set
			If (Me._fldCurrentInvoiceDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldCurrentInvoiceDate = value
				Me.SendPropertyChanged("fldCurrentInvoiceDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldNextInvoiceDate", DbType:="DateTime", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldNextInvoiceDate() As System.Nullable(Of Date)
		Get
			Return Me._fldNextInvoiceDate
		End Get
		Set
			If (Me._fldNextInvoiceDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldNextInvoiceDate = value
				Me.SendPropertyChanged("fldNextInvoiceDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCreate", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldCreate() As System.Nullable(Of Boolean)
		Get
			Return Me._fldCreate
		End Get
		Set
			If (Me._fldCreate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldCreate = value
				Me.SendPropertyChanged("fldCreate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldWorkCodeIDs", DbType:="NVarChar(255)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldWorkCodeIDs() As String
		Get
			Return Me._fldWorkCodeIDs
		End Get
		Set
			If (String.Equals(Me._fldWorkCodeIDs, value) = false) Then
				Me.SendPropertyChanging
				Me._fldWorkCodeIDs = value
				Me.SendPropertyChanged("fldWorkCodeIDs")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectID", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldProjectID() As System.Nullable(Of Integer)
		Get
			Return Me._fldProjectID
		End Get
		Set
			If (Me._fldProjectID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldProjectID = value
				Me.SendPropertyChanged("fldProjectID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldIncludeWip", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldIncludeWip() As System.Nullable(Of Boolean)
		Get
			Return Me._fldIncludeWip
		End Get
		Set
			If (Me._fldIncludeWip.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldIncludeWip = value
				Me.SendPropertyChanged("fldIncludeWip")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldIncludeRemainingWip", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldIncludeRemainingWip() As System.Nullable(Of Boolean)
		Get
			Return Me._fldIncludeRemainingWip
		End Get
		Set
			If (Me._fldIncludeRemainingWip.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldIncludeRemainingWip = value
				Me.SendPropertyChanged("fldIncludeRemainingWip")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactIDs", DbType:="NVarChar(255)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldContactIDs() As String
		Get
			Return Me._fldContactIDs
		End Get
		Set
			If (String.Equals(Me._fldContactIDs, value) = false) Then
				Me.SendPropertyChanging
				Me._fldContactIDs = value
				Me.SendPropertyChanged("fldContactIDs")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldWaitDays", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldWaitDays() As System.Nullable(Of Integer)
		Get
			Return Me._fldWaitDays
		End Get
		Set
			If (Me._fldWaitDays.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldWaitDays = value
				Me.SendPropertyChanged("fldWaitDays")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDescription", DbType:="NVarChar(MAX)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldDescription() As String
		Get
			Return Me._fldDescription
		End Get
		Set
			If (String.Equals(Me._fldDescription, value) = false) Then
				Me.SendPropertyChanging
				Me._fldDescription = value
				Me.SendPropertyChanged("fldDescription")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldGLID", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldGLID() As System.Nullable(Of Integer)
		Get
			Return Me._fldGLID
		End Get
		Set
			If (Me._fldGLID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldGLID = value
				Me.SendPropertyChanged("fldGLID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SSMA_TimeStamp", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=false, IsDbGenerated:=true, IsVersion:=true, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property SSMA_TimeStamp() As System.Data.Linq.Binary
		Get
			Return Me._SSMA_TimeStamp
		End Get
		Set
			If (System.Object.Equals(Me._SSMA_TimeStamp, value) = false) Then
				Me.SendPropertyChanging
				Me._SSMA_TimeStamp = value
				Me.SendPropertyChanged("SSMA_TimeStamp")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldFlatRateWorkCode", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property fldFlatRateWorkCode() As System.Nullable(Of Integer)
		Get
			Return Me._fldFlatRateWorkCode
		End Get
		Set
			If (Me._fldFlatRateWorkCode.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldFlatRateWorkCode = value
				Me.SendPropertyChanged("fldFlatRateWorkCode")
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
