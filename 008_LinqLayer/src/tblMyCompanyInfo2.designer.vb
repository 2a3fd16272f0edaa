<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblMyCompanyInfo2")> _
Public Class tblMyCompanyInfo2
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _fldMyCompanyInfo2ID As Integer

    Private _fldCompanyID As System.Nullable(Of Integer)

    Private _fldQBARAccountListID As String

    Private _fldListManage33AllowQuickAdd As System.Nullable(Of Boolean)

    Private _fldPortalID As System.Nullable(Of Integer)

    Private _fldSendEmailReminders As System.Nullable(Of Boolean)

    Private _fldEmailOpening As String

    Private _fldEmailClosing As String

    Private _fldEmailReminderSubject As String

    Private _fldConfirmationCallAppointmentTypes As String

    Private _fldSchedulePopupValue As System.Nullable(Of Integer)

    Private _fldSchedulePopupUnit As System.Nullable(Of Integer)

    Private _fldEmailReminderScheduleTypes As String

    Private _fldActivityListDeliveryYellowAlert As System.Nullable(Of Integer)

    Private _fldActivityListDeliveryRedAlert As System.Nullable(Of Integer)

    Private _fldReminderDeliveryYellowAlert As System.Nullable(Of Integer)

    Private _fldReminderDeliveryRedAlert As System.Nullable(Of Integer)

    Private _fldScheduleExcludedContactIDs As String

    Private _fldSchedulePostStatus As System.Nullable(Of Boolean)

    Private _fldInvoiceDefaultIncludeExpenseNotes As System.Nullable(Of Boolean)

    Private _fldInvoiceSuppressPaidInFullWatermark As System.Nullable(Of Boolean)

    Private _fldPortalAliasID As System.Nullable(Of Integer)

    Private _fldPortalAlias As String

    Private _fldReviewActivityListOn As System.Nullable(Of Boolean)

    Private _fldReviewActivityListUnit As System.Nullable(Of Integer)

    Private _fldReviewActivityListValue As System.Nullable(Of Integer)

    Private _fldReviewPopupOn As System.Nullable(Of Boolean)

    Private _fldReviewPopupUnit As System.Nullable(Of Integer)

    Private _fldReviewPopupValue As System.Nullable(Of Integer)

    Private _fldAllowReviewToTC As System.Nullable(Of Boolean)

    Private _fldAutoCreateProjectStatusOnReceived As System.Nullable(Of Boolean)

    Private _fldAutoCreateProjectReceivedOnStatus As System.Nullable(Of Boolean)

    Private _fldCopyBudgetInfo As System.Nullable(Of Boolean)

    Private _fldAutoFillStatusBegin As System.Nullable(Of Boolean)

    Private _SSMA_TimeStamp As System.Data.Linq.Binary

    Private _fldDelinquencyDays As System.Nullable(Of Integer)

    Private _fldDelinquencyDollars As System.Nullable(Of Decimal)

    Private _fldQBCompanyPath As String

    Private _fldQBPayrollAccount As String

    Private _fldTemplateDirectory As String

    Private _fldUserAutoUpdate As System.Nullable(Of Boolean)

    Private _fldFinishedQBTutorial As System.Nullable(Of Boolean)

    Private _dFID As String

    Private _SendDropFolderPIN As System.Nullable(Of Boolean)

    Private _DropFolderNewFileEmail As String

    Private _MyDropFolderName As String

    Private _DropFolderNewFileSubject As String

    Private _DropFolderUsesOutlook As System.Nullable(Of Boolean)

    Private _tblMyCompanyInfo As System.Data.Linq.EntityRef(Of tblMyCompanyInfo)

    Public Sub New()
        MyBase.New()
        Me._tblMyCompanyInfo = CType(Nothing, System.Data.Linq.EntityRef(Of tblMyCompanyInfo))
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldMyCompanyInfo2ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldMyCompanyInfo2ID() As Integer
        Get
            Return Me._fldMyCompanyInfo2ID
        End Get
        Set(ByVal value As Integer)
            If ((Me._fldMyCompanyInfo2ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._fldMyCompanyInfo2ID = value
                Me.SendPropertyChanged("fldMyCompanyInfo2ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCompanyID", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldCompanyID() As System.Nullable(Of Integer)
        Get
            Return Me._fldCompanyID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldCompanyID.Equals(value) = False) Then
                If Me._tblMyCompanyInfo.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._fldCompanyID = value
                Me.SendPropertyChanged("fldCompanyID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldQBARAccountListID", DbType:="NVarChar(32)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldQBARAccountListID() As String
        Get
            Return Me._fldQBARAccountListID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldQBARAccountListID, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldQBARAccountListID = value
                Me.SendPropertyChanged("fldQBARAccountListID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldListManage33AllowQuickAdd", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldListManage33AllowQuickAdd() As System.Nullable(Of Boolean)
        Get
            Return Me._fldListManage33AllowQuickAdd
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldListManage33AllowQuickAdd.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldListManage33AllowQuickAdd = value
                Me.SendPropertyChanged("fldListManage33AllowQuickAdd")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPortalID", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldPortalID() As System.Nullable(Of Integer)
        Get
            Return Me._fldPortalID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldPortalID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldPortalID = value
                Me.SendPropertyChanged("fldPortalID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSendEmailReminders", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldSendEmailReminders() As System.Nullable(Of Boolean)
        Get
            Return Me._fldSendEmailReminders
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldSendEmailReminders.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldSendEmailReminders = value
                Me.SendPropertyChanged("fldSendEmailReminders")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmailOpening", DbType:="NVarChar(MAX)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldEmailOpening() As String
        Get
            Return Me._fldEmailOpening
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldEmailOpening, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldEmailOpening = value
                Me.SendPropertyChanged("fldEmailOpening")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmailClosing", DbType:="NVarChar(MAX)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldEmailClosing() As String
        Get
            Return Me._fldEmailClosing
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldEmailClosing, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldEmailClosing = value
                Me.SendPropertyChanged("fldEmailClosing")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmailReminderSubject", DbType:="NVarChar(255)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldEmailReminderSubject() As String
        Get
            Return Me._fldEmailReminderSubject
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldEmailReminderSubject, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldEmailReminderSubject = value
                Me.SendPropertyChanged("fldEmailReminderSubject")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldConfirmationCallAppointmentTypes", DbType:="NVarChar(MAX)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldConfirmationCallAppointmentTypes() As String
        Get
            Return Me._fldConfirmationCallAppointmentTypes
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldConfirmationCallAppointmentTypes, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldConfirmationCallAppointmentTypes = value
                Me.SendPropertyChanged("fldConfirmationCallAppointmentTypes")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSchedulePopupValue", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldSchedulePopupValue() As System.Nullable(Of Integer)
        Get
            Return Me._fldSchedulePopupValue
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldSchedulePopupValue.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldSchedulePopupValue = value
                Me.SendPropertyChanged("fldSchedulePopupValue")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSchedulePopupUnit", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldSchedulePopupUnit() As System.Nullable(Of Integer)
        Get
            Return Me._fldSchedulePopupUnit
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldSchedulePopupUnit.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldSchedulePopupUnit = value
                Me.SendPropertyChanged("fldSchedulePopupUnit")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmailReminderScheduleTypes", DbType:="NVarChar(MAX)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldEmailReminderScheduleTypes() As String
        Get
            Return Me._fldEmailReminderScheduleTypes
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldEmailReminderScheduleTypes, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldEmailReminderScheduleTypes = value
                Me.SendPropertyChanged("fldEmailReminderScheduleTypes")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldActivityListDeliveryYellowAlert", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldActivityListDeliveryYellowAlert() As System.Nullable(Of Integer)
        Get
            Return Me._fldActivityListDeliveryYellowAlert
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldActivityListDeliveryYellowAlert.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldActivityListDeliveryYellowAlert = value
                Me.SendPropertyChanged("fldActivityListDeliveryYellowAlert")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldActivityListDeliveryRedAlert", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldActivityListDeliveryRedAlert() As System.Nullable(Of Integer)
        Get
            Return Me._fldActivityListDeliveryRedAlert
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldActivityListDeliveryRedAlert.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldActivityListDeliveryRedAlert = value
                Me.SendPropertyChanged("fldActivityListDeliveryRedAlert")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldReminderDeliveryYellowAlert", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldReminderDeliveryYellowAlert() As System.Nullable(Of Integer)
        Get
            Return Me._fldReminderDeliveryYellowAlert
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldReminderDeliveryYellowAlert.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldReminderDeliveryYellowAlert = value
                Me.SendPropertyChanged("fldReminderDeliveryYellowAlert")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldReminderDeliveryRedAlert", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldReminderDeliveryRedAlert() As System.Nullable(Of Integer)
        Get
            Return Me._fldReminderDeliveryRedAlert
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldReminderDeliveryRedAlert.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldReminderDeliveryRedAlert = value
                Me.SendPropertyChanged("fldReminderDeliveryRedAlert")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldScheduleExcludedContactIDs", DbType:="NVarChar(MAX)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldScheduleExcludedContactIDs() As String
        Get
            Return Me._fldScheduleExcludedContactIDs
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldScheduleExcludedContactIDs, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldScheduleExcludedContactIDs = value
                Me.SendPropertyChanged("fldScheduleExcludedContactIDs")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSchedulePostStatus", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldSchedulePostStatus() As System.Nullable(Of Boolean)
        Get
            Return Me._fldSchedulePostStatus
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldSchedulePostStatus.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldSchedulePostStatus = value
                Me.SendPropertyChanged("fldSchedulePostStatus")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceDefaultIncludeExpenseNotes", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldInvoiceDefaultIncludeExpenseNotes() As System.Nullable(Of Boolean)
        Get
            Return Me._fldInvoiceDefaultIncludeExpenseNotes
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldInvoiceDefaultIncludeExpenseNotes.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldInvoiceDefaultIncludeExpenseNotes = value
                Me.SendPropertyChanged("fldInvoiceDefaultIncludeExpenseNotes")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldInvoiceSuppressPaidInFullWatermark", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldInvoiceSuppressPaidInFullWatermark() As System.Nullable(Of Boolean)
        Get
            Return Me._fldInvoiceSuppressPaidInFullWatermark
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldInvoiceSuppressPaidInFullWatermark.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldInvoiceSuppressPaidInFullWatermark = value
                Me.SendPropertyChanged("fldInvoiceSuppressPaidInFullWatermark")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPortalAliasID", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldPortalAliasID() As System.Nullable(Of Integer)
        Get
            Return Me._fldPortalAliasID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldPortalAliasID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldPortalAliasID = value
                Me.SendPropertyChanged("fldPortalAliasID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPortalAlias", DbType:="NVarChar(250)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldPortalAlias() As String
        Get
            Return Me._fldPortalAlias
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldPortalAlias, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldPortalAlias = value
                Me.SendPropertyChanged("fldPortalAlias")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldReviewActivityListOn", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldReviewActivityListOn() As System.Nullable(Of Boolean)
        Get
            Return Me._fldReviewActivityListOn
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldReviewActivityListOn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldReviewActivityListOn = value
                Me.SendPropertyChanged("fldReviewActivityListOn")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldReviewActivityListUnit", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldReviewActivityListUnit() As System.Nullable(Of Integer)
        Get
            Return Me._fldReviewActivityListUnit
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldReviewActivityListUnit.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldReviewActivityListUnit = value
                Me.SendPropertyChanged("fldReviewActivityListUnit")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldReviewActivityListValue", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldReviewActivityListValue() As System.Nullable(Of Integer)
        Get
            Return Me._fldReviewActivityListValue
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldReviewActivityListValue.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldReviewActivityListValue = value
                Me.SendPropertyChanged("fldReviewActivityListValue")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldReviewPopupOn", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldReviewPopupOn() As System.Nullable(Of Boolean)
        Get
            Return Me._fldReviewPopupOn
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldReviewPopupOn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldReviewPopupOn = value
                Me.SendPropertyChanged("fldReviewPopupOn")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldReviewPopupUnit", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldReviewPopupUnit() As System.Nullable(Of Integer)
        Get
            Return Me._fldReviewPopupUnit
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldReviewPopupUnit.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldReviewPopupUnit = value
                Me.SendPropertyChanged("fldReviewPopupUnit")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldReviewPopupValue", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldReviewPopupValue() As System.Nullable(Of Integer)
        Get
            Return Me._fldReviewPopupValue
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldReviewPopupValue.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldReviewPopupValue = value
                Me.SendPropertyChanged("fldReviewPopupValue")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAllowReviewToTC", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldAllowReviewToTC() As System.Nullable(Of Boolean)
        Get
            Return Me._fldAllowReviewToTC
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldAllowReviewToTC.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldAllowReviewToTC = value
                Me.SendPropertyChanged("fldAllowReviewToTC")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAutoCreateProjectStatusOnReceived", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldAutoCreateProjectStatusOnReceived() As System.Nullable(Of Boolean)
        Get
            Return Me._fldAutoCreateProjectStatusOnReceived
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldAutoCreateProjectStatusOnReceived.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldAutoCreateProjectStatusOnReceived = value
                Me.SendPropertyChanged("fldAutoCreateProjectStatusOnReceived")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAutoCreateProjectReceivedOnStatus", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldAutoCreateProjectReceivedOnStatus() As System.Nullable(Of Boolean)
        Get
            Return Me._fldAutoCreateProjectReceivedOnStatus
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldAutoCreateProjectReceivedOnStatus.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldAutoCreateProjectReceivedOnStatus = value
                Me.SendPropertyChanged("fldAutoCreateProjectReceivedOnStatus")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCopyBudgetInfo", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldCopyBudgetInfo() As System.Nullable(Of Boolean)
        Get
            Return Me._fldCopyBudgetInfo
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldCopyBudgetInfo.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCopyBudgetInfo = value
                Me.SendPropertyChanged("fldCopyBudgetInfo")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAutoFillStatusBegin", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldAutoFillStatusBegin() As System.Nullable(Of Boolean)
        Get
            Return Me._fldAutoFillStatusBegin
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldAutoFillStatusBegin.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldAutoFillStatusBegin = value
                Me.SendPropertyChanged("fldAutoFillStatusBegin")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SSMA_TimeStamp", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=False, IsDbGenerated:=True, IsVersion:=True, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property SSMA_TimeStamp() As System.Data.Linq.Binary
        Get
            Return Me._SSMA_TimeStamp
        End Get
        Set(ByVal value As System.Data.Linq.Binary)
            If (Object.Equals(Me._SSMA_TimeStamp, value) = False) Then
                Me.SendPropertyChanging()
                Me._SSMA_TimeStamp = value
                Me.SendPropertyChanged("SSMA_TimeStamp")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDelinquencyDays", DbType:="Int", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldDelinquencyDays() As System.Nullable(Of Integer)
        Get
            Return Me._fldDelinquencyDays
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldDelinquencyDays.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldDelinquencyDays = value
                Me.SendPropertyChanged("fldDelinquencyDays")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDelinquencyDollars", DbType:="Money", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldDelinquencyDollars() As System.Nullable(Of Decimal)
        Get
            Return Me._fldDelinquencyDollars
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._fldDelinquencyDollars.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldDelinquencyDollars = value
                Me.SendPropertyChanged("fldDelinquencyDollars")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldQBCompanyPath", DbType:="NVarChar(255)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldQBCompanyPath() As String
        Get
            Return Me._fldQBCompanyPath
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldQBCompanyPath, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldQBCompanyPath = value
                Me.SendPropertyChanged("fldQBCompanyPath")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldQBPayrollAccount", DbType:="NVarChar(50)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldQBPayrollAccount() As String
        Get
            Return Me._fldQBPayrollAccount
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldQBPayrollAccount, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldQBPayrollAccount = value
                Me.SendPropertyChanged("fldQBPayrollAccount")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTemplateDirectory", DbType:="NVarChar(255)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldTemplateDirectory() As String
        Get
            Return Me._fldTemplateDirectory
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldTemplateDirectory, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldTemplateDirectory = value
                Me.SendPropertyChanged("fldTemplateDirectory")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldUserAutoUpdate", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldUserAutoUpdate() As System.Nullable(Of Boolean)
        Get
            Return Me._fldUserAutoUpdate
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldUserAutoUpdate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldUserAutoUpdate = value
                Me.SendPropertyChanged("fldUserAutoUpdate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldFinishedQBTutorial", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property fldFinishedQBTutorial() As System.Nullable(Of Boolean)
        Get
            Return Me._fldFinishedQBTutorial
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldFinishedQBTutorial.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldFinishedQBTutorial = value
                Me.SendPropertyChanged("fldFinishedQBTutorial")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dFID", DbType:="NVarChar(15)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property dFID() As String
        Get
            Return Me._dFID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._dFID, value) = False) Then
                Me.SendPropertyChanging()
                Me._dFID = value
                Me.SendPropertyChanged("dFID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SendDropFolderPIN", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property SendDropFolderPIN() As System.Nullable(Of Boolean)
        Get
            Return Me._SendDropFolderPIN
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._SendDropFolderPIN.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._SendDropFolderPIN = value
                Me.SendPropertyChanged("SendDropFolderPIN")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DropFolderNewFileEmail", DbType:="NVarChar(MAX)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property DropFolderNewFileEmail() As String
        Get
            Return Me._DropFolderNewFileEmail
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._DropFolderNewFileEmail, value) = False) Then
                Me.SendPropertyChanging()
                Me._DropFolderNewFileEmail = value
                Me.SendPropertyChanged("DropFolderNewFileEmail")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MyDropFolderName", DbType:="NVarChar(255)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property MyDropFolderName() As String
        Get
            Return Me._MyDropFolderName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._MyDropFolderName, value) = False) Then
                Me.SendPropertyChanging()
                Me._MyDropFolderName = value
                Me.SendPropertyChanged("MyDropFolderName")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DropFolderNewFileSubject", DbType:="NVarChar(255)", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property DropFolderNewFileSubject() As String
        Get
            Return Me._DropFolderNewFileSubject
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._DropFolderNewFileSubject, value) = False) Then
                Me.SendPropertyChanging()
                Me._DropFolderNewFileSubject = value
                Me.SendPropertyChanged("DropFolderNewFileSubject")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DropFolderUsesOutlook", DbType:="Bit", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)> _
    Public Property DropFolderUsesOutlook() As System.Nullable(Of Boolean)
        Get
            Return Me._DropFolderUsesOutlook
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._DropFolderUsesOutlook.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._DropFolderUsesOutlook = value
                Me.SendPropertyChanged("DropFolderUsesOutlook")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblMyCompanyInfo_tblMyCompanyInfo2", Storage:="_tblMyCompanyInfo", ThisKey:="fldCompanyID", OtherKey:="fldCompanyID", IsForeignKey:=True)> _
    Public Property tblMyCompanyInfo() As tblMyCompanyInfo
        Get
            Return Me._tblMyCompanyInfo.Entity
        End Get
        Set(ByVal value As tblMyCompanyInfo)
            Dim previousValue As tblMyCompanyInfo = Me._tblMyCompanyInfo.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._tblMyCompanyInfo.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._tblMyCompanyInfo.Entity = Nothing
                    previousValue.tblMyCompanyInfo2s.Remove(Me)
                End If
                Me._tblMyCompanyInfo.Entity = value
                If (Not (value) Is Nothing) Then
                    value.tblMyCompanyInfo2s.Add(Me)
                    Me._fldCompanyID = value.fldCompanyID
                Else
                    Me._fldCompanyID = CType(Nothing, Integer?)
                End If
                Me.SendPropertyChanged("tblMyCompanyInfo")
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
