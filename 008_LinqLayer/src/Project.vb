Imports System.Data.Linq
''' <summary>
''' Wraps one tblProject row. Every getter maps a null column to 0, False, "" or NullDate, so
''' callers cannot tell a stored zero or empty value from a null.
''' </summary>
Public Class Project
    ''' <summary>
    ''' All properties read and write through this row. If it is Nothing, every property access
    ''' throws a NullReferenceException.
    ''' </summary>
    Private _ProjectTable As tblProject
    ''' <summary>
    ''' Returns the wrapped row itself, so a caller can attach it to a data context or read columns
    ''' this class does not expose. Assigning a new row here does not touch HasChanged, so the flag
    ''' can stay True from edits made to the row it replaced.
    ''' </summary>
    Public Property ProjectTable() As tblProject
        Get
            Return _ProjectTable
        End Get
        Set(ByVal value As tblProject)
            _ProjectTable = value
        End Set
    End Property

    ''' <summary>
    ''' Set by every setter, even when the value written is the same as before, and never cleared in
    ''' this class.
    ''' </summary>
    Private _HasChanged = False
    ''' <summary>
    ''' HasChanged only records that some setter on this object ran. Inside this class it is only
    ''' ever set to True and never read, so whatever saves the row must check it and reset it.
    ''' </summary>
    Public Property HasChanged() As Boolean
        Get
            Return _HasChanged
        End Get
        Set(ByVal value As Boolean)
            _HasChanged = value
        End Set
    End Property

    ''' <summary>
    ''' Builds a one-line label from three parts: year, alias and description text.
    ''' GetProjectDescription is called with DescriptionID on every read, so the label always shows
    ''' what that call returns at that moment.
    ''' </summary>
    ReadOnly Property DisplayAs() As String
        Get
            ' An unset year shows as "0", because nz turns a null year into 0.
            Dim Pre As String = Trim(Year.ToString)
            ' Trimming the alias makes an alias made only of spaces act like an empty one. It then
            ' drops out of the joined label in the same way.
            Dim Prj As String = Trim(ProjectAlias)
            ' A DescriptionID of 0 is still passed on. The label then ends with whatever text
            ' GetProjectDescription returns for that ID.
            Dim Des As String = Trim(GetProjectDescription(DescriptionID))
            ' The inner Trim drops the gap left by an empty alias. Example: year 0, alias "",
            ' description "Audit" gives "0 Audit", not "0  Audit".
            Return nz(Trim(Trim(Pre & " " & Prj) & " " & Des), "")
        End Get
    End Property


    ''' <summary>
    ''' Setting ProjectID only changes the in-memory row. CreateProject never copies it, so this
    ''' property has no effect on the key of a newly inserted row.
    ''' </summary>
    Property ProjectID() As Integer
        Get
            Return nz(ProjectTable.fldProjectID, 0)
        End Get
        Set(ByVal value As Integer)
            ' Each setter in this class writes the column first and only then sets HasChanged. If
            ' the write throws, for example on a Nothing row, the flag is left as it was.
            ProjectTable.fldProjectID = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' CreateProject copies this ID unchanged. It also uses the ID to look up the contact name, so
    ''' the ContactName property and ContactID cannot disagree on a newly created row.
    ''' </summary>
    Property ContactID() As Integer
        Get
            Return nz(ProjectTable.fldProjectContactID, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectContactID = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' The year is the first part of DisplayAs, and CreateProject copies it unchanged. This class
    ''' applies no range check, so any Integer can be stored.
    ''' </summary>
    Property Year() As Integer
        Get
            Return nz(ProjectTable.fldProjectYear, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectYear = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' DescriptionID drives three lookups: the text at the end of DisplayAs, the Description
    ''' property, and the default budget hours, dollars and fee that CreateProject reads from
    ''' valTblProjectDescriptions for the new row.
    ''' </summary>
    Property DescriptionID() As Integer
        Get
            Return nz(ProjectTable.fldProjectDescriptionID, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectDescriptionID = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' This single flag is stored apart from the four per-quarter Estimate flags further down.
    ''' Nothing here keeps the flag and those four in step with each other.
    ''' </summary>
    Property Estimates() As Boolean
        Get
            Return nz(ProjectTable.fldProjectEstimates, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldProjectEstimates = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' CreateProject writes DueDate whatever its value, so an unset due date is stored as the value
    ''' the getter returns. This differs from the extension and quarterly dates, which are skipped
    ''' when they equal NullDate.
    ''' </summary>
    Property DueDate() As Date
        Get
            Return nz(ProjectTable.fldProjectDueDate, NullDate)
        End Get
        Set(ByVal value As Date)
            ProjectTable.fldProjectDueDate = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Both extension dates are optional. CreateProject copies each one only when it differs from
    ''' NullDate, so an unset extension leaves the new row's column at its default.
    ''' </summary>
    Property FirstExtentionDueDate() As Date
        Get
            Return nz(ProjectTable.fldProject1stExtentionDueDate, NullDate)
        End Get
        Set(ByVal value As Date)
            ProjectTable.fldProject1stExtentionDueDate = value
            HasChanged = True
        End Set
    End Property

    Property SecondExtentionDueDate() As Date
        Get
            Return nz(ProjectTable.fldProject2ndExtentionDueDate, NullDate)
        End Get
        Set(ByVal value As Date)
            ProjectTable.fldProject2ndExtentionDueDate = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Each quarterly due date sits beside a matching quarter flag and an AssignedRepID. This class
    ''' reads and writes the three independently and never checks that they agree.
    ''' </summary>
    Property Estimate1stQuarterDueDate() As Date
        Get
            Return nz(ProjectTable.fldProjectEstimate1stQuarterDueDate, NullDate)
        End Get
        Set(ByVal value As Date)
            ProjectTable.fldProjectEstimate1stQuarterDueDate = value
            HasChanged = True
        End Set
    End Property

    Property Estimate2ndQuarterDueDueDate() As Date
        Get
            Return nz(ProjectTable.fldProjectEstimate2ndQuarterDueDate, NullDate)
        End Get
        Set(ByVal value As Date)
            ProjectTable.fldProjectEstimate2ndQuarterDueDate = value
            HasChanged = True
        End Set
    End Property

    Property Estimate3rdQuarterDueDate() As Date
        Get
            Return nz(ProjectTable.fldProjectEstimate3rdQuarterDueDate, NullDate)
        End Get
        Set(ByVal value As Date)
            ProjectTable.fldProjectEstimate3rdQuarterDueDate = value
            HasChanged = True
        End Set
    End Property

    Property Estimate4thQuarterDueDate() As Date
        Get
            Return nz(ProjectTable.fldProjectEstimate4thQuarterDueDate, NullDate)
        End Get
        Set(ByVal value As Date)
            ProjectTable.fldProjectEstimate4thQuarterDueDate = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' CreateProject ignores values set on the four AssignedRepID properties and gives every
    ''' quarter the EmployeeID. On an object built with New(), these settings therefore never reach
    ''' the inserted row; they take effect only on a wrapped existing row.
    ''' </summary>
    Property Estimate1stQuarterAssignedRepID() As Integer
        Get
            Return nz(ProjectTable.fldProjectEstimate1stQuarterAssignedRepID, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectEstimate1stQuarterAssignedRepID = value
            HasChanged = True
        End Set
    End Property

    Property Estimate2ndQuarterAssignedRepID() As Integer
        Get
            Return nz(ProjectTable.fldProjectEstimate2ndQuarterAssignedRepID, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectEstimate2ndQuarterAssignedRepID = value
            HasChanged = True
        End Set
    End Property

    Property Estimate3rdQuarterAssignedRepID() As Integer
        Get
            Return nz(ProjectTable.fldProjectEstimate3rdQuarterAssignedRepID, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectEstimate3rdQuarterAssignedRepID = value
            HasChanged = True
        End Set
    End Property

    Property Estimate4thQuarterAssignedRepID() As Integer
        Get
            Return nz(ProjectTable.fldProjectEstimate4thQuarterAssignedRepID, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectEstimate4thQuarterAssignedRepID = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' The alias is optional. DisplayAs and CreateProject both treat an empty string as no alias:
    ''' the label closes the gap, and the insert leaves the column untouched.
    ''' </summary>
    Property ProjectAlias() As String
        Get
            Return nz(ProjectTable.fldProjectAlias, "")
        End Get
        Set(ByVal value As String)
            ProjectTable.fldProjectAlias = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Nothing in this class stamps ModifiedDate or ModifiedBy when a setter runs, and
    ''' CreateProject copies neither. Callers must set both themselves when they record an edit.
    ''' </summary>
    Property ModifiedDate() As Date
        Get
            Return nz(ProjectTable.fldModifiedDate, NullDate)
        End Get
        Set(ByVal value As Date)
            ProjectTable.fldModifiedDate = value
            HasChanged = True
        End Set
    End Property

    Property ModifiedBy() As Integer
        Get
            Return nz(ProjectTable.fldModifiedBy, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldModifiedBy = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' ProjectManagerString shows the initials for this ID. CreateProject copies the ID to the
    ''' employee column and to all four quarterly rep columns, so changing it before creation
    ''' changes five stored values.
    ''' </summary>
    Property EmployeeID() As Integer
        Get
            Return nz(ProjectTable.fldProjectEmployeeID, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectEmployeeID = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Type is a plain Integer code that this class never interprets or validates. It is only
    ''' passed through to and from the row.
    ''' </summary>
    Property Type() As Integer
        Get
            Return nz(ProjectTable.fldProjectType, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectType = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Like DueDate, ReceivedDate is copied by CreateProject without a NullDate check, so whatever
    ''' the getter returns, NullDate included, is written to the new row.
    ''' </summary>
    Property ReceivedDate() As Date
        Get
            Return nz(ProjectTable.fldProjectReceivedDate, NullDate)
        End Get
        Set(ByVal value As Date)
            ProjectTable.fldProjectReceivedDate = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' The reminder, popup, unprocessed, estimate task list and estimate popup settings each form a
    ''' group of an On flag, a Unit and a Value. This class stores each part separately and never
    ''' combines or checks them together.
    ''' </summary>
    Property ReminderOn() As Boolean
        Get
            Return nz(ProjectTable.fldProjectReminderOn, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldProjectReminderOn = value
            HasChanged = True
        End Set
    End Property

    Property ReminderUnit() As Integer
        Get
            Return nz(ProjectTable.fldProjectReminderUnit, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectReminderUnit = value
            HasChanged = True
        End Set
    End Property

    Property ReminderValue() As Integer
        Get
            Return nz(ProjectTable.fldProjectReminderValue, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectReminderValue = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' The popup group declares Value before Unit, the reverse of the reminder group. Property
    ''' order does not matter, and CreateProject copies all three popup values.
    ''' </summary>
    Property Popup() As Boolean
        Get
            Return nz(ProjectTable.fldProjectPopup, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldProjectPopup = value
            HasChanged = True
        End Set
    End Property

    Property PopupValue() As Integer
        Get
            Return nz(ProjectTable.fldProjectPopupValue, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectPopupValue = value
            HasChanged = True
        End Set
    End Property

    Property PopupUnit() As Integer
        Get
            Return nz(ProjectTable.fldProjectPopupUnit, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectPopupUnit = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' NotUnprocessedOn is a lone flag with no Unit or Value of its own, unlike the UnprocessedOn
    ''' group that follows.
    ''' </summary>
    Property NotUnprocessedOn() As Boolean
        Get
            Return nz(ProjectTable.fldProjectStatusNotUnprocessedPopupOn, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldProjectStatusNotUnprocessedPopupOn = value
            HasChanged = True
        End Set
    End Property

    Property UnprocessedOn() As Boolean
        Get
            Return nz(ProjectTable.fldProjectStatusUnprocessedPopupOn, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldProjectStatusUnprocessedPopupOn = value
            HasChanged = True
        End Set
    End Property

    Property UnprocessedUnit() As Integer
        Get
            Return nz(ProjectTable.fldProjectStatusUnprocessedPopupUnit, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectStatusUnprocessedPopupUnit = value
            HasChanged = True
        End Set
    End Property

    Property UnprocessedValue() As Integer
        Get
            Return nz(ProjectTable.fldProjectStatusUnprocessedPopupValue, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectStatusUnprocessedPopupValue = value
            HasChanged = True
        End Set
    End Property

    Property EstimateTaskListOn() As Boolean
        Get
            Return nz(ProjectTable.fldProjectEstimateTaskListOn, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldProjectEstimateTaskListOn = value
            HasChanged = True
        End Set
    End Property

    Property EstimateTaskListUnit() As Integer
        Get
            Return nz(ProjectTable.fldProjectEstimateTaskListUnit, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectEstimateTaskListUnit = value
            HasChanged = True
        End Set
    End Property

    Property EstimateTaskListValue() As Integer
        Get
            Return nz(ProjectTable.fldProjectEstimateTaskListValue, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectEstimateTaskListValue = value
            HasChanged = True
        End Set
    End Property

    Property EstimatePopupOn() As Boolean
        Get
            Return nz(ProjectTable.fldProjectEstimatePopupOn, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldProjectEstimatePopupOn = value
            HasChanged = True
        End Set
    End Property

    Property EstimatePopupUnit() As Integer
        Get
            Return nz(ProjectTable.fldProjectEstimatePopupUnit, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectEstimatePopupUnit = value
            HasChanged = True
        End Set
    End Property

    Property EstimatePopupValue() As Integer
        Get
            Return nz(ProjectTable.fldProjectEstimatePopupValue, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectEstimatePopupValue = value
            HasChanged = True
        End Set
    End Property

    Property CreatedBy() As Integer
        Get
            Return nz(ProjectTable.fldCreatedBy, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldCreatedBy = value
            HasChanged = True
        End Set
    End Property

    Property CreatedDate() As Date
        Get
            Return nz(ProjectTable.fldCreatedDate, NullDate)
        End Get
        Set(ByVal value As Date)
            ProjectTable.fldCreatedDate = value
            HasChanged = True
        End Set
    End Property

    Property CreatedByID() As Integer
        Get
            Return nz(ProjectTable.fldProjectCreatedByID, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectCreatedByID = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' The activity list and popup reminder settings each hold a Red set and a Yellow set, each
    ''' made of an On flag and hour, cost and price thresholds. This class only stores them and
    ''' never compares them with ActualHours, ActualCost or ActualRetail.
    ''' </summary>
    Property ActivityListRed() As Boolean
        Get
            Return nz(ProjectTable.fldProjectActivityListRed, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldProjectActivityListRed = value
            HasChanged = True
        End Set
    End Property

    Property ActivityListRedHour() As Integer
        Get
            Return nz(ProjectTable.fldProjectActivityListRedHour, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectActivityListRedHour = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Cost and price thresholds are Double while hour thresholds are Integer, so a fractional hour
    ''' threshold cannot be kept here.
    ''' </summary>
    Property ActivityListRedCost() As Double
        Get
            Return nz(ProjectTable.fldProjectActivityListRedCost, 0)
        End Get
        Set(ByVal value As Double)
            ProjectTable.fldProjectActivityListRedCost = value
            HasChanged = True
        End Set
    End Property

    Property ActivityListRedPrice() As Double
        Get
            Return nz(ProjectTable.fldProjectActivityListRedPrice, 0)
        End Get
        Set(ByVal value As Double)
            ProjectTable.fldProjectActivityListRedPrice = value
            HasChanged = True
        End Set
    End Property

    Property ActivityListYellow() As Boolean
        Get
            Return nz(ProjectTable.fldProjectActivityListYellow, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldProjectActivityListYellow = value
            HasChanged = True
        End Set
    End Property

    Property ActivityListYellowHour() As Integer
        Get
            Return nz(ProjectTable.fldProjectActivityListYellowHour, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectActivityListYellowHour = value
            HasChanged = True
        End Set
    End Property

    Property ActivityListYellowCost() As Double
        Get
            Return nz(ProjectTable.fldProjectActivityListYellowCost, 0)
        End Get
        Set(ByVal value As Double)
            ProjectTable.fldProjectActivityListYellowCost = value
            HasChanged = True
        End Set
    End Property

    Property ActivityListYellowPrice() As Double
        Get
            Return nz(ProjectTable.fldProjectActivityListYellowPrice, 0)
        End Get
        Set(ByVal value As Double)
            ProjectTable.fldProjectActivityListYellowPrice = value
            HasChanged = True
        End Set
    End Property

    Property PopupReminderRed() As Boolean
        Get
            Return nz(ProjectTable.fldProjectPopupReminderRed, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldProjectPopupReminderRed = value
            HasChanged = True
        End Set
    End Property

    Property PopupReminderRedHour() As Integer
        Get
            Return nz(ProjectTable.fldProjectPopUpReminderRedHour, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectPopUpReminderRedHour = value
            HasChanged = True
        End Set
    End Property

    Property PopupReminderRedCost() As Double
        Get
            Return nz(ProjectTable.fldProjectPopUpReminderRedCost, 0)
        End Get
        Set(ByVal value As Double)
            ProjectTable.fldProjectPopUpReminderRedCost = value
            HasChanged = True
        End Set
    End Property

    Property PopupReminderRedPrice() As Double
        Get
            Return nz(ProjectTable.fldProjectPopUpReminderRedPrice, 0)
        End Get
        Set(ByVal value As Double)
            ProjectTable.fldProjectPopUpReminderRedPrice = value
            HasChanged = True
        End Set
    End Property

    Property PopupReminderYellow() As Boolean
        Get
            Return nz(ProjectTable.fldProjectPopupReminderYellow, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldProjectPopupReminderYellow = value
            HasChanged = True
        End Set
    End Property

    Property PopupReminderYellowHour() As Integer
        Get
            Return nz(ProjectTable.fldProjectPopupReminderYellowHour, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectPopupReminderYellowHour = value
            HasChanged = True
        End Set
    End Property

    Property PopupReminderYellowCost() As Double
        Get
            Return nz(ProjectTable.fldProjectPopupReminderYellowCost, 0)
        End Get
        Set(ByVal value As Double)
            ProjectTable.fldProjectPopupReminderYellowCost = value
            HasChanged = True
        End Set
    End Property

    Property PopupReminderYellowPrice() As Double
        Get
            Return nz(ProjectTable.fldProjectPopupReminderYellowPrice, 0)
        End Get
        Set(ByVal value As Double)
            ProjectTable.fldProjectPopupReminderYellowPrice = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' The four Staff values are Integer, although the cost and price thresholds they sit beside
    ''' are Double. Assigning a fractional value to them rounds it to a whole number.
    ''' </summary>
    Property ActivityListRedCostStaff() As Integer
        Get
            Return nz(ProjectTable.fldProjectActivityListRedCostStaff, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectActivityListRedCostStaff = value
            HasChanged = True
        End Set
    End Property

    Property ActivityListRedPriceStaff() As Integer
        Get
            Return nz(ProjectTable.fldProjectActivityListRedPriceStaff, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectActivityListRedPriceStaff = value
            HasChanged = True
        End Set
    End Property

    Property ActivityListYellowCostStaff() As Integer
        Get
            Return nz(ProjectTable.fldProjectActivityListYellowCostStaff, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectActivityListYellowCostStaff = value
            HasChanged = True
        End Set
    End Property

    Property ActivityListYellowPriceStaff() As Integer
        Get
            Return nz(ProjectTable.fldProjectActivityListYellowPriceStaff, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectActivityListYellowPriceStaff = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' WorkCodeID is stored in the fldProjectRateID column.
    ''' </summary>
    Property WorkCodeID() As Integer
        Get
            Return nz(ProjectTable.fldProjectRateID, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectRateID = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' The four delivery alert values are stored only. This class never compares them with
    ''' DeliveryDifferential or DeliveryPercentage.
    ''' </summary>
    Property ReminderDeliveryYellowAlert() As Integer
        Get
            Return nz(ProjectTable.fldReminderDeliveryYellowAlert, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldReminderDeliveryYellowAlert = value
            HasChanged = True
        End Set
    End Property

    Property ReminderDeliveryRedAlert() As Integer
        Get
            Return nz(ProjectTable.fldReminderDeliveryRedAlert, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldReminderDeliveryRedAlert = value
            HasChanged = True
        End Set
    End Property

    Property ActivityListDeliveryYellowAlert() As Integer
        Get
            Return nz(ProjectTable.fldActivityListDeliveryYellowAlert, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldActivityListDeliveryYellowAlert = value
            HasChanged = True
        End Set
    End Property

    Property ActivityListDeliveryRedAlert() As Integer
        Get
            Return nz(ProjectTable.fldActivityListDeliveryRedAlert, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldActivityListDeliveryRedAlert = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' A status of 0 makes StatusNote blank and StatusDescription "Unprocessed".
    ''' UpdateCurrentStatus writes this column on a row it loads itself, not on ProjectTable, so
    ''' this object keeps its old value until it wraps a reloaded row.
    ''' </summary>
    Property CurrentStatusID() As Integer
        Get
            Return nz(ProjectTable.fldProjectCurrentStatusID, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectCurrentStatusID = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' CreateProject copies the rerun number unchanged, and nothing here assigns or increments it.
    ''' </summary>
    Property ReRunNumber() As Integer
        Get
            Return nz(ProjectTable.fldProjectReRunNumber, 0)
        End Get
        Set(ByVal value As Integer)
            ProjectTable.fldProjectReRunNumber = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' Completed affects StatusDescription only when CurrentStatusID is non-zero. StatusNote
    ''' ignores it altogether.
    ''' </summary>
    Property Completed() As Boolean
        Get
            Return nz(ProjectTable.fldProjectCompleted, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldProjectCompleted = value
            HasChanged = True
        End Set
    End Property

    ''' <summary>
    ''' CreateProject does not copy notes, so a project created from this object starts without
    ''' them. They must be set on the stored row afterwards.
    ''' </summary>
    Property Notes() As String
        Get
            Return nz(ProjectTable.fldProjectNote, "")
        End Get
        Set(ByVal value As String)
            ProjectTable.fldProjectNote = value
            HasChanged = True
        End Set
    End Property

    Property ContactName() As String
        Get
            Return nz(ProjectTable.fldProjectContact, "")
        End Get
        Set(ByVal value As String)
            ProjectTable.fldProjectContact = value
            HasChanged = True
        End Set
    End Property

#Region "Forcasting definitions"
    ''' <summary>
    ''' The four TrackEstimate flags and the four quarter Estimate flags below are eight separate
    ''' columns. CreateProject copies none of the eight, so they keep their defaults on a new row.
    ''' </summary>
    Property TrackEstimate1() As Boolean
        Get
            Return nz(ProjectTable.fldTrackEstimate1, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldTrackEstimate1 = value
            HasChanged = True
        End Set
    End Property


    Property TrackEstimate2() As Boolean
        Get
            Return nz(ProjectTable.fldTrackEstimate2, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldTrackEstimate2 = value
            HasChanged = True
        End Set
    End Property


    Property TrackEstimate3() As Boolean
        Get
            Return nz(ProjectTable.fldTrackEstimate3, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldTrackEstimate3 = value
            HasChanged = True
        End Set
    End Property


    Property TrackEstimate4() As Boolean
        Get
            Return nz(ProjectTable.fldTrackEstimate4, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldTrackEstimate4 = value
            HasChanged = True
        End Set
    End Property


    Property Estimate1stQuarter() As Boolean
        Get
            Return nz(ProjectTable.fldProjectEstimate1stQuarter, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldProjectEstimate1stQuarter = value
            HasChanged = True
        End Set
    End Property


    Property Estimate2ndQuarter() As Boolean
        Get
            Return nz(ProjectTable.fldProjectEstimate2ndQuarter, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldProjectEstimate2ndQuarter = value
            HasChanged = True
        End Set
    End Property


    Property Estimate3rdQuarter() As Boolean
        Get
            Return nz(ProjectTable.fldProjectEstimate3rdQuarter, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldProjectEstimate3rdQuarter = value
            HasChanged = True
        End Set
    End Property


    Property Estimate4thQuarter() As Boolean
        Get
            Return nz(ProjectTable.fldProjectEstimate4thQuarter, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldProjectEstimate4thQuarter = value
            HasChanged = True
        End Set
    End Property


    ''' <summary>
    ''' A zero here switches off HoursDifferential and HoursPercentage, which then both return 0. A
    ''' new row takes its budget hours from the description defaults instead of from this property.
    ''' </summary>
    Property BudgetHours() As Double
        Get
            Return nz(ProjectTable.fldProjectBudgetHours, 0)
        End Get
        Set(ByVal value As Double)
            ProjectTable.fldProjectBudgetHours = value
            HasChanged = True
        End Set
    End Property


    ''' <summary>
    ''' BudgetDollars is the base of CostDifferential and the divisor of CostPercentage. A value of
    ''' 0 makes both return 0 rather than a comparison.
    ''' </summary>
    Property BudgetDollars() As Double
        Get
            Return nz(ProjectTable.fldProjectBudgetDollars, 0)
        End Get
        Set(ByVal value As Double)
            ProjectTable.fldProjectBudgetDollars = value
            HasChanged = True
        End Set
    End Property


    ''' <summary>
    ''' The budgeted fee is stored in fldEstimateRetailDollars.
    ''' </summary>
    Property BudgetRetail() As Double
        Get
            Return nz(ProjectTable.fldEstimateRetailDollars, 0)
        End Get
        Set(ByVal value As Double)
            ProjectTable.fldEstimateRetailDollars = value
            HasChanged = True
        End Set
    End Property


    ''' <summary>
    ''' There are eight dismissed flags in all: red and yellow for each of hours, cost, retail and
    ''' delivery. Nothing here sets them from the actual figures or clears them again, so callers
    ''' manage them entirely.
    ''' </summary>
    Property RedHoursAlertDismissed() As Boolean
        Get
            Return nz(ProjectTable.fldHoursAlertRedDismissed, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldHoursAlertRedDismissed = value
            HasChanged = True
        End Set
    End Property


    ''' <summary>
    ''' Actual figures are stored values, not sums computed in this class. The differential and
    ''' percentage properties read them straight from the row at each access.
    ''' </summary>
    Property ActualHours() As Double
        Get
            Return nz(ProjectTable.fldProjectActualHours, 0)
        End Get
        Set(ByVal value As Double)
            ProjectTable.fldProjectActualHours = value
            HasChanged = True
        End Set
    End Property


    ''' <summary>
    ''' The actual cost is stored in fldProjectActualDollars.
    ''' </summary>
    Property ActualCost() As Double
        Get
            Return nz(ProjectTable.fldProjectActualDollars, 0)
        End Get
        Set(ByVal value As Double)
            ProjectTable.fldProjectActualDollars = value
            HasChanged = True
        End Set
    End Property


    ''' <summary>
    ''' ActualRetail is compared with BudgetRetail in FeeDifferential and divided by it in
    ''' FeePercentage.
    ''' </summary>
    Property ActualRetail() As Double
        Get
            Return nz(ProjectTable.fldActualRetailDollars, 0)
        End Get
        Set(ByVal value As Double)
            ProjectTable.fldActualRetailDollars = value
            HasChanged = True
        End Set
    End Property


    Property YellowHoursAlertDismissed() As Boolean
        Get
            Return nz(ProjectTable.fldHoursAlertYellowDismissed, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldHoursAlertYellowDismissed = value
            HasChanged = True
        End Set
    End Property


    Property RedCostAlertDismissed() As Boolean
        Get
            Return nz(ProjectTable.fldCostAlertRedDismissed, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldCostAlertRedDismissed = value
            HasChanged = True
        End Set
    End Property


    Property YellowCostAlertDismissed() As Boolean
        Get
            Return nz(ProjectTable.fldCostAlertYellowDismissed, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldCostAlertYellowDismissed = value
            HasChanged = True
        End Set
    End Property


    ''' <summary>
    ''' The Retail alert flags are stored in the fldPriceAlert columns.
    ''' </summary>
    Property RedRetailAlertDismissed() As Boolean
        Get
            Return nz(ProjectTable.fldPriceAlertRedDismissed, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldPriceAlertRedDismissed = value
            HasChanged = True
        End Set
    End Property


    Property YellowRetailAlertDismissed() As Boolean
        Get
            Return nz(ProjectTable.fldPriceAlertYellowDismissed, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldPriceAlertYellowDismissed = value
            HasChanged = True
        End Set
    End Property


    Property RedDeliveryAlertDismissed() As Boolean
        Get
            Return nz(ProjectTable.fldDeliveryAlertRedDismissed, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldDeliveryAlertRedDismissed = value
            HasChanged = True
        End Set
    End Property


    Property YellowDeliveryAlertDismissed() As Boolean
        Get
            Return nz(ProjectTable.fldDeliveryAlertYellowDismissed, False)
        End Get
        Set(ByVal value As Boolean)
            ProjectTable.fldDeliveryAlertYellowDismissed = value
            HasChanged = True
        End Set
    End Property


    ''' <summary>
    ''' Both delivery measures further down start from PromisedDate. When it equals NullDate,
    ''' DeliveryDifferential returns a zero span and DeliveryPercentage returns 0.
    ''' </summary>
    Property PromisedDate() As Date
        Get
            Return nz(ProjectTable.fldPromisedDate, NullDate)
        End Get
        Set(ByVal value As Date)
            ProjectTable.fldPromisedDate = value
            HasChanged = True
        End Set
    End Property


#End Region

    ''' <summary>
    ''' FYEnding is held only in memory and has no column in ProjectTable, so it is lost when the
    ''' row is reloaded, even though setting it marks the object changed.
    ''' </summary>
    Private _FYEnding As Date
    Public Property FYEnding() As Date
        Get
            Return nz(_FYEnding, NullDate)
        End Get
        Set(ByVal value As Date)
            _FYEnding = value
            HasChanged = True
        End Set
    End Property

    ReadOnly Property Description() As String
        Get
            ' Each read creates a new ProjectDescriptionManager for the ID and takes the first
            ' entry, or "" when there is none.
            Dim mgr As New ProjectDescriptionManager(DescriptionID)
            ' Count is checked before the first entry is read. An ID with no entries therefore
            ' gives "" instead of reading an entry that does not exist.
            If mgr.Count > 0 Then
                Return nz(mgr(0).Description, "")
            End If
            Return ""
        End Get
    End Property
    ''' <summary>
    ''' This reads CreatedBy. CreateProject fills both creator columns from CreatedByID, so on a
    ''' freshly created row the two properties hold the same ID.
    ''' </summary>
    ReadOnly Property CreatedByInitials() As String
        Get
            Return GetStaffInitials(CreatedBy)
        End Get
    End Property

    ''' <summary>
    ''' Returns whatever GetStaffInitials gives for the stored ModifiedBy ID. That ID changes only
    ''' when a caller sets it.
    ''' </summary>
    ReadOnly Property ModifiedByInitials() As String
        Get
            Return GetStaffInitials(ModifiedBy)
        End Get
    End Property

    ReadOnly Property CreatedDateString() As String
        Get
            ' The NullDate check comes first, so an unset date shows as blank rather than as a
            ' formatted placeholder date.
            If CreatedDate = NullDate Then Return ""
            ' A fixed two-digit-year pattern is used here, while ModifiedDateString uses the
            ' culture's short date, so the two can look different. The "/" in a custom pattern is
            ' replaced by the culture's date separator.
            Return CreatedDate.ToString("MM/dd/yy")
        End Get
    End Property


    ReadOnly Property ModifiedDateString() As String
        Get
            If ModifiedDate = NullDate Then Return ""
            ' ToShortDateString follows the current thread's culture, so day order and year length
            ' can change with the machine's regional settings.
            Return ModifiedDate.ToShortDateString
        End Get
    End Property

    ''' <summary>
    ''' Unlike StatusDescription, this never looks at Completed, so a completed project still shows
    ''' the note of its current status.
    ''' </summary>
    ReadOnly Property StatusNote() As String
        Get
            ' An Integer compared with False is true only for 0, so a status that was never set,
            ' which nz also turns into 0, gives a blank note.
            If CurrentStatusID = False Then
                Return ""
            Else
                ' Each read builds a new data context. q.Count and q.First each send their own
                ' query, so one read of this property can reach the database twice.
                Dim db As New OfficeToolsDataContext(GetSQLConnectionString), q As IQueryable(Of tblProjectStatus)
                q = From x In db.tblProjectStatus
                     Where x.fldStatusID = CurrentStatusID
                ' Only the first matching status row is used; with no match the note is blank.
                If q.Count > 0 Then
                    Return nz(q.First().fldStatusNote, "")
                End If
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' Checks run in this order: no status gives "Unprocessed", then Completed gives "Complete",
    ''' then the linked description text. Example: status 7 with Completed True returns "Complete"
    ''' without running the query.
    ''' </summary>
    ReadOnly Property StatusDescription() As String
        Get
            ' Status 0 reads as "Unprocessed" before Completed is checked, so a completed project
            ' with no status still shows "Unprocessed".
            If CurrentStatusID = False Then
                Return "Unprocessed"
            Else
                If Completed = True Then Return "Complete"
                ' The query is built only when the status is non-zero and the project is not
                ' complete. A completed project with a status therefore never touches the database
                ' here.
                Dim db As New OfficeToolsDataContext(GetSQLConnectionString), q As IQueryable(Of tblProjectStatus)
                q = From x In db.tblProjectStatus
                 Where x.fldStatusID = CurrentStatusID
                If q.Count > 0 Then
                    ' The linked description row may be missing; the status then shows as blank
                    ' rather than failing.
                    If Not q.First().valTblProjectStatuse Is Nothing Then
                        ' q.First() is evaluated again here as a second query. The result still
                        ' comes from the row matching CurrentStatusID at the moment of the call.
                        Return nz(q.First().valTblProjectStatuse.fldProjectStatusDesc, "")
                    End If
                    Return ""
                End If
                Return ""
            End If
        End Get
    End Property


#Region "Differentials"
    ''' <summary>
    ''' A positive result means over budget. Example: actual 1500 against a budget of 1200 gives
    ''' 300.
    ''' </summary>
    ReadOnly Property CostDifferential() As Double
        Get
            ' A zero budget means none was set, so 0 is returned instead of the actual cost.
            If BudgetDollars = 0 Then Return 0
            Dim x As Double = ActualCost - BudgetDollars
            ' Cost difference is rounded to whole units, while hours and fees keep 2 places.
            ' Math.Round rounds halves to even, so 12.5 becomes 12 and 13.5 becomes 14.
            Return Math.Round(x)
        End Get
    End Property


    ReadOnly Property CostPercentage() As Double
        Get
            ' A zero budget returns 0 instead of dividing by zero. Example: actual 1500 against
            ' budget 1200 gives 1.25, meaning 25% over.
            If BudgetDollars = 0 Then Return 0
            Dim x As Double = ActualCost / BudgetDollars
            Return Math.Round(x, 2)
        End Get
    End Property

    ''' <summary>
    ''' A negative result means under budget. Example: 30 actual hours against 40 budgeted gives
    ''' -10.
    ''' </summary>
    ReadOnly Property HoursDifferential() As Double
        Get
            If BudgetHours = 0 Then Return 0
            Dim x As Double = ActualHours - BudgetHours
            Return Math.Round(x, 2)
        End Get
    End Property


    ReadOnly Property HoursPercentage() As Double
        Get
            ' Example: 30 actual hours against 40 budgeted gives 0.75.
            If BudgetHours = 0 Then Return 0
            Dim x As Double = ActualHours / BudgetHours
            Return Math.Round(x, 2)
        End Get
    End Property

    ReadOnly Property DeliveryDifferential() As TimeSpan
        Get
            ' No promised date gives a zero span, the same value as a project promised for today.
            If PromisedDate = NullDate Then Return New TimeSpan(0)
            ' Measured from today's date at midnight, so the result is whole days: positive while
            ' the promised date is ahead, negative once it has passed. Ten days ahead gives
            ' 10.00:00:00.
            Return PromisedDate.Subtract(Date.Now.Date)
        End Get
    End Property

    ''' <summary>
    ''' Values above 1 mean the promised date has passed. Example: created 1 Mar, promised 11 Mar,
    ''' today 16 Mar gives Used 15 over Total 10, which is 1.5.
    ''' </summary>
    ReadOnly Property DeliveryPercentage() As Double
        Get
            If PromisedDate = NullDate Then Return 0
            ' DateDiff by day counts calendar-day boundaries, so the time of day in CreatedDate is
            ' ignored. Example: created 1 Mar, promised 11 Mar, today 6 Mar gives Total 10, Used
            ' 5, result 0.5.
            Dim Total As Long = DateDiff(DateInterval.Day, CreatedDate, PromisedDate)
            ' Total is 0 when the project was created on its promised day. Returning early avoids
            ' dividing by zero, which with Double results would give Infinity or NaN instead of an
            ' error.
            If Total = 0 Then Return 0
            Dim Used As Long = DateDiff(DateInterval.Day, CreatedDate, Date.Now.Date)
            ' Both values are Long, but / in Visual Basic always gives a Double, so the fraction
            ' is kept.
            Dim x As Double = Used / Total
            Return Math.Round(x, 2)
        End Get
    End Property

    ''' <summary>
    ''' Example: a fee of 950 against a budget of 1000 gives -50, kept to two decimal places.
    ''' </summary>
    ReadOnly Property FeeDifferential() As Double
        Get
            ' A zero fee budget returns 0, the same as a fee that exactly meets its budget.
            If BudgetRetail = 0 Then Return 0
            Dim x As Double = ActualRetail - BudgetRetail
            Return Math.Round(x, 2)
        End Get
    End Property

    ''' <summary>
    ''' Example: a fee of 1100 against a budget of 1000 gives 1.1. A zero budget returns 0 instead
    ''' of dividing.
    ''' </summary>
    ReadOnly Property FeePercentage() As Double
        Get
            If BudgetRetail = 0 Then Return 0
            Dim x As Double = ActualRetail / BudgetRetail
            Return Math.Round(x, 2)
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Shows initials for EmployeeID. CreateProject also uses that ID for all four quarterly reps
    ''' on a new row.
    ''' </summary>
    ReadOnly Property ProjectManagerString() As String
        Get
            Return GetStaffInitials(EmployeeID)
        End Get
    End Property

    ''' <summary>
    ''' Uses the same fixed MM/dd/yy pattern as CreatedDateString, so both show two-digit years. An
    ''' unset date gives blank.
    ''' </summary>
    ReadOnly Property DueDateString() As String
        Get
            If DueDate = NullDate Then Return ""
            Return DueDate.ToString("MM/dd/yy")
        End Get
    End Property

    ''' <summary>
    ''' Follows the same rule as DueDateString: blank when unset, otherwise a fixed two-digit-year
    ''' pattern.
    ''' </summary>
    ReadOnly Property ReceivedDateString() As String
        Get
            If ReceivedDate = NullDate Then Return ""
            Return ReceivedDate.ToString("MM/dd/yy")
        End Get
    End Property

    ''' <summary>
    ''' Starts with a new, empty row that no data context knows about; saving it goes through
    ''' CreateProject.
    ''' </summary>
    Public Sub New()
        ' The ProjectTable setter does not touch HasChanged, so a new object starts with
        ' HasChanged False.
        ProjectTable = New tblProject
    End Sub

    ''' <summary>
    ''' Wraps the given row without copying it, so the setters change that row directly, and any
    ''' data context tracking it will see the changes.
    ''' </summary>
    Public Sub New(ByVal ProjTable As tblProject)
        ' HasChanged starts False even if the wrapped row already holds edits that were made
        ' elsewhere and not yet saved.
        ProjectTable = ProjTable

    End Sub


    ''' <summary>
    ''' Counts stored projects with the same contact, description and due date. The parameters
    ''' shadow the ContactID and DueDate properties, so the query uses the arguments, not this
    ''' object's values. If this project is already saved with those values, it counts itself.
    ''' </summary>
    Public Function FindDuplicates(ByVal ContactID As Integer, ByVal ProjectDescID As Integer, ByVal DueDate As Date) As Integer
        ' A new data context is opened for each call.
        Dim db As New OfficeToolsDataContext(GetSQLConnectionString), q As IQueryable(Of Integer), q1, count As Integer
        ' When nothing matches, the loop never runs and 0 is returned.
        count = 0
        ' The due date must match exactly, time part included, so the same day at a different time
        ' is not counted.
        q = (From p In db.tblProjects Where p.fldProjectContactID = ContactID And _
         p.fldProjectDescriptionID = ProjectDescID And p.fldProjectDueDate = DueDate Select p.fldProjectID)
        ' Enumerating the query runs it; rows are counted on the client one by one, and the
        ' selected IDs are not used.
        For Each q1 In q
            count += 1
        Next
        Return count
    End Function

    ''' <summary>
    ''' Inserts a new row built from this object's property values, not from ProjectTable itself.
    ''' ProjectTable is not attached or updated, so the new ID ends up on proj only and HasChanged
    ''' is left as it was.
    ''' </summary>
    Public Sub CreateProject()
        ' CreateProject uses its own data context, so the inserted row is not tracked by any
        ' context that loaded this object's row.
        Dim db As New OfficeToolsDataContext(GetSQLConnectionString)
        ' A fresh row is built rather than inserting ProjectTable. Any ProjectTable column that is
        ' not copied below therefore never reaches the new row.
        Dim proj As New tblProject
        ' This query is deferred and only runs at the For Each below, after all other fields are
        ' set.
        Dim da = From d In db.valTblProjectDescriptions
             Where d.fldProjectDescID = DescriptionID
             Select d.fldDefaultWorkCodeID, d.fldDefaultBudgetDollars, d.fldDefaultBudgetFee, d.fldDefaultBudgetHours
        proj.fldProjectContactID = ContactID
        proj.fldProjectYear = Year
        proj.fldProjectDescriptionID = DescriptionID
        proj.fldProjectCurrentStatusID = CurrentStatusID
        ' The stored type comes from GetCompanyType(), not from this object's Type property.
        proj.fldProjectType = GetCompanyType()
        proj.fldProjectReRunNumber = ReRunNumber
        proj.fldCreatedDate = Date.Now

        ' The contact name is looked up from ContactID; the ContactName property is not copied.
        proj.fldProjectContact = GetCompanyContactName(ContactID)
        proj.fldProjectEmployeeID = EmployeeID
        proj.fldProjectEstimates = Estimates
        ' All four quarterly estimate reps start as the project's employee; the per-quarter rep
        ' properties of this object are not copied.
        proj.fldProjectEstimate1stQuarterAssignedRepID = EmployeeID
        proj.fldProjectEstimate2ndQuarterAssignedRepID = EmployeeID
        proj.fldProjectEstimate3rdQuarterAssignedRepID = EmployeeID
        proj.fldProjectEstimate4thQuarterAssignedRepID = EmployeeID
        proj.fldProjectPopup = Popup
        proj.fldProjectPopupUnit = PopupUnit
        proj.fldProjectPopupValue = PopupValue
        proj.fldProjectReminderOn = ReminderOn
        proj.fldProjectReminderUnit = ReminderUnit
        proj.fldProjectReminderValue = ReminderValue
        proj.fldProjecStatustNotUnprocessedTaskListOn = NotUnprocessedOn
        proj.fldProjecStatustUnprocessedTaskListOn = UnprocessedOn
        proj.fldProjecStatustUnprocessedTaskListUnit = UnprocessedUnit
        proj.fldProjecStatustUnprocessedTaskListValue = UnprocessedValue
        proj.fldProjectEstimatePopupOn = EstimatePopupOn
        proj.fldProjectEstimatePopupUnit = EstimatePopupUnit
        proj.fldProjectEstimatePopupValue = EstimatePopupValue
        proj.fldProjectEstimateTaskListOn = EstimateTaskListOn
        proj.fldProjectEstimateTaskListUnit = EstimateTaskListUnit
        proj.fldProjectEstimateTaskListValue = EstimateTaskListValue
        proj.fldProjectRateID = WorkCodeID
        ' Unlike the optional dates that follow, the due date is assigned with no NullDate check.
        proj.fldProjectDueDate = DueDate
        ' NullDate marks an unset date, so these columns are only assigned when a real date exists
        ' and otherwise keep the new row's default.
        If FirstExtentionDueDate <> NullDate Then proj.fldProject1stExtentionDueDate = FirstExtentionDueDate
        If SecondExtentionDueDate <> NullDate Then proj.fldProject2ndExtentionDueDate = SecondExtentionDueDate
        If Estimate1stQuarterDueDate <> NullDate Then proj.fldProjectEstimate1stQuarterDueDate = Estimate1stQuarterDueDate
        If Estimate2ndQuarterDueDueDate <> NullDate Then proj.fldProjectEstimate2ndQuarterDueDate = Estimate2ndQuarterDueDueDate
        If Estimate3rdQuarterDueDate <> NullDate Then proj.fldProjectEstimate3rdQuarterDueDate = Estimate3rdQuarterDueDate
        If Estimate4thQuarterDueDate <> NullDate Then proj.fldProjectEstimate4thQuarterDueDate = Estimate4thQuarterDueDate
        ' An empty alias is not written, so the column keeps the new row's default.
        If ProjectAlias <> "" Then proj.fldProjectAlias = ProjectAlias
        proj.fldProjectActivityListRed = ActivityListRed
        proj.fldProjectActivityListRedHour = ActivityListRedHour
        proj.fldProjectActivityListRedCost = ActivityListRedCost
        proj.fldProjectActivityListRedPrice = ActivityListRedPrice
        proj.fldProjectActivityListYellow = ActivityListYellow
        proj.fldProjectActivityListYellowHour = ActivityListYellowHour
        proj.fldProjectActivityListYellowCost = ActivityListYellowCost
        proj.fldProjectActivityListYellowPrice = ActivityListYellowPrice
        proj.fldProjectPopupReminderRed = PopupReminderRed
        proj.fldProjectPopUpReminderRedHour = PopupReminderRedHour
        proj.fldProjectPopUpReminderRedCost = PopupReminderRedCost
        proj.fldProjectPopUpReminderRedPrice = PopupReminderRedPrice
        proj.fldProjectPopupReminderYellow = PopupReminderYellow
        proj.fldProjectPopupReminderYellowHour = PopupReminderYellowHour
        proj.fldProjectPopupReminderYellowCost = PopupReminderYellowCost
        proj.fldProjectPopupReminderYellowPrice = PopupReminderYellowPrice
        proj.fldReminderDeliveryYellowAlert = ReminderDeliveryYellowAlert
        proj.fldReminderDeliveryRedAlert = ReminderDeliveryRedAlert
        proj.fldProjectActivityListRedCostStaff = ActivityListRedCostStaff
        proj.fldProjectActivityListRedPriceStaff = ActivityListRedPriceStaff
        proj.fldProjectActivityListYellowCostStaff = ActivityListYellowCostStaff
        proj.fldProjectActivityListYellowPriceStaff = ActivityListYellowPriceStaff
        ' Assigned with no NullDate check, the same as DueDate.
        proj.fldProjectReceivedDate = ReceivedDate

        ' Both creator columns take CreatedByID; the CreatedBy property is not read here.
        proj.fldProjectCreatedByID = CreatedByID
        proj.fldCreatedBy = CreatedByID
        proj.fldCreatedDate = Date.Now
        ' Budget hours, cost and fee come from the description defaults, not from this object's
        ' Budget properties. With no matching description they stay unset; with several rows, the
        ' last one read wins.
        For Each dr In da
            proj.fldProjectBudgetHours = dr.fldDefaultBudgetHours
            proj.fldProjectBudgetDollars = dr.fldDefaultBudgetDollars
            proj.fldEstimateRetailDollars = dr.fldDefaultBudgetFee
        Next
        ' Nothing reaches the database until SubmitChanges; a failure there throws to the caller,
        ' and no row is inserted.
        db.tblProjects.InsertOnSubmit(proj)
        db.SubmitChanges()
    End Sub

    ''' <summary>
    ''' Points the project at its latest linked status row (highest fldStatusID); with none it is left as is.
    ''' </summary>
    Public Sub UpdateCurrentStatus(ByVal ProjectID As Integer)
        ' The ProjectID parameter shadows the property, so the project that gets updated is the
        ' one passed in. It need not be this object's row.
        Dim db As New OfficeToolsDataContext(GetSQLConnectionString)
        ' Relations are sorted by their fldProjectStatusID, highest first, and the status row of
        ' the first one is taken. With no relations, FirstOrDefault gives Nothing and the method
        ' writes nothing.
        Dim st = (From r In db.tblProjectStatusRelations Where r.fldProjectID = ProjectID
                  Order By r.fldProjectStatusID Descending Select r.tblProjectStatus).FirstOrDefault
        If st Is Nothing Then Return
        ' Single throws InvalidOperationException if no project, or more than one, has this ID.
        ' The status change is then not saved.
        Dim proj = db.tblProjects.Single(Function(p) p.fldProjectID = ProjectID)
        ' Status ID, rep, location and creator are all copied from one status row, so the
        ' project's four current-status columns describe the same status.
        proj.fldProjectCurrentStatusID = st.fldStatusID
        proj.fldCurrentStatusRepID = st.fldStatusEmployeeID
        proj.fldCurrentStatusLocationID = st.fldStatusLocationID
        proj.fldCurrentStatusCreatedByID = st.fldStatusCreatedByID
        ' Only the database row changes here. This object's ProjectTable is a different instance
        ' and keeps its old CurrentStatusID.
        db.SubmitChanges()
    End Sub

End Class
