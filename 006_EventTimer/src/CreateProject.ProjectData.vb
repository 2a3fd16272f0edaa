' Collects the settings for a new project on a Windows form and saves them through the LinqLayer
' data classes. A constructor records the contact, an optional existing project ID and an alias.
' GetCompanyDefaults then fills the reminder, popup, estimate and alert controls from company
' record 0 and picks default staff. ValidateFields checks the required input, and PrepareProject
' copies the control values into a LinqLayer.Project and calls its CreateProject. The remaining
' public methods pass lngExistingProjectID and ProjectID, neither of which they change, to the
' notes, budget and status classes.
Partial Public Class CreateProject
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Caption used on every message box that ValidateFields raises.
    ''' </summary>
    Private APP_TITLE As String = "Office Tools Professional"

    ''' <summary>
    ''' Ticking the box stamps today's date in the local short-date format, and unticking clears it.
    ''' An empty ReceivedDate is then left unset by PrepareProject. ValidateFields rejects it when
    ''' the company requires a received date and an initial assignment is chosen.
    ''' </summary>
    Private Sub chkMarkReceived_CheckedChanged(sender As Object, e As EventArgs) Handles chkMarkReceived.CheckedChanged
        If chkMarkReceived.Checked = True Then
            ReceivedDate.Text = System.DateTime.Now.ToShortDateString
        Else
            ReceivedDate.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Overload for a project based on an existing one. The shorter overloads set
    ''' lngExistingProjectID to 0 and the alias to an empty string when they are not given.
    ''' </summary>
    Public Sub New(ByVal ExistingProjectID As Int64, ByVal ContactID As Int64, ByVal ProjectAlias As String)
        InitializeComponent()
        lngExistingProjectID = ExistingProjectID
        lngContactID = ContactID
        strProjectAlias = ProjectAlias
    End Sub
    Public Sub New(ByVal ContactID As Int64, ByVal ProjectAlias As String)
        InitializeComponent()
        lngExistingProjectID = 0
        lngContactID = ContactID
        strProjectAlias = ProjectAlias
    End Sub
    Public Sub New(ByVal ContactID As Int64)
        InitializeComponent()
        lngExistingProjectID = 0
        lngContactID = ContactID
        strProjectAlias = ""
    End Sub
    ''' <summary>
    ''' With no arguments the contact ID is 0, so GetCompanyDefaults looks up contact 0 and the
    ''' duplicate check runs against contact 0.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        lngExistingProjectID = 0
        lngContactID = 0
        strProjectAlias = ""
    End Sub
    ''' <summary>
    ''' Builds a new LinqLayer.Project straight from the controls and saves it. Nothing here checks
    ''' the input; the required-field rules live in ValidateFields.
    ''' </summary>
    Private Sub PrepareProject()
        Dim ProjectClass As New LinqLayer.Project
        With ProjectClass
            .Year = ProjectYear.Text
            .ContactID = lngContactID
            .DescriptionID = ProjectDescCombo.SelectedValue
            ' Every new project starts at status 1 with rerun number 0.
            .CurrentStatusID = 1
            .ReRunNumber = 0
            .EmployeeID = ProjectManagerCombo.SelectedValue
            .Estimates = EstimatesCheck.Checked
            ' All four quarterly estimate reps take the project manager's ID from
            ' ProjectManagerCombo.
            .Estimate1stQuarterAssignedRepID = ProjectManagerCombo.SelectedValue
            .Estimate2ndQuarterAssignedRepID = ProjectManagerCombo.SelectedValue
            .Estimate3rdQuarterAssignedRepID = ProjectManagerCombo.SelectedValue
            .Estimate4thQuarterAssignedRepID = ProjectManagerCombo.SelectedValue
            .Popup = chkPopupOn.Checked
            .PopupUnit = PopupUnits.SelectedValue
            .PopupValue = PopupValue.Text
            .ReminderOn = chkActivityListOn.Checked
            .ReminderUnit = ActivityListUnits.SelectedValue
            .ReminderValue = ActivityListValue.Text
            .NotUnprocessedOn = ProjectStatusNotUnprocessedTaskListOn.Checked
            .UnprocessedOn = ProjectStatusUnprocessedTaskListOn.Checked
            .UnprocessedUnit = ProjectStatusUnprocessedTaskListUnits.SelectedValue
            .UnprocessedValue = ProjectStatusUnprocessedTaskListValue.Text
            .EstimatePopupOn = EstimatePopupOn.Checked
            .EstimatePopupUnit = EstimatePopupUnits.SelectedValue
            .EstimatePopupValue = EstimatePopupValue.Text
            .EstimateTaskListOn = EstimateTaskListOn.Checked
            .EstimateTaskListUnit = EstimateTaskListUnits.SelectedValue
            .EstimateTaskListValue = EstimateTaskListValue.Text
            .WorkCodeID = WorkCodeCombo.SelectedValue
            .DueDate = DueDate.Text
            ' Each optional date is assigned only when its box has text. A blank box leaves the
            ' property at the value the new object already holds, so no empty string is converted.
            If Extention1DueDate.Text <> "" Then
                .FirstExtentionDueDate = Extention1DueDate.Text
            End If
            If Extention2DueDate.Text <> "" Then
                .SecondExtentionDueDate = Extention2DueDate.Text
            End If
            If Estimate1stQuarterDueDate.Text <> "" Then
                .Estimate1stQuarterDueDate = Estimate1stQuarterDueDate.Text
            End If
            If Estimate2ndQuarterDueDate.Text <> "" Then
                .Estimate2ndQuarterDueDueDate = Estimate2ndQuarterDueDate.Text
            End If
            If Estimate3rdQuarterDueDate.Text <> "" Then
                .Estimate3rdQuarterDueDate = Estimate3rdQuarterDueDate.Text
            End If
            If Estimate4thQuarterDueDate.Text <> "" Then
                .Estimate4thQuarterDueDate = Estimate4thQuarterDueDate.Text
            End If
            If ProjectAlias.Text <> "" Then
                .ProjectAlias = ProjectAlias.Text
            End If
            If ReceivedDate.Text <> "" Then .ReceivedDate = ReceivedDate.Text
            .ActivityListRed = ActivityListRed.Checked
            .ActivityListRedHour = ActivityListRedHours.Text
            .ActivityListRedCost = ActivityListRedCost.Text
            .ActivityListRedPrice = ActivityListRedPrice.Text
            .ActivityListYellow = ActivityListYellow.Checked
            .ActivityListYellowHour = ActivityListYellowHours.Text
            .ActivityListYellowCost = ActivityListYellowCost.Text
            .ActivityListYellowPrice = ActivityListYellowPrice.Text
            .PopupReminderRed = PopupReminderRed.Checked
            .PopupReminderRedHour = PopupReminderRedHours.Text
            .PopupReminderRedCost = PopupReminderRedCost.Text
            .PopupReminderRedPrice = PopupReminderRedPrice.Text
            .PopupReminderYellow = PopupReminderYellow.Checked
            .PopupReminderYellowHour = PopupReminderYellowHours.Text
            .PopupReminderYellowCost = PopupReminderYellowCost.Text
            .PopupReminderYellowPrice = PopupReminderYellowPrice.Text
            .ReminderDeliveryYellowAlert = PopupReminderYellowDelivery.Text
            .ReminderDeliveryRedAlert = PopupReminderRedDelivery.Text
            .ActivityListDeliveryYellowAlert = ActivityListYellowDelivery.Text
            .ActivityListDeliveryRedAlert = ActivityListRedDelivery.Text
            ' A staff combo with empty text falls back to the project manager. For example, if
            ' ActivityListRedCostStaff shows nothing and the manager combo's value is 12, the
            ' red-alert cost staff becomes 12.
            If ActivityListRedCostStaff.Text <> "" Then
                .ActivityListRedCostStaff = ActivityListRedCostStaff.SelectedValue
            Else
                .ActivityListRedCostStaff = ProjectManagerCombo.SelectedValue
            End If
            If ActivityListRedPriceStaff.Text <> "" Then
                .ActivityListRedPriceStaff = ActivityListRedPriceStaff.SelectedValue
            Else
                .ActivityListRedPriceStaff = ProjectManagerCombo.SelectedValue
            End If
            If ActivityListYellowCostStaff.Text <> "" Then
                .ActivityListYellowCostStaff = ActivityListYellowCostStaff.SelectedValue
            Else
                .ActivityListYellowCostStaff = ProjectManagerCombo.SelectedValue
            End If
            If ActivityListYellowPriceStaff.Text <> "" Then
                .ActivityListYellowPriceStaff = ActivityListYellowPriceStaff.SelectedValue
            Else
                .ActivityListYellowPriceStaff = ProjectManagerCombo.SelectedValue
            End If
            ' The save happens here, after every property above has been set.
            .CreateProject()
        End With
    End Sub
    ''' <summary>
    ''' Fills the alert and reminder controls from company record 0 and picks default staff for this
    ''' contact. It reads lngContactID, so it must run after a constructor has set it. It overwrites
    ''' whatever is already in these controls.
    ''' </summary>
    Public Sub GetCompanyDefaults()
        Dim EmployeeClass As New LinqLayer.Employee
        Dim ContactClass As New LinqLayer.ContactManager
        Dim SelectedContact As LinqLayer.Contact = ContactClass.GetContact(lngContactID)
        Dim CompanyInfo As New LinqLayer.MyCompanyInfo(0)
        With CompanyInfo
            chkActivityListOn.Checked = .fldDefaultProjectDueDateTaskListOn
            ActivityListUnits.SelectedValue = .fldDefaultProjectDueDateTaskListUnit
            ActivityListValue.Text = .fldDefaultProjectDueDateTaskListValue

            chkPopupOn.Checked = .fldProjectPopup
            PopupUnits.SelectedValue = .fldProjectPopupUnit
            PopupValue.Text = .fldProjectPopupValue

            ProjectStatusNotUnprocessedTaskListOn.Checked = .fldDefaultProjecStatustNotUnprocessedTaskListOn
            ProjectStatusUnprocessedTaskListOn.Checked = .fldDefaultProjecStatustUnprocessedTaskListOn
            ProjectStatusUnprocessedTaskListUnits.SelectedValue = .fldDefaultProjecStatustUnprocessedTaskListUnit
            ProjectStatusUnprocessedTaskListValue.Text = .fldDefaultProjecStatustUnprocessedTaskListValue

            ProjectStatusNotUnprocessedPopupOn.Checked = .fldProjectStatusNotUnprocessedPopupOn
            ProjectStatusUnprocessedPopupOn.Checked = .fldProjectStatusUnprocessedPopupOn
            ProjectStatusUnprocessedPopupUnit.SelectedValue = .fldProjectStatusUnprocessedPopupUnit
            ProjectStatusUnprocessedPopupValue.Text = .fldProjectStatusUnprocessedPopupValue

            EstimatesCheck.Checked = .fldProjectEnableEstimates
            EstimateTaskListOn.Checked = .fldDefaultProjectEstimateTaskListOn
            EstimateTaskListUnits.SelectedValue = .fldDefaultProjectEstimateTaskListUnit
            EstimateTaskListValue.Text = .fldDefaultProjectEstimateTaskListValue
            EstimatePopupOn.Checked = .fldProjectEstimatePopupOn
            EstimatePopupUnits.SelectedValue = .fldProjectEstimatePopupUnit
            EstimatePopupValue.Text = .fldProjectEstimatePopupValue

            ActivityListRed.Checked = .fldProjectActivityListRed
            ActivityListRedHours.Text = .fldProjectActivityListRedHour
            ActivityListRedCost.Text = .fldProjectActivityListRedCost
            ActivityListRedPrice.Text = .fldProjectActivityListRedPrice

            ActivityListYellow.Checked = .fldProjectActivityListYellow
            ActivityListYellowHours.Text = .fldProjectActivityListYellowHour
            ActivityListYellowCost.Text = .fldProjectActivityListYellowCost
            ActivityListYellowPrice.Text = .fldProjectActivityListYellowPrice

            PopupReminderRed.Checked = .fldProjectPopupReminderRed
            PopupReminderRedHours.Text = .fldProjectPopUpReminderRedHour
            PopupReminderRedCost.Text = .fldProjectPopUpReminderRedCost
            PopupReminderRedPrice.Text = .fldProjectPopUpReminderRedPrice

            PopupReminderYellow.Checked = .fldProjectPopupReminderYellow
            PopupReminderYellowHours.Text = .fldProjectPopupReminderYellowHour
            PopupReminderYellowCost.Text = .fldProjectPopupReminderYellowCost
            PopupReminderYellowPrice.Text = .fldProjectPopupReminderYellowPrice

            ' Cost staff for both alert levels default to the ID that GetCurrentEmployeeID
            ' returns.
            ActivityListRedCostStaff.SelectedValue = EmployeeClass.GetCurrentEmployeeID()
            ActivityListYellowCostStaff.SelectedValue = EmployeeClass.GetCurrentEmployeeID()

            PopupReminderYellowDelivery.Text = .fldReminderDeliveryYellowAlert
            PopupReminderRedDelivery.Text = .fldReminderDeliveryRedAlert
            ActivityListYellowDelivery.Text = .fldActivityListDeliveryYellowAlert
            ActivityListRedDelivery.Text = .fldActivityListDeliveryRedAlert
            ' Price staff go to the contact's billing manager when one is set, meaning an ID above
            ' 0. For example, BillingManagerID 7 selects 7 in both price combos, while 0 selects
            ' the current employee's ID instead.
            If SelectedContact.BillingManagerID > 0 Then

                ActivityListRedPriceStaff.SelectedValue = SelectedContact.BillingManagerID
                ActivityListYellowPriceStaff.SelectedValue = SelectedContact.BillingManagerID
            Else
                ActivityListRedPriceStaff.SelectedValue = EmployeeClass.GetCurrentEmployeeID()
                ActivityListYellowPriceStaff.SelectedValue = EmployeeClass.GetCurrentEmployeeID()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Returns True only when every check passes. Each failure shows a message, moves focus to the
    ''' offending control and yields False. The checks inside the initial-assignment block leave
    ''' through Exit Function, which also yields False because that is a Boolean function's default
    ''' result.
    ''' </summary>
    Public Function ValidateFields() As Boolean
        Dim AssignmentClass As BusinessLayer.AssignmentManager
        Dim CompanyInfo As New LinqLayer.MyCompanyInfo(0)
        Dim AssignmentInfo As BusinessLayer.AssignmentOptions
        Dim ProjectClass As New LinqLayer.Project
        AssignmentClass = New BusinessLayer.AssignmentManager
        ' Assignment options are fetched for the chosen description before any check runs, even
        ' when no description has been selected.
        AssignmentInfo = AssignmentClass.GetAssignmentOptions(ProjectDescCombo.SelectedValue)
        If ProjectYear.Text = "" Then
            MsgBox("Year is a required field.", MsgBoxStyle.Exclamation, APP_TITLE)
            ProjectYear.Focus()
            Return False
        End If
        If DueDate.Text = "" Then
            MsgBox("Due Date is a required field.", MsgBoxStyle.Exclamation, APP_TITLE)
            DueDate.Focus()
            Return False
        End If
        ' A value of -1 is treated as no selection. The list is dropped open so the user can pick
        ' straight away.
        If ProjectDescCombo.SelectedValue = -1 Then
            MsgBox("Project Description is a required field.", MsgBoxStyle.Exclamation, APP_TITLE)
            ProjectDescCombo.DroppedDown = True
            ProjectDescCombo.Focus()
            Return False
        End If

        If ProjectManagerCombo.SelectedValue = -1 Then
            MsgBox("Project Manager is a required field.", MsgBoxStyle.Exclamation, APP_TITLE)
            ProjectManagerCombo.DroppedDown = True
            ProjectManagerCombo.Focus()
            Return False
        End If
        ' The rules below apply only when an initial assignment is picked, meaning a value above
        ' 0. With none, the form passes after the four basic checks, and that includes skipping
        ' the duplicate check.
        If InitialAssignment.SelectedValue > 0 Then
            ' A staff member is needed only when the assignment options do not create assignment
            ' groups.
            If InitialAssignmentEmployee.SelectedValue = -1 And AssignmentInfo.CreateAssignmentGroups = False Then
                MsgBox("Please select a staff.", MsgBoxStyle.Exclamation, APP_TITLE)
                InitialAssignmentEmployee.Focus()
                InitialAssignmentEmployee.DroppedDown = True
                Exit Function
            End If
            If InitialAssignmentLocation.SelectedValue = -1 And CompanyInfo.fldProjectRequireLocations = True Then
                MsgBox("Please select as location.", MsgBoxStyle.Exclamation, APP_TITLE)
                InitialAssignmentLocation.Focus()
                InitialAssignmentLocation.DroppedDown = True
                Exit Function
            End If
            If CompanyInfo.fldProjectRequireDurations = True Then
                ' IsNumeric accepts numeric text such as "1.5", while blank text fails.
                If IsNumeric(InitialAssignmentEstimatedTime.Text) = False Then
                    MsgBox("Please enter a time estimate (in hours) for the initial status.", MsgBoxStyle.Exclamation, APP_TITLE)
                    InitialAssignmentEstimatedTime.Focus()
                    Exit Function
                End If
            End If
            If CompanyInfo.fldProjectRequireReceiveDate = True Then
                If ReceivedDate.Text = "" Then
                    MsgBox("Received date is a required field.", MsgBoxStyle.Exclamation, APP_TITLE)
                    ReceivedDate.Focus()
                    Exit Function
                End If
            End If
            ' Counts projects with the same contact, description and due date. DueDate is known to
            ' be non-empty by now and is converted with CDate. Any count above 0 asks the user,
            ' and answering No returns False.
            If ProjectClass.FindDuplicates(lngContactID, ProjectDescCombo.SelectedValue, CDate(DueDate.Text)) > 0 Then
                If MsgBox("There is already a project with the same description and due date for this contact. Do you want to create a duplicate project?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, APP_TITLE) = MsgBoxResult.No Then
                    Exit Function
                End If
            End If
        End If

        Return True
    End Function
    ''' <summary>
    ''' The notes manager is built for lngExistingProjectID, and Copy receives that ID and
    ''' ProjectID, in that order.
    ''' </summary>
    Public Sub CopyProjectNotes()
        Dim ProjectNotesClass As New LinqLayer.ProjectNotesManager(lngExistingProjectID)
        ProjectNotesClass.Copy(lngExistingProjectID, ProjectID)
    End Sub
    ''' <summary>
    ''' Hands both IDs to PushBudgetToNewProject, with the existing project first.
    ''' </summary>
    Public Sub UpdateLastYearsBudget()
        Dim ProjectBudgetClass As New LinqLayer.ProjectBudgetInfo
        ProjectBudgetClass.PushBudgetToNewProject(lngExistingProjectID, ProjectID)
    End Sub
    ''' <summary>
    ''' Makes three separate calls in order: project budget, staff budget, then staff rates. Each
    ''' gets the existing project ID first and ProjectID second, and an exception in one skips the
    ''' calls after it.
    ''' </summary>
    Public Sub RollOverBudgets()
        Dim ProjectBudgetClass As New LinqLayer.ProjectBudgetInfo
        ProjectBudgetClass.CopyProjectBudget(lngExistingProjectID, ProjectID)
        ProjectBudgetClass.CopyProjectStaffBudget(lngExistingProjectID, ProjectID)
        ProjectBudgetClass.CopyProjectStaffRates(lngExistingProjectID, ProjectID)
    End Sub
    ''' <summary>
    ''' Asks the Project layer to refresh the current status of ProjectID; lngExistingProjectID
    ''' plays no part here.
    ''' </summary>
    Public Sub UpdateProjectCurrentStatus()
        Dim ProjectClass As New LinqLayer.Project
        ProjectClass.UpdateCurrentStatus(ProjectID)
    End Sub
End Class
