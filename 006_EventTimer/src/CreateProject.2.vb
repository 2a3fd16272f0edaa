Imports BusinessLayer
Imports DataAccessLayer
Imports LinqLayer
Partial Public Class CreateProject
    Inherits System.Windows.Forms.Form

    Private Sub CancelButton_Click(ByVal sender As System.Object, _
                 ByVal e As System.EventArgs) _
                 Handles CancelButton.Click

        ' Style 36 is Yes/No buttons (4) plus the question icon (32). Only Yes closes the form, so
        ' No leaves every entered value in place.
        If MsgBox("Cancel this new project?", 36, APP_TITLE) = MsgBoxResult.Yes Then Close()
    End Sub

    ''' <summary>
    ''' The steps run in a fixed order: prepare, copy from the existing project, record the current
    ''' status, then update activities.
    ''' </summary>
    Private Sub CreateButton_Click(ByVal sender As System.Object, _
                 ByVal e As System.EventArgs) _
                 Handles CreateButton.Click
        Dim fn As New DataFactory()
        Dim FM As New AssignmentManager()


        'check for new project creation rules
        Dim AO As BusinessLayer.AssignmentOptions = FM.GetAssignmentOptions(ProjectDescCombo.SelectedValue)

        ' PrepareProject runs on every create, before anything is copied from an existing project.
        PrepareProject()

        ' A nonzero existing project ID means the new project is based on an existing one. At
        ' zero, the notes copy, the budget rollover and the last year's budget update are all
        ' skipped.
        If lngExistingProjectID <> 0 Then
            ' The notes and budget settings are checked separately, so either can be copied
            ' without the other.
            If fn.dbCopyProjectNotes() Then CopyProjectNotes()
            If fn.dbCopyBudgetInfo Then RollOverBudgets()

            If AO.CreateAssignmentGroups Then

            Else
                Dim CO As MyCompanyInfo = New MyCompanyInfo(0)

                If CO.fldAutoCreateProjectStatusOnReceived = True Then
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

    End Sub

    Private Sub CreateProject_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If lngExistingProjectID <> 0 Then
        End If
    End Sub
End Class
