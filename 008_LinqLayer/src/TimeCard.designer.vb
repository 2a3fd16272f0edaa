Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions



''' <summary>
''' TimeCardExpense Record Implementation.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblTimeCardExpense")>  _
Public Class tblTimeCardExpense
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _fldTCExpenseID As Integer
	
	Private _fldTCExpenseTimeCardID As System.Nullable(Of Integer)
	
	Private _fldTCExpenseDesc As String
	
	Private _fldTCExpenseAmount As System.Nullable(Of Decimal)
	
	Private _fldTCExpenseCodeID As System.Nullable(Of Integer)
	
	Private _fldTCExpenseBillable As System.Nullable(Of Boolean)
	
	Private _fldTCExpenseReimburse As System.Nullable(Of Boolean)
	
	Private _fldTCExpenseInvoiceCodeID As System.Nullable(Of Integer)
	
	Private _SSMA_TimeStamp As System.Data.Linq.Binary
	
	Private _tblTimeCard As EntityRef(Of tblTimeCard)
	
	Private _valTblTimeCardExpenseCode As EntityRef(Of valTblTimeCardExpenseCode)
	
	Public Sub New()
		MyBase.New
		Me._tblTimeCard = New EntityRef(Of tblTimeCard)()
		Me._valTblTimeCardExpenseCode = New EntityRef(Of valTblTimeCardExpenseCode)()
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTCExpenseID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldTCExpenseID() As Integer
		Get
			Return Me._fldTCExpenseID
		End Get
		Set
			If ((Me._fldTCExpenseID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._fldTCExpenseID = value
				Me.SendPropertyChanged("fldTCExpenseID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTCExpenseTimeCardID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldTCExpenseTimeCardID() As System.Nullable(Of Integer)
		Get
			Return Me._fldTCExpenseTimeCardID
		End Get
		Set
			If (Me._fldTCExpenseTimeCardID.Equals(value) = false) Then
				If Me._tblTimeCard.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._fldTCExpenseTimeCardID = value
				Me.SendPropertyChanged("fldTCExpenseTimeCardID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTCExpenseDesc", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldTCExpenseDesc() As String
		Get
			Return Me._fldTCExpenseDesc
		End Get
		Set
			If (String.Equals(Me._fldTCExpenseDesc, value) = false) Then
				Me.SendPropertyChanging
				Me._fldTCExpenseDesc = value
				Me.SendPropertyChanged("fldTCExpenseDesc")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTCExpenseAmount", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldTCExpenseAmount() As System.Nullable(Of Decimal)
		Get
			Return Me._fldTCExpenseAmount
		End Get
		Set
			If (Me._fldTCExpenseAmount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldTCExpenseAmount = value
				Me.SendPropertyChanged("fldTCExpenseAmount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTCExpenseCodeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldTCExpenseCodeID() As System.Nullable(Of Integer)
		Get
			Return Me._fldTCExpenseCodeID
		End Get
		Set
			If (Me._fldTCExpenseCodeID.Equals(value) = false) Then
				If Me._valTblTimeCardExpenseCode.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._fldTCExpenseCodeID = value
				Me.SendPropertyChanged("fldTCExpenseCodeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTCExpenseBillable", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldTCExpenseBillable() As System.Nullable(Of Boolean)
		Get
			Return Me._fldTCExpenseBillable
		End Get
		Set
			If (Me._fldTCExpenseBillable.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldTCExpenseBillable = value
				Me.SendPropertyChanged("fldTCExpenseBillable")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTCExpenseReimburse", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldTCExpenseReimburse() As System.Nullable(Of Boolean)
		Get
			Return Me._fldTCExpenseReimburse
		End Get
		Set
			If (Me._fldTCExpenseReimburse.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldTCExpenseReimburse = value
				Me.SendPropertyChanged("fldTCExpenseReimburse")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTCExpenseInvoiceCodeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldTCExpenseInvoiceCodeID() As System.Nullable(Of Integer)
		Get
			Return Me._fldTCExpenseInvoiceCodeID
		End Get
		Set
			If (Me._fldTCExpenseInvoiceCodeID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldTCExpenseInvoiceCodeID = value
				Me.SendPropertyChanged("fldTCExpenseInvoiceCodeID")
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblTimeCard_tblTimeCardExpense", Storage:="_tblTimeCard", ThisKey:="fldTCExpenseTimeCardID", OtherKey:="fldTimeCardID", IsForeignKey:=true)>  _
	Public Property tblTimeCard() As tblTimeCard
		Get
			Return Me._tblTimeCard.Entity
		End Get
		Set
			Dim previousValue As tblTimeCard = Me._tblTimeCard.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tblTimeCard.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (previousValue IsNot Nothing) Then
					Me._tblTimeCard.Entity = Nothing
					previousValue.tblTimeCardExpenses.Remove(Me)
				End If
				Me._tblTimeCard.Entity = value
				If (value IsNot Nothing) Then
					value.tblTimeCardExpenses.Add(Me)
					Me._fldTCExpenseTimeCardID = CType(value.fldTimeCardID,Integer)
				Else
					Me._fldTCExpenseTimeCardID = Nothing
				End If
				Me.SendPropertyChanged("tblTimeCard")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="valTblTimeCardExpenseCode_tblTimeCardExpense", Storage:="_valTblTimeCardExpenseCode", ThisKey:="fldTCExpenseCodeID", OtherKey:="fldTCExpenseCodeID", IsForeignKey:=true)>  _
	Public Property valTblTimeCardExpenseCode() As valTblTimeCardExpenseCode
		Get
			Return Me._valTblTimeCardExpenseCode.Entity
		End Get
		Set
			Dim previousValue As valTblTimeCardExpenseCode = Me._valTblTimeCardExpenseCode.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._valTblTimeCardExpenseCode.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (previousValue IsNot Nothing) Then
					Me._valTblTimeCardExpenseCode.Entity = Nothing
					previousValue.tblTimeCardExpenses.Remove(Me)
				End If
				Me._valTblTimeCardExpenseCode.Entity = value
				If (value IsNot Nothing) Then
					value.tblTimeCardExpenses.Add(Me)
					Me._fldTCExpenseCodeID = CType(value.fldTCExpenseCodeID,Integer)
				Else
					Me._fldTCExpenseCodeID = Nothing
				End If
				Me.SendPropertyChanged("valTblTimeCardExpenseCode")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' TimeCardMileage Record Implementation.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblTimeCardMileage")>  _
Public Class tblTimeCardMileage
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _fldTCMileageID As Integer
	
	Private _fldTCMileageTimeCardID As System.Nullable(Of Integer)
	
	Private _fldTCMileageStart As System.Nullable(Of Double)
	
	Private _fldTCMileageStop As System.Nullable(Of Double)
	
	Private _fldTCMileageTotal As System.Nullable(Of Double)
	
	Private _fldTCMileageCostPerMile As System.Nullable(Of Decimal)
	
	Private _fldTCMileageFlatRate As System.Nullable(Of Decimal)
	
	Private _fldTCMileageBillable As System.Nullable(Of Boolean)
	
	Private _fldTCMileageReimbursable As System.Nullable(Of Boolean)
	
	Private _fldTCMileageInvoiceCodeID As System.Nullable(Of Integer)
	
	Private _SSMA_TimeStamp As System.Data.Linq.Binary
	
	Private _tblTimeCard As EntityRef(Of tblTimeCard)
	
	Public Sub New()
		MyBase.New
		Me._tblTimeCard = New EntityRef(Of tblTimeCard)()
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTCMileageID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldTCMileageID() As Integer
		Get
			Return Me._fldTCMileageID
		End Get
		Set
			If ((Me._fldTCMileageID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._fldTCMileageID = value
				Me.SendPropertyChanged("fldTCMileageID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTCMileageTimeCardID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldTCMileageTimeCardID() As System.Nullable(Of Integer)
		Get
			Return Me._fldTCMileageTimeCardID
		End Get
		Set
			If (Me._fldTCMileageTimeCardID.Equals(value) = false) Then
				If Me._tblTimeCard.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._fldTCMileageTimeCardID = value
				Me.SendPropertyChanged("fldTCMileageTimeCardID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTCMileageStart", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldTCMileageStart() As System.Nullable(Of Double)
		Get
			Return Me._fldTCMileageStart
		End Get
		Set
			If (Me._fldTCMileageStart.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldTCMileageStart = value
				Me.SendPropertyChanged("fldTCMileageStart")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTCMileageStop", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldTCMileageStop() As System.Nullable(Of Double)
		Get
			Return Me._fldTCMileageStop
		End Get
		Set
			If (Me._fldTCMileageStop.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldTCMileageStop = value
				Me.SendPropertyChanged("fldTCMileageStop")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTCMileageTotal", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldTCMileageTotal() As System.Nullable(Of Double)
		Get
			Return Me._fldTCMileageTotal
		End Get
		Set
			If (Me._fldTCMileageTotal.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldTCMileageTotal = value
				Me.SendPropertyChanged("fldTCMileageTotal")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTCMileageCostPerMile", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldTCMileageCostPerMile() As System.Nullable(Of Decimal)
		Get
			Return Me._fldTCMileageCostPerMile
		End Get
		Set
			If (Me._fldTCMileageCostPerMile.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldTCMileageCostPerMile = value
				Me.SendPropertyChanged("fldTCMileageCostPerMile")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTCMileageFlatRate", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldTCMileageFlatRate() As System.Nullable(Of Decimal)
		Get
			Return Me._fldTCMileageFlatRate
		End Get
		Set
			If (Me._fldTCMileageFlatRate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldTCMileageFlatRate = value
				Me.SendPropertyChanged("fldTCMileageFlatRate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTCMileageBillable", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldTCMileageBillable() As System.Nullable(Of Boolean)
		Get
			Return Me._fldTCMileageBillable
		End Get
		Set
			If (Me._fldTCMileageBillable.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldTCMileageBillable = value
				Me.SendPropertyChanged("fldTCMileageBillable")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTCMileageReimbursable", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldTCMileageReimbursable() As System.Nullable(Of Boolean)
		Get
			Return Me._fldTCMileageReimbursable
		End Get
		Set
			If (Me._fldTCMileageReimbursable.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldTCMileageReimbursable = value
				Me.SendPropertyChanged("fldTCMileageReimbursable")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTCMileageInvoiceCodeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property fldTCMileageInvoiceCodeID() As System.Nullable(Of Integer)
		Get
			Return Me._fldTCMileageInvoiceCodeID
		End Get
		Set
			If (Me._fldTCMileageInvoiceCodeID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._fldTCMileageInvoiceCodeID = value
				Me.SendPropertyChanged("fldTCMileageInvoiceCodeID")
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblTimeCard_tblTimeCardMileage", Storage:="_tblTimeCard", ThisKey:="fldTCMileageTimeCardID", OtherKey:="fldTimeCardID", IsForeignKey:=true)>  _
	Public Property tblTimeCard() As tblTimeCard
		Get
			Return Me._tblTimeCard.Entity
		End Get
		Set
			Dim previousValue As tblTimeCard = Me._tblTimeCard.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._tblTimeCard.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (previousValue IsNot Nothing) Then
					Me._tblTimeCard.Entity = Nothing
					previousValue.tblTimeCardMileages.Remove(Me)
				End If
				Me._tblTimeCard.Entity = value
				If (value IsNot Nothing) Then
					value.tblTimeCardMileages.Add(Me)
					Me._fldTCMileageTimeCardID = CType(value.fldTimeCardID,Integer)
				Else
					Me._fldTCMileageTimeCardID = Nothing
				End If
				Me.SendPropertyChanged("tblTimeCard")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
