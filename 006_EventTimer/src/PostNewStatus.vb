' A dialog that posts the next status for the owning TimerForm's current project, or completes the
' whole project. The constructor stores the owner and looks up the project's description ID, which
' drives the assignment options (groups, ordering, multiple assignments) read in several places.
' Each combo reloads its list from the business layer every time it drops down, and placeholder
' text marks a combo with no choice. On OK the current assignment is completed first. Then either
' the project and its assignments are closed and logged, with an offer to track the project again,
' or a new status row is saved through CreateStatus.
Imports BusinessLayer
Imports DataAccessLayer

Public Class PostNewStatus


#Region "Private"


    ''' <summary>
    ''' Fills the defaults: current date and time, the placeholder texts that the Leave handlers and
    ''' CheckRequiredFields compare against, and priority "3". It reads myParent, so the form must
    ''' be built through New(owner).
    ''' </summary>
    Private Sub PostNewStatus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtDate.Text = Date.Now.ToShortDateString
        txtTime.Text = Date.Now.ToShortTimeString
        AssignmentCombo.Text = "(Select Assignment)"
        EmployeeCombo.Text = "(Select Staff)"
        LocationCombo.Text = "(Select Location)"
        PriorityCombo.Text = "3"
        Me.GetProjectDesc()
        AssignmentDescLabel.Text = myParent.AssignmentDesc
        StaffLabel.Text = "For " + df.dbGetEmployeeName()

    End Sub

    ''' <summary>
    ''' Reloads on every drop-down so the list reflects current data; GetAssignments clears the
    ''' source first, so items are not duplicated.
    ''' </summary>
    Private Sub AssignmentCombo_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles AssignmentCombo.DropDown

        Me.GetAssignments()

    End Sub

    ''' <summary>
    ''' GetPriority binds with DisplayMember "Value", so it is switched to "Desc" here and the open
    ''' list shows descriptions.
    ''' </summary>
    Private Sub PriorityCombo_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles PriorityCombo.DropDown

        Me.GetPriority()
        PriorityCombo.DisplayMember = "Desc"

    End Sub

    ''' <summary>
    ''' The list shows Desc while open and Value once closed. The selection is saved into
    ''' selectedPriority before DisplayMember changes and set again afterwards, so the chosen
    ''' priority stays selected.
    ''' </summary>
    Private Sub PriorityCombo_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles PriorityCombo.DropDownClosed

        selectedPriority = PriorityCombo.SelectedItem
        PriorityCombo.DisplayMember = "Value"
        PriorityCombo.SelectedItem = selectedPriority

    End Sub

    Private Sub EmployeeCombo_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmployeeCombo.DropDown

        Me.GetEmployees()

    End Sub

    ''' <summary>
    ''' ValidateTime fills validTime, and the text is rewritten as a 12-hour time; for example,
    ''' 14:05 becomes "2:05 PM". If validTime is left unset, the field shows 12:00 AM, the time of
    ''' the default DateTime.
    ''' </summary>
    Private Sub txtTime_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTime.Leave

        Const FORMAT As String = "h:mm tt"
        Dim validTime As DateTime
        Dim timeValidator As New Time

        timeValidator.ValidateTime(txtTime.Text, validTime)

        txtTime.Text = validTime.ToString(FORMAT)

    End Sub

    ''' <summary>
    ''' Restores the placeholder when the box is cleared. CheckRequiredFields detects a missing
    ''' choice only by this exact text, so an empty box would pass its check.
    ''' </summary>
    Private Sub AssignmentCombo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AssignmentCombo.Leave

        If AssignmentCombo.Text = "" Then
            AssignmentCombo.Text = "(Select Assignment)"
        End If

    End Sub

    Private Sub EmployeeCombo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmployeeCombo.Leave

        If EmployeeCombo.Text = "" Then
            EmployeeCombo.Text = "(Select Staff)"
        End If

    End Sub

    Private Sub LocationCombo_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles LocationCombo.DropDown

        Me.GetLocations()

    End Sub

    Private Sub LocationCombo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LocationCombo.Leave

        If LocationCombo.Text = "" Then
            LocationCombo.Text = "(Select Location)"
        End If

    End Sub

    ''' <summary>
    ''' Acts only when the box becomes checked. Answering No unchecks it, which raises this event
    ''' again, and that unchecked pass does nothing. Answering Yes disables the box so completion
    ''' cannot be undone, then CheckFields locks the inputs.
    ''' </summary>
    Private Sub CompleteProject_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CompleteProject.CheckedChanged

        If CompleteProject.Checked Then
            If MsgBox("Are you sure you want to complete this project?", _
                    vbQuestion + vbYesNo, myParent.APP_TITLE) = vbNo Then
                CompleteProject.Checked = False
                Exit Sub
            Else
                OKButton.Focus()

                'Complete Project
                CompleteProject.Enabled = Not CompleteProject.Checked
                Me.CheckFields()
            End If
        End If

    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' AssignmentOptions are fetched for DescID, the description ID set in the constructor.
    ''' </summary>
    Private Sub OKButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OKButton.Click

        Dim aMgr As New AssignmentManager
        Dim ao As New AssignmentOptions
        ao = aMgr.GetAssignmentOptions(DescID)

        'Check required fields
        If ao.CreateAssignmentGroups = False Or ao.AllowMultipleAssignments = True Then
            ' Required fields are validated only when groups are off or multiple assignments are
            ' allowed. CheckRequiredFields itself passes everything while CompleteProject is
            ' checked.
            If Not CheckRequiredFields() Then Exit Sub
        End If

        ' Runs before the branch, so the current assignment is completed on both paths.
        df.dbCompleteAssignment(myParent.AssignmentID)

        'Post new status and complete current assignment if selected
        If CompleteProject.Checked Then
            'Close all assignments
            df.dbCompleteAllProjectAssignments(myParent.ProjectID)

            'Close project
            df.dbCompleteProject(myParent.ProjectID)

            'Log the project completion
            df.dbUpdateActivityList(myParent.ProjectID, EventTypes.DEAD_EVENT)

            ' On Yes, the project is reloaded by ID and its first row supplies the contact and
            ' alias for a new CreateProject dialog. The dialog is disposed by Using after it
            ' closes.
            If MsgBox("Do you want to track this project again?", vbQuestion + vbYesNo, myParent.APP_TITLE) = MsgBoxResult.Yes Then
                Dim Existing As LinqLayer.Project = (New LinqLayer.ProjectManager(myParent.ProjectID))(0)
                Using NewProject As New CreateProject(myParent.ProjectID, Existing.ContactID, Existing.ProjectAlias)
                    NewProject.ShowDialog(Me)
                End Using
            End If

        Else
            ' Saves a new status row built from the form inputs.
            CreateStatus()

        End If
        Me.Close()

    End Sub

#End Region

#Region "Public"

    ''' <summary>
    ''' DescID is computed once here, so every later options lookup uses the project's description
    ''' at construction time.
    ''' </summary>
    Sub New(ByVal owner As TimerForm)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        myParent = owner
        DescID = df.dbGetProjectDescriptionID(myParent.ProjectID)

    End Sub

    Sub GetAssignments()

        Dim aCollection As New AssignmentManager
        Dim ao As AssignmentOptions
        Dim aObject As Assignment

        ' Cleared before refilling so that repeated drop-downs do not stack duplicate items or
        ' auto-complete entries.
        ao = aCollection.GetAssignmentOptions(DescID)
        AssignmentSource.Clear()
        AssignmentCombo.AutoCompleteCustomSource.Clear()

        ' With assignment groups on, the list is limited to this project's description; otherwise
        ' every assignment is loaded.
        If ao.UseAssignmentGroups = True Then
            aCollection.AddAllProjectDesc(DescID)
        Else
            aCollection.AddAllProjectDesc()
        End If

        For Each aObject In aCollection

            AssignmentSource.Add(aObject)
            AssignmentCombo.AutoCompleteCustomSource.Add(aObject.AssignmentDesc)

        Next

        ' SelectedValue then yields AssignmentID, which CreateStatus stores as the status
        ' DescriptionID.
        AssignmentCombo.DisplayMember = "AssignmentDesc"
        AssignmentCombo.ValueMember = "AssignmentID"
        AssignmentCombo.DataSource = AssignmentSource

    End Sub

    ''' <summary>
    ''' Loads every employee and rebinds them with FullName shown and EmployeeID as the value that
    ''' CreateStatus saves.
    ''' </summary>
    Sub GetEmployees()

        Dim eCollection As New EmployeeManager
        Dim eObject As Employee

        eCollection.AddAll()
        EmployeeSource.Clear()
        EmployeeCombo.AutoCompleteCustomSource.Clear()

        For Each eObject In eCollection
            EmployeeSource.Add(eObject)
            EmployeeCombo.AutoCompleteCustomSource.Add(eObject.FullName())
        Next

        EmployeeCombo.DisplayMember = "FullName"
        EmployeeCombo.ValueMember = "EmployeeID"
        EmployeeCombo.DataSource = EmployeeSource

    End Sub

    ''' <summary>
    ''' Loads the project locations and rebinds them with LocationDesc shown and LocationID as the
    ''' value that CreateStatus saves.
    ''' </summary>
    Sub GetLocations()

        Dim lCollection As New LocationManager
        Dim lObject As Location

        lCollection.AddProjectLocations()
        LocationSource.Clear()
        LocationCombo.AutoCompleteCustomSource.Clear()

        For Each lObject In lCollection
            LocationSource.Add(lObject)
            LocationCombo.AutoCompleteCustomSource.Add(lObject.LocationDesc)
        Next

        LocationCombo.DisplayMember = "LocationDesc"
        LocationCombo.ValueMember = "LocationID"
        LocationCombo.DataSource = LocationSource

    End Sub

    ''' <summary>
    ''' Binds the priorities with "Value" shown. The drop-down handlers switch the display to "Desc"
    ''' while the list is open and back to "Value" when it closes.
    ''' </summary>
    Sub GetPriority()

        Dim priorities As New PriorityManager


        PrioritySource.DataSource = priorities
        PriorityCombo.DisplayMember = "Value"
        PriorityCombo.ValueMember = "Value"
        PriorityCombo.DataSource = PrioritySource

    End Sub

    ''' <summary>
    ''' If the collection holds several projects, the label ends with the yearProject of the last
    ''' one.
    ''' </summary>
    Sub GetProjectDesc()

        Dim projects As New ProjectManager
        Dim project As Project

        projects.Add(myParent.ProjectID)

        For Each project In projects
            ProjectDescLabel.Text = project.yearProject.ToString
        Next

    End Sub

#End Region

#Region "Private/Local"
    Dim myParent As TimerForm
    ''' <summary>
    ''' Holds the chosen item across the DisplayMember swap in PriorityCombo_DropDownClosed.
    ''' </summary>
    Dim selectedPriority As Priority
    Dim df As New DataFactory
    ''' <summary>
    ''' Description ID of the current project, set in the constructor and passed to every
    ''' GetAssignmentOptions call.
    ''' </summary>
    Dim DescID As Long

    ''' <summary>
    ''' Called only after project completion is confirmed, so CompleteProject is checked whenever
    ''' this runs.
    ''' </summary>
    Private Sub CheckFields()

        Dim aMgr As New AssignmentManager
        Dim ao As New AssignmentOptions

        ao = aMgr.GetAssignmentOptions(DescID)

        ' With order enforced and GetNextAssignment returning 0, every input is disabled and the
        ' rest is skipped.
        If ao.EnforceAssignmentOrder = True And aMgr.GetNextAssignment(myParent.ProjectID) = 0 Then
            AssignmentCombo.Enabled = False
            txtTime.Enabled = False
            txtDate.Enabled = False
            EmployeeCombo.Enabled = False
            LocationCombo.Enabled = False
            txtNotes.Enabled = False
            PriorityCombo.Enabled = False
            txtEstimateTime.Enabled = False
            Exit Sub
        End If

        ' The "normal" branch runs when either groups are off or multiple assignments are off; the
        ' else branch needs both groups on and multiple allowed.
        If ao.CreateAssignmentGroups = False Or ao.AllowMultipleAssignments = False Then
            'Normal 
            If CompleteProject.Checked = True Then
                AssignmentCombo.Enabled = False
            Else
                If ao.EnforceAssignmentOrder = True Then
                    AssignmentCombo.Enabled = False
                Else
                    AssignmentCombo.Enabled = True
                End If
            End If
            txtTime.Enabled = Not CompleteProject.Checked
            txtDate.Enabled = Not CompleteProject.Checked
            EmployeeCombo.Enabled = Not CompleteProject.Checked
            LocationCombo.Enabled = Not CompleteProject.Checked
            txtNotes.Enabled = Not CompleteProject.Checked
            PriorityCombo.Enabled = Not CompleteProject.Checked
            txtEstimateTime.Enabled = Not CompleteProject.Checked
        Else
            'Create Sub Assignments
            If ao.EnforceAssignmentOrder = True Then
                AssignmentCombo.Enabled = False
            Else
                AssignmentCombo.Enabled = True
            End If
            txtTime.Enabled = False
            txtDate.Enabled = False
            EmployeeCombo.Enabled = False
            LocationCombo.Enabled = False
            txtNotes.Enabled = False
            txtEstimateTime.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' Checks run in a fixed order, and the first failure shows a message, focuses that control,
    ''' drops down its list and returns False. Completing the project skips every check.
    ''' </summary>
    Private Function CheckRequiredFields() As Boolean

        'Check to make sure that all required fields are present
        If CompleteProject.Checked = False Then

            'We need at least an assignment & employee.  If the project
            'is being completed then we won't want to verify employee
            'and assignment

            If AssignmentCombo.Text = "(Select Assignment)" Then
                MsgBox("Please select an assignment.", vbExclamation + vbOKOnly, myParent.APP_TITLE)
                AssignmentCombo.Focus()
                AssignmentCombo.DroppedDown = True
                Return False
            End If

            If EmployeeCombo.Text = "(Select Staff)" Then
                MsgBox("Please select an employee.", vbExclamation + vbOKOnly, myParent.APP_TITLE)
                EmployeeCombo.Focus()
                EmployeeCombo.DroppedDown = True
                Return False
            End If

            ' A location is required only when the data layer setting asks for it.
            If df.dbRequireProjectLocations = True And LocationCombo.Text = "(Select Location)" Then
                MsgBox("Please select a location.", vbExclamation + vbOKOnly, myParent.APP_TITLE)
                LocationCombo.Focus()
                LocationCombo.DroppedDown = True
                Return False
            End If

            If df.dbRequireProjectDurations = True Then
                ' Any non-numeric text, including empty, fails here, but only while the box is
                ' enabled.
                If Not IsNumeric(txtEstimateTime.Text) And txtEstimateTime.Enabled = True Then
                    MsgBox("Please enter an estimated time.", vbExclamation + vbOKOnly, myParent.APP_TITLE)
                    txtEstimateTime.Focus()
                    Return False
                End If
            End If

        End If

        Return True

    End Function

    ''' <summary>
    ''' Posts the chosen assignment as the project's next status, from the inputs CheckFields enables.
    ''' </summary>
    Private Sub CreateStatus()

        ' Values come straight from the combos' SelectedValue, bound by the Get methods to the
        ' assignment, employee and location IDs.
        Dim pMgr As New LinqLayer.ProjectAssignmentManager(myParent.ProjectID)
        Dim pa As New LinqLayer.ProjectAssignment(New LinqLayer.tblProjectStatus)

        pa.ProjectID = myParent.ProjectID
        pa.DescriptionID = AssignmentCombo.SelectedValue
        pa.EmployeeID = EmployeeCombo.SelectedValue
        pa.LocationID = LocationCombo.SelectedValue
        ' txtDate keeps only the date part; the time of day is stored separately from txtTime.
        pa.BeginDate = txtDate.Value.Date
        pa.BeginTime = txtTime.Value
        pa.Note = txtNotes.Text
        ' After the list closes the combo displays the priority Value, so Val reads that number.
        ' For example, "3" gives 3, and text with no leading number gives 0.
        pa.Priority = Val(PriorityCombo.Text)
        ' Val keeps the leading number, so "1.5" gives 1.5 and an empty box gives 0.
        pa.TimeEstimate = Val(txtEstimateTime.Text)
        pa.Completed = False
        pa.Xerox = ScanCopyCheck.Checked
        pa.CreatedByID = New LinqLayer.Employee().GetCurrentEmployeeID()
        pa.CreatedDate = Date.Now
        pMgr.Save(pa)

    End Sub

#End Region
End Class
