Imports BusinessLayer
Imports DataAccessLayer
Imports LinqLayer
Partial Public Class CreateProject
    Inherits System.Windows.Forms.Form

    Private Sub CancelButton_Click(ByVal sender As System.Object, _
                 ByVal e As System.EventArgs) _
                 Handles CancelButton.Click

        ' Yes/No buttons with the question icon. Only Yes closes the form, so No leaves every
        ' entered value in place.
        If MsgBox("Cancel this new project?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, APP_TITLE) = MsgBoxResult.Yes Then Close()
    End Sub

    ''' <summary>
    ''' The steps run in a fixed order: prepare, copy from the existing project, record the current
    ''' status, then update activities.
    ''' </summary>
    Private Sub CreateButton_Click(ByVal sender As System.Object, _
                 ByVal e As System.EventArgs) _
                 Handles CreateButton.Click
        Dim db As New DataFactory()
        Dim assignments As New AssignmentManager()

        If Not ValidateFields() Then Exit Sub

        'check for new project creation rules
        Dim options As BusinessLayer.AssignmentOptions = assignments.GetAssignmentOptions(ProjectDescCombo.SelectedValue)

        ' PrepareProject runs on every create, before anything is copied from an existing project.
        PrepareProject()
        ' The new row is the contact's highest project ID; the copy and status steps below need it.
        ProjectID = db.dbGetClientProjects(lngContactID).Compute("MAX(fldProjectID)", "")

        ' A nonzero existing project ID means the new project is based on an existing one. At
        ' zero, the notes copy, the budget rollover and the last year's budget update are all
        ' skipped.
        If lngExistingProjectID <> 0 Then
            ' The notes and budget settings are checked separately, so either can be copied
            ' without the other.
            If db.dbCopyProjectNotes() Then CopyProjectNotes()
            If db.dbCopyBudgetInfo Then RollOverBudgets()

            If options.CreateAssignmentGroups Then

            Else
                Dim companyInfo As MyCompanyInfo = New MyCompanyInfo(0)

                If companyInfo.fldAutoCreateProjectStatusOnReceived = True Then
                    If ReceivedDate.Text = "" Then

                    End If
                End If

            End If
            ' This runs for every project based on an existing one, after any rollover. It runs
            ' whatever the two copy settings and the assignment options hold.
            UpdateLastYearsBudget()

        End If

        ' The current status is recorded for every new project, including one not based on an
        ' existing project.
        UpdateProjectCurrentStatus()

        ' This test is "> 0" while the earlier one is "<> 0", so a negative existing ID runs the
        ' copy and budget steps but never updates activities. Activities are updated only after
        ' the current status has been recorded.
        If lngExistingProjectID > 0 Then UpdateProjectActivities()
        Close()

    End Sub

    ''' <summary>
    ''' The project this one is based on leaves the activity list, as a completed project does in
    ''' PostNewStatus.
    ''' </summary>
    Private Sub UpdateProjectActivities()
        Dim db As New DataFactory()
        db.dbUpdateActivityList(lngExistingProjectID, EventTypes.DEAD_EVENT)
    End Sub

    Private Sub CreateProject_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Staff As New BusinessLayer.EmployeeManager
        Dim Locations As New BusinessLayer.LocationManager
        Dim WorkCodes As New BusinessLayer.WorkCodeManager
        ' Reminder units as LinqLayer's GetReminderDate reads them.
        Dim Units As New DataTable
        Units.Columns.Add("Desc") : Units.Columns.Add("Value", GetType(Integer))
        For Each u In New String() {"Minutes", "Hours", "Days", "Weeks", "Months"}
            Units.Rows.Add(u, Units.Rows.Count + 1)
        Next
        Staff.AddAll()
        Locations.AddProjectLocations()
        WorkCodes.AddAll()
        FillCombo(ProjectDescCombo, New ProjectDescriptionManager, "Description", "DescriptionID")
        FillCombo(WorkCodeCombo, WorkCodes, "workCodeDesc", "workCodeID", False)
        FillCombo(InitialAssignmentLocation, Locations, "LocationDesc", "LocationID")
        For Each c In New ComboBox() {ProjectManagerCombo, InitialAssignmentEmployee, ActivityListRedCostStaff, ActivityListRedPriceStaff, _
                ActivityListYellowCostStaff, ActivityListYellowPriceStaff, PopupReminderRedCostStaff, PopupReminderRedPriceStaff, _
                PopupReminderYellowCostStaff, PopupReminderYellowPriceStaff}
            FillCombo(c, Staff, "FullName", "EmployeeID")
        Next
        For Each c In New ComboBox() {ActivityListUnits, PopupUnits, ProjectStatusUnprocessedTaskListUnits, _
                ProjectStatusUnprocessedPopupUnit, EstimateTaskListUnits, EstimatePopupUnits}
            c.DisplayMember = "Desc" : c.ValueMember = "Value" : c.BindingContext = BindingContext : c.DataSource = Units.Copy
        Next
        GetCompanyDefaults()
        ProjectAlias.Text = strProjectAlias
        If lngExistingProjectID <> 0 Then
            ' Description, manager and work code carry over from the project this one is based on.
            Dim Existing As LinqLayer.Project = (New LinqLayer.ProjectManager(lngExistingProjectID))(0)
            ProjectDescCombo.SelectedValue = Existing.DescriptionID
            ProjectManagerCombo.SelectedValue = Existing.EmployeeID
            WorkCodeCombo.SelectedValue = Existing.WorkCodeID
        End If
    End Sub

    ''' <summary>
    ''' Binds a combo to its own table of the items, with an empty entry as -1 first: the value
    ''' ValidateFields treats as nothing chosen, and the empty text on which PrepareProject falls
    ''' back. The work code, stored as it stands, lists only the items.
    ''' </summary>
    Private Sub FillCombo(ByVal Combo As ComboBox, ByVal Items As IEnumerable, ByVal Display As String, ByVal Value As String, Optional ByVal Empty As Boolean = True)
        Dim List As New DataTable
        List.Columns.Add(Display) : List.Columns.Add(Value, GetType(Integer))
        If Empty Then List.Rows.Add("", -1)
        For Each Item In Items
            List.Rows.Add(CallByName(Item, Display, CallType.Get), CallByName(Item, Value, CallType.Get))
        Next
        Combo.DisplayMember = Display
        Combo.ValueMember = Value
        ' Bound at once, on tab pages not yet shown too, so the values set on Load stay selected.
        Combo.BindingContext = BindingContext
        Combo.DataSource = List
    End Sub

    ''' <summary>
    ''' A chosen description reloads the initial assignments on offer: those of its assignment group
    ''' when it uses groups, otherwise all of them.
    ''' </summary>
    Private Sub ProjectDescCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProjectDescCombo.SelectedIndexChanged
        If ProjectDescCombo.SelectedValue Is Nothing OrElse ProjectDescCombo.SelectedValue = -1 Then Exit Sub
        Dim assignments As New AssignmentManager()
        Dim options As BusinessLayer.AssignmentOptions = assignments.GetAssignmentOptions(ProjectDescCombo.SelectedValue)
        If options.UseAssignmentGroups = True Then
            assignments.AddAllProjectDesc(ProjectDescCombo.SelectedValue)
        Else
            assignments.AddAllProjectDesc()
        End If
        FillCombo(InitialAssignment, assignments, "AssignmentDesc", "AssignmentID")
    End Sub
End Class
