Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblProjectAssignStaff")>  _
Public Class tblProjectAssignStaff
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _fldProjectAssignStaffID As Integer
    
    Private _fldProjectID As System.Nullable(Of Integer)
    
    Private _fldEmployeeID As System.Nullable(Of Integer)
    
    Private _fldStaffBudgetHours As System.Nullable(Of Double)
    
    Private _fldStaffBudgetDollars As System.Nullable(Of Decimal)
    
    Private _fldStaffActualHours As System.Nullable(Of Double)
    
    Private _fldStaffActualDollars As System.Nullable(Of Decimal)
    
    Private _fldEstimateRetailDollars As System.Nullable(Of Decimal)
    
    Private _fldActualRetailDollars As System.Nullable(Of Decimal)
    
    Private _fldStaffRate As System.Nullable(Of Decimal)
    
    Private _fldSentToPayable As System.Nullable(Of Boolean)
    
    Private _fldBillID As System.Nullable(Of Integer)
    
    Private _fldBillLineID As System.Nullable(Of Integer)
    
    Private _fldBillDateTime As System.Nullable(Of Date)
    
    Private _SSMA_TimeStamp As System.Data.Linq.Binary
    
    Private _tblProject As EntityRef(Of tblProject)
    
    Public Sub New()
        MyBase.New
        Me._tblProject = CType(Nothing,EntityRef(Of tblProject))
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectAssignStaffID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldProjectAssignStaffID() As Integer
        Get
            Return Me._fldProjectAssignStaffID
        End Get
        Set
            If ((Me._fldProjectAssignStaffID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldProjectAssignStaffID = value
                Me.SendPropertyChanged("fldProjectAssignStaffID")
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
                If Me._tblProject.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStaffBudgetHours", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldStaffBudgetHours() As System.Nullable(Of Double)
        Get
            Return Me._fldStaffBudgetHours
        End Get
        Set
            If (Me._fldStaffBudgetHours.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldStaffBudgetHours = value
                Me.SendPropertyChanged("fldStaffBudgetHours")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStaffBudgetDollars", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldStaffBudgetDollars() As System.Nullable(Of Decimal)
        Get
            Return Me._fldStaffBudgetDollars
        End Get
        Set
            If (Me._fldStaffBudgetDollars.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldStaffBudgetDollars = value
                Me.SendPropertyChanged("fldStaffBudgetDollars")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStaffActualHours", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldStaffActualHours() As System.Nullable(Of Double)
        Get
            Return Me._fldStaffActualHours
        End Get
        Set
            If (Me._fldStaffActualHours.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldStaffActualHours = value
                Me.SendPropertyChanged("fldStaffActualHours")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStaffActualDollars", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldStaffActualDollars() As System.Nullable(Of Decimal)
        Get
            Return Me._fldStaffActualDollars
        End Get
        Set
            If (Me._fldStaffActualDollars.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldStaffActualDollars = value
                Me.SendPropertyChanged("fldStaffActualDollars")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEstimateRetailDollars", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldEstimateRetailDollars() As System.Nullable(Of Decimal)
        Get
            Return Me._fldEstimateRetailDollars
        End Get
        Set
            If (Me._fldEstimateRetailDollars.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldEstimateRetailDollars = value
                Me.SendPropertyChanged("fldEstimateRetailDollars")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldActualRetailDollars", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldActualRetailDollars() As System.Nullable(Of Decimal)
        Get
            Return Me._fldActualRetailDollars
        End Get
        Set
            If (Me._fldActualRetailDollars.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldActualRetailDollars = value
                Me.SendPropertyChanged("fldActualRetailDollars")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStaffRate", DbType:="Money", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldStaffRate() As System.Nullable(Of Decimal)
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSentToPayable", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldSentToPayable() As System.Nullable(Of Boolean)
        Get
            Return Me._fldSentToPayable
        End Get
        Set
            If (Me._fldSentToPayable.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldSentToPayable = value
                Me.SendPropertyChanged("fldSentToPayable")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBillID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldBillID() As System.Nullable(Of Integer)
        Get
            Return Me._fldBillID
        End Get
        Set
            If (Me._fldBillID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldBillID = value
                Me.SendPropertyChanged("fldBillID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBillLineID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldBillLineID() As System.Nullable(Of Integer)
        Get
            Return Me._fldBillLineID
        End Get
        Set
            If (Me._fldBillLineID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldBillLineID = value
                Me.SendPropertyChanged("fldBillLineID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldBillDateTime", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldBillDateTime() As System.Nullable(Of Date)
        Get
            Return Me._fldBillDateTime
        End Get
        Set
            If (Me._fldBillDateTime.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldBillDateTime = value
                Me.SendPropertyChanged("fldBillDateTime")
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
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblProject_tblProjectAssignStaff", Storage:="_tblProject", ThisKey:="fldProjectID", OtherKey:="fldProjectID", IsForeignKey:=true)>  _
    Public Property tblProject() As tblProject
        Get
            Return Me._tblProject.Entity
        End Get
        Set
            Dim previousValue As tblProject = Me._tblProject.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._tblProject.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._tblProject.Entity = Nothing
                    previousValue.tblProjectAssignStaffs.Remove(Me)
                End If
                Me._tblProject.Entity = value
                If (Not (value) Is Nothing) Then
                    value.tblProjectAssignStaffs.Add(Me)
                    Me._fldProjectID = value.fldProjectID
                Else
                    Me._fldProjectID = CType(Nothing,Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("tblProject")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    AndAlso (true = true)) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    AndAlso (true = true)) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.valTblProjectStatuses")>  _
Public Class valTblProjectStatuse
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _fldProjectStatusDescID As Integer
    
    Private _fldProjectStatusDesc As String
    
    Private _fldCurrent As System.Nullable(Of Boolean)
    
    Private _fldSortOrder As System.Nullable(Of Double)
    
    Private _fldDefaultStatusWorkCodeID As System.Nullable(Of Integer)
    
    Private _SSMA_TimeStamp As System.Data.Linq.Binary
    
    Private _tblProjectStatus As EntitySet(Of tblProjectStatus)
    
    Public Sub New()
        MyBase.New
        Me._tblProjectStatus = New EntitySet(Of tblProjectStatus)(AddressOf Me.attach_tblProjectStatus, AddressOf Me.detach_tblProjectStatus)
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectStatusDescID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldProjectStatusDescID() As Integer
        Get
            Return Me._fldProjectStatusDescID
        End Get
        Set
            If ((Me._fldProjectStatusDescID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldProjectStatusDescID = value
                Me.SendPropertyChanged("fldProjectStatusDescID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectStatusDesc", DbType:="NVarChar(255)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldProjectStatusDesc() As String
        Get
            Return Me._fldProjectStatusDesc
        End Get
        Set
            If (String.Equals(Me._fldProjectStatusDesc, value) = false) Then
                Me.SendPropertyChanging
                Me._fldProjectStatusDesc = value
                Me.SendPropertyChanged("fldProjectStatusDesc")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCurrent", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldCurrent() As System.Nullable(Of Boolean)
        Get
            Return Me._fldCurrent
        End Get
        Set
            If (Me._fldCurrent.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldCurrent = value
                Me.SendPropertyChanged("fldCurrent")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSortOrder", DbType:="Float", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldSortOrder() As System.Nullable(Of Double)
        Get
            Return Me._fldSortOrder
        End Get
        Set
            If (Me._fldSortOrder.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldSortOrder = value
                Me.SendPropertyChanged("fldSortOrder")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDefaultStatusWorkCodeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldDefaultStatusWorkCodeID() As System.Nullable(Of Integer)
        Get
            Return Me._fldDefaultStatusWorkCodeID
        End Get
        Set
            If (Me._fldDefaultStatusWorkCodeID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldDefaultStatusWorkCodeID = value
                Me.SendPropertyChanged("fldDefaultStatusWorkCodeID")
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
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="valTblProjectStatuse_tblProjectStatus", Storage:="_tblProjectStatus", ThisKey:="fldProjectStatusDescID", OtherKey:="fldStatusDescriptionID")>  _
    Public Property tblProjectStatus() As EntitySet(Of tblProjectStatus)
        Get
            Return Me._tblProjectStatus
        End Get
        Set
            Me._tblProjectStatus.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    AndAlso (true = true)) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    AndAlso (true = true)) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    Private Sub attach_tblProjectStatus(ByVal entity As tblProjectStatus)
        Me.SendPropertyChanging
        entity.valTblProjectStatuse = Me
    End Sub
    
    Private Sub detach_tblProjectStatus(ByVal entity As tblProjectStatus)
        Me.SendPropertyChanging
        entity.valTblProjectStatuse = Nothing
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.valTblHolidays")>  _
Public Class valTblHoliday
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _fldHolidayID As Integer
    
    Private _fldHolidayName As String
    
    Private _fldHolidayDate As System.Nullable(Of Date)
    
    Private _fldHolidayMonth As System.Nullable(Of Integer)
    
    Private _fldHolidayWeek As System.Nullable(Of Integer)
    
    Private _fldHolidayDay As System.Nullable(Of Integer)
    
    Private _fldHolidayType As System.Nullable(Of Integer)
    
    Private _fldHolidayShow As System.Nullable(Of Boolean)
    
    Private _fldHolidayCategory As System.Nullable(Of Integer)
    
    Private _SSMA_TimeStamp As System.Data.Linq.Binary
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldHolidayID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldHolidayID() As Integer
        Get
            Return Me._fldHolidayID
        End Get
        Set
            If ((Me._fldHolidayID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldHolidayID = value
                Me.SendPropertyChanged("fldHolidayID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldHolidayName", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldHolidayName() As String
        Get
            Return Me._fldHolidayName
        End Get
        Set
            If (String.Equals(Me._fldHolidayName, value) = false) Then
                Me.SendPropertyChanging
                Me._fldHolidayName = value
                Me.SendPropertyChanged("fldHolidayName")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldHolidayDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldHolidayDate() As System.Nullable(Of Date)
        Get
            Return Me._fldHolidayDate
        End Get
        Set
            If (Me._fldHolidayDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldHolidayDate = value
                Me.SendPropertyChanged("fldHolidayDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldHolidayMonth", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldHolidayMonth() As System.Nullable(Of Integer)
        Get
            Return Me._fldHolidayMonth
        End Get
        Set
            If (Me._fldHolidayMonth.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldHolidayMonth = value
                Me.SendPropertyChanged("fldHolidayMonth")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldHolidayWeek", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldHolidayWeek() As System.Nullable(Of Integer)
        Get
            Return Me._fldHolidayWeek
        End Get
        Set
            If (Me._fldHolidayWeek.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldHolidayWeek = value
                Me.SendPropertyChanged("fldHolidayWeek")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldHolidayDay", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldHolidayDay() As System.Nullable(Of Integer)
        Get
            Return Me._fldHolidayDay
        End Get
        Set
            If (Me._fldHolidayDay.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldHolidayDay = value
                Me.SendPropertyChanged("fldHolidayDay")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldHolidayType", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldHolidayType() As System.Nullable(Of Integer)
        Get
            Return Me._fldHolidayType
        End Get
        Set
            If (Me._fldHolidayType.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldHolidayType = value
                Me.SendPropertyChanged("fldHolidayType")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldHolidayShow", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldHolidayShow() As System.Nullable(Of Boolean)
        Get
            Return Me._fldHolidayShow
        End Get
        Set
            If (Me._fldHolidayShow.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldHolidayShow = value
                Me.SendPropertyChanged("fldHolidayShow")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldHolidayCategory", DbType:="Int", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property fldHolidayCategory() As System.Nullable(Of Integer)
        Get
            Return Me._fldHolidayCategory
        End Get
        Set
            If (Me._fldHolidayCategory.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldHolidayCategory = value
                Me.SendPropertyChanged("fldHolidayCategory")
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
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    AndAlso (true = true)) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    AndAlso (true = true)) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
