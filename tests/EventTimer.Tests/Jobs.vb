Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports EventTimer

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's jobs, each run through its own forms and controls against the SQL Server stand-in,
''' on activities the tests make. Message boxes and dialogs are answered by Ui.
''' </summary>
Public Class Jobs
    ''' <summary>
    ''' The same value GetSource returns for event type 1 (checked in EventTypeMaps). Timer cards
    ''' and time cards of calls carry it.
    ''' </summary>
    Const CALL_TABLE = &H32D

    ''' <summary>
    ''' xUnit makes a new instance for each test, so this runs before every test; Db.Setup does its
    ''' work only the first time.
    ''' </summary>
    Sub New()
        ' Mono's DateTimePicker parses the text PostNewStatus sets only in the culture it was written for.
        Globalization.CultureInfo.DefaultThreadCurrentCulture = New Globalization.CultureInfo("en-US")
        ' The current thread is set as well as the default, because the default culture does not
        ' change a thread that is already running.
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
        Db.Setup()
    End Sub

    ''' <summary>Starts EventTimer.exe's main form on an activity, as the command line does.</summary>
    Private Function Start(type As Integer, id As Integer, ParamArray extra() As String) As TimerForm
        ' Passes contact, project, work code, activity ID and event type as switches; extra adds
        ' switches such as "/P=True".
        Ui.CommandLine({"/CID=" & ContactID, "/PID=" & ProjectID, "/WCID=" & WorkCodeID, "/EID=" & id, "/ETID=" & type}.Concat(extra).ToArray)
        Dim f As New TimerForm
        f.Show()
        ' Gives the form time to load the activity and start its timer before the test acts on it.
        Ui.Wait(1700)
        Return f
    End Function

    ''' <summary>Pauses the running timer and makes the segment last the given minutes.</summary>
    Private Sub Pause(f As TimerForm, minutes As Integer)
        ' A click while the timer runs pauses it and closes the last timer card.
        f.TimerButton.PerformClick()
        Dim c = f.TimeCardList.Last
        ' Moves the start back so the segment lasts exactly the given minutes: 90 gives 1.5 hours.
        c.StartTime = c.EndTime.AddMinutes(-minutes)
        c.EndTime = c.EndTime
    End Sub

    Private Function NewCall() As Integer
        ' A call with 0.5 actual hours already, so the tests can check that posted time is added
        ' to it.
        Return Insert("INSERT INTO tblCalls (fldSubject, fldNotes, fldActualHours, fldCompleted) VALUES ('Budget', @p0, 0.5, 0)", "notes " & Tag)
    End Function

    <Fact> Sub TimerLoadsNotesAndStartsByItself()
        Dim id = NewCall()
        Dim f = Start(1, id)
        Assert.Equal("notes " & Tag, f.txtNotes.Text)
        Assert.True(f.Timer1.Enabled)
        ' Pause, restart, pause: two segments, so two timer cards.
        f.TimerButton.PerformClick()
        f.TimerButton.PerformClick()
        f.TimerButton.PerformClick()
        Assert.Equal(2, f.TimeCardList.Count)
        ' Each card's Source is the call ID and its SourceID is CALL_TABLE.
        Assert.All(f.TimeCardList, Sub(c) Assert.Equal({id, CALL_TABLE}, {c.Source, c.SourceID}))
        Assert.Equal("2 Timers Recorded", f.TimerCountLabel.Text)
        ' Answers are queued before the action that raises the message box; closing with recorded
        ' timers asks a question, answered Yes.
        Ui.Expect(Ui.Press("Yes"))
        f.Close()
        Ui.Done()
    End Sub

    <Fact> Sub ChooseAssignment()
        Dim asg = NewAssignment(ProjectID)
        Dim f = Start(1, NewCall())
        f.cboAssignment.Focus()
        Ui.Wait(200)
        ' Focusing the combo fills AssignmentSource, and the new open assignment must be in it.
        Assert.Contains(f.AssignmentSource.Cast(Of BusinessLayer.Assignment), Function(a) a.AssignmentID = asg)
        f.cboAssignment.SelectedValue = asg
        Assert.Equal(asg, f.AssignmentID)
        Assert.Equal("Prepare " & Tag, f.AssignmentDesc)
        f.Close()
    End Sub

    <Fact> Sub PostTimeToEachActivity()
        Dim c = NewCall()
        Dim t = Insert("INSERT INTO tblToDos (fldToDoSubject, fldToDoNotes, fldActualHours) VALUES ('File', 'n', 0.25)")
        Dim s = Insert("INSERT INTO tblSchedule (fldDisplayAs, fldScheduleNotes, fldActualHours, fldActualMin) VALUES ('Visit', 'n', 1, 10)")
        Dim r = Insert("INSERT INTO tblDocumentReviews (fldSubject, fldNotes) VALUES ('Read', 'n')")
        ' Event types 1, 2, 3 and 17 post to calls, to-dos, schedule and document reviews in turn.
        For Each a In {New With {.Type = 1, .ID = c}, New With {.Type = 2, .ID = t}, New With {.Type = 3, .ID = s}, New With {.Type = 17, .ID = r}}
            Dim f = Start(a.Type, a.ID)
            ' Adds 90 minutes: the call goes from 0.5 to 2 hours, the to-do from 0.25 to 1.75, and
            ' the appointment from 1 h 10 min to 2 h 40 min.
            Pause(f, 90)
            f.txtNotes.Text = "posted " & a.Type
            ' Posting raises two questions: the first is answered No and the second Yes.
            Ui.Expect(Ui.Press("No"), Ui.Press("Yes"))
            f.PostButton.PerformClick()
            Ui.Done()
        Next
        Assert.Equal({"posted 1", "2"}, Row("SELECT fldNotes, fldActualHours FROM tblCalls WHERE fldCallID = @p0", c).ItemArray.Select(Function(v) CStr(v)))
        Assert.Equal({"posted 2", "1.75"}, Row("SELECT fldToDoNotes, fldActualHours FROM tblToDos WHERE fldToDoID = @p0", t).ItemArray.Select(Function(v) CStr(v)))
        Assert.Equal({"posted 3", "2", "40"}, Row("SELECT fldScheduleNotes, fldActualHours, fldActualMin FROM tblSchedule WHERE fldScheduleID = @p0", s).ItemArray.Select(Function(v) CStr(v)))
        Assert.Equal("posted 17", Scalar("SELECT fldNotes FROM tblDocumentReviews WHERE fldDocumentReviewID = @p0", r))
        ' Event type 13 is a document activity; its post button offers a time card instead.
        Dim d = Start(13, Insert("INSERT INTO tblDocuments (fldDocumentFileName) VALUES ('letter.doc')"))
        Assert.Equal("Create TimeCard", d.PostButton.Text)
        ' One pause records a card, so closing asks a question, answered Yes.
        d.TimerButton.PerformClick()
        Ui.Expect(Ui.Press("Yes"))
        d.Close()
    End Sub

    <Fact> Sub CompleteEventAndCreateTimeCards()
        Dim c = NewCall()
        Dim d = Insert("INSERT INTO tblDocuments (fldDocumentFileName) VALUES ('letter.doc')")
        ' An open current-event row for this call (type 1), which posting must mark done.
        Exec("INSERT INTO tblCurrentEvents (fldID, fldEventTypeID, fldEmployeeID, fldDone) VALUES (@p0, 1, @p1, 0)", c, EmployeeID)
        Dim f = Start(1, c)
        Pause(f, 30)
        Ui.Expect(Ui.Press("Yes"), Ui.Press("OK"))
        f.PostButton.PerformClick()
        f = Start(13, d)
        Pause(f, 15)
        Ui.Expect(Ui.Press("OK"))
        f.PostButton.PerformClick()
        Ui.Done()
        Dim card = Row("SELECT fldTimeCardTotalTime, fldTimeCardContactID, fldTimeCardProjectID, fldTimeCardNote FROM tblTimeCard WHERE fldTimeCardSource = @p0 AND fldTimeCardSourceID = @p1", c, CALL_TABLE)
        ' 30 minutes is 0.5 hours, compared to 2 decimal places.
        Assert.Equal(0.5, CDbl(card(0)), 2)
        Assert.Equal({ContactID, ProjectID}, {CInt(card(1)), CInt(card(2))})
        ' The time card note is the call's subject and notes joined by ": ".
        Assert.Equal("Budget: notes " & Tag, card(3))
        Assert.Equal({True, True}, Row("SELECT fldCompleted, fldSentToTimeCard FROM tblCalls WHERE fldCallID = @p0", c).ItemArray.Select(Function(v) CBool(v)))
        Assert.True(CBool(Scalar("SELECT fldDone FROM tblCurrentEvents WHERE fldID = @p0 AND fldEventTypeID = 1", c)))
        ' The document's card carries &H38C, the value GetSource gives for type 13.
        Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM tblTimeCard WHERE fldTimeCardSource = @p0 AND fldTimeCardSourceID = @p1", d, &H38C)))
        Assert.True(CBool(Scalar("SELECT fldSentToTimeCard FROM tblDocuments WHERE fldDocumentID = @p0", d)))
    End Sub

    <Fact> Sub RefreshOfficeSuiteOverUdp()
        ' Listens on the receive port registered in PortConfig, so the program's UDP messages for
        ' this employee arrive here. The 3 s timeout makes Receive throw instead of hanging.
        Using listener As New UdpClient(New IPEndPoint(IPAddress.Loopback, ReceivePort))
            listener.Client.ReceiveTimeout = 3000
            Dim s = Insert("INSERT INTO tblSchedule (fldDisplayAs) VALUES ('Visit')")
            Dim f = Start(3, s, "/P=True")
            Pause(f, 5)
            Ui.Expect(Ui.Press("No"), Ui.Press("Yes"))
            f.PostButton.PerformClick()
            Dim from As IPEndPoint = Nothing
            ' Two datagrams are expected in this order: the first carries the schedule and contact
            ' IDs, and the second carries today's short date.
            Assert.Equal("31~" & s & "~0~0~~" & ContactID, Text.Encoding.Default.GetString(listener.Receive(from)))
            Assert.Equal("27~0~0~0~~" & Date.Now.ToShortDateString, Text.Encoding.Default.GetString(listener.Receive(from)))
        End Using
    End Sub

    <Fact> Sub TrayCloseAndTimerList()
        Dim c = NewCall()
        Dim f = Start(1, c)
        ' Stop from the tray pauses the timer and enables the time-card menu item.
        f.StopToolStripMenuItem.PerformClick()
        Assert.False(f.Timer1.Enabled)
        Assert.True(f.CreateTimeCardToolStripMenuItem.Enabled)
        f.StartToolStripMenuItem.PerformClick()
        ' Restore shows the form again and hides the tray icon.
        f.RestoreToolStripMenuItem.PerformClick()
        Assert.False(f.NotifyIcon.Visible)
        ' Together with the card made by Stop, these clicks leave three timer cards.
        f.TimerButton.PerformClick() : f.TimerButton.PerformClick()
        f.TimerButton.PerformClick()
        ' Exit asks a question; No keeps the form open.
        Ui.Expect(Ui.Press("No"))
        f.ExitToolStripMenuItem.PerformClick()
        Assert.True(f.Visible)
        ' OnMouseClick is protected, so it is invoked by reflection to click the count label. That
        ' opens CollectionForm.
        GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.TimerCountLabel, {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
        Ui.Wait(300)
        Dim list = f.CollectionForm
        Assert.Equal(3, list.TimerTree.Nodes.Count)
        list.TimerTree.SelectedNode = list.TimerTree.Nodes(0)
        ' Deleting the first node removes its card: 3 cards become 2.
        list.DeleteButton.PerformClick()
        Assert.Equal(2, f.TimeCardList.Count)
        list.TimerTree.SelectedNode = list.TimerTree.Nodes(1)
        ' Restarting a listed card starts the main timer again.
        list.RestartButton.PerformClick()
        Assert.True(f.Timer1.Enabled)
        Pause(f, 20)
        ' PostAll raises three boxes, answered Yes, No and OK in that order. Afterwards three
        ' cards for this call are in tblTimeCard, and the list is empty.
        Ui.Expect(Ui.Press("Yes"), Ui.Press("No"), Ui.Press("OK"))
        list.PostAllButton.PerformClick()
        Ui.Done()
        Assert.Empty(f.TimeCardList)
        Assert.Equal(3, CInt(Scalar("SELECT COUNT(*) FROM tblTimeCard WHERE fldTimeCardSource = @p0", c)))
        Assert.Equal({True, True}, Row("SELECT fldCompleted, fldSentToTimeCard FROM tblCalls WHERE fldCallID = @p0", c).ItemArray.Select(Function(v) CBool(v)))
        f.TimerButton.PerformClick() : f.TimerButton.PerformClick()
        ' A fresh card is made, then DeleteAll empties the list and clears the count label.
        list.DeleteAllButton.PerformClick()
        Assert.Empty(f.TimeCardList)
        Assert.Equal("", f.TimerCountLabel.Text)
        f.Close()
        ' With no cards left, Close hides the form without asking, so no answer is queued.
        Assert.False(f.Visible)
    End Sub

    ''' <summary>Opens a list in PostNewStatus and picks a value, as the user does.</summary>
    Private Shared Sub Pick(combo As ComboBox, value As Integer)
        ' The list is dropped first, as a user would open it, before a value is chosen.
        combo.DroppedDown = True
        combo.SelectedValue = value
        combo.DroppedDown = False
    End Sub

    <Fact> Sub PostNewStatusCompletesAndPostsNext()
        Dim asg = NewAssignment(ProjectID)
        Dim f = Start(1, NewCall())
        f.cboAssignment.Focus()
        f.cboAssignment.SelectedValue = asg
        Pause(f, 10)
        ' No is answered, then the PostNewStatus dialog is filled with Review and this employee
        ' and confirmed, then Yes is answered.
        Ui.Expect(Ui.Press("No"),
                  Sub(d)
                      Dim s = DirectCast(d, PostNewStatus)
                      Pick(s.AssignmentCombo, NextDescID)
                      Pick(s.EmployeeCombo, EmployeeID)
                      s.txtNotes.Text = "next " & Tag
                      s.OKButton.PerformClick()
                  End Sub, Ui.Press("Yes"))
        f.PostButton.PerformClick()
        Ui.Done()
        ' Posting completes the chosen assignment and adds a new open Review assignment for the
        ' project, with the typed notes.
        Assert.True(CBool(Scalar("SELECT fldStatusCompleted FROM tblProjectStatus WHERE fldStatusID = @p0", asg)))
        Dim nxt = Row("SELECT S.fldStatusEmployeeID, S.fldStatusCompleted, S.fldStatusNote FROM tblProjectStatus S INNER JOIN tblProjectStatusRelation R ON R.fldProjectStatusID = S.fldStatusID WHERE R.fldProjectID = @p0 AND S.fldStatusDescriptionID = @p1", ProjectID, NextDescID)
        Assert.Equal(EmployeeID, CInt(nxt(0)))
        Assert.False(CBool(nxt(1)))
        Assert.Equal("next " & Tag, nxt(2))
    End Sub

    <Fact> Sub PostNewStatusCompletesProjectAndCreateProjectTracksItAgain()
        ' A project as the suite makes it: no promised or customer date.
        Dim p = NewProject()
        Dim asg = NewAssignment(p)
        ' These values must reappear as last year's hours and cost on the new project.
        Exec("UPDATE tblProject SET fldProjectActualHours = 12, fldProjectActualDollars = 900 WHERE fldProjectID = @p0", p)
        ' This note is copied to the new project because fldCopyProjectNotes is set at 679.
        Exec("INSERT INTO tblProjectNotes (fldProjectNoteProjectID, fldProjectNoteText) VALUES (@p0, @p1)", p, "kept " & Tag)
        ' The project's type-4 event must be marked done when the project is completed.
        Exec("INSERT INTO tblCurrentEvents (fldID, fldEventTypeID, fldDone) VALUES (@p0, 4, 0)", p)
        ' Reset in the Finally at 705, so later tests don't copy notes.
        Exec("UPDATE tblMyCompanyInfo SET fldCopyProjectNotes = 1")
        Ui.CommandLine({"/CID=" & ContactID, "/PID=" & p, "/WCID=" & WorkCodeID, "/EID=" & NewCall(), "/ETID=1"})
        Dim f As New TimerForm
        f.Show()
        Ui.Wait(1700)
        f.cboAssignment.Focus()
        f.cboAssignment.SelectedValue = asg
        Pause(f, 10)
        Dim opened As CreateProject = Nothing
        ' In order: No; tick CompleteProject; Yes; OK in PostNewStatus; Yes; fill and create in
        ' CreateProject; Yes.
        Ui.Expect(Ui.Press("No"),
                  Sub(d) DirectCast(d, PostNewStatus).CompleteProject.Checked = True,
                  Ui.Press("Yes"),
                  Sub(d) DirectCast(d, PostNewStatus).OKButton.PerformClick(),
                  Ui.Press("Yes"),
                  Sub(d)
                      opened = DirectCast(d, CreateProject)
                      opened.chkMarkReceived.Checked = True
                      opened.InitialAssignment.SelectedValue = StatusDescID
                      opened.InitialAssignmentEmployee.SelectedValue = EmployeeID
                      ' Index 0 chooses nobody, so the project manager's ID is stored instead
                      ' (asserted at 718).
                      opened.ActivityListYellowPriceStaff.SelectedIndex = 0 ' nobody chosen: the manager takes it
                      opened.ProjectStatusNotUnprocessedTaskListOn.Checked = True : opened.ProjectStatusNotUnprocessedPopupOn.Checked = False
                      opened.CreateButton.PerformClick()
                  End Sub, Ui.Press("Yes"))
        Try
            ' The Finally resets the company setting even if posting throws.
            f.PostButton.PerformClick()
        Finally
            Exec("UPDATE tblMyCompanyInfo SET fldCopyProjectNotes = 0")
        End Try
        Ui.Done()
        Assert.False(opened.Visible)
        Assert.True(CBool(Scalar("SELECT fldStatusCompleted FROM tblProjectStatus WHERE fldStatusID = @p0", asg)))
        Assert.True(CBool(Scalar("SELECT fldProjectCompleted FROM tblProject WHERE fldProjectID = @p0", p)))
        Assert.True(CBool(Scalar("SELECT fldDone FROM tblCurrentEvents WHERE fldID = @p0 AND fldEventTypeID = 4", p)))
        ' The new project, with last year's budget carried over and no delivery difference.
        Dim r = Row("SELECT fldProjectID, fldProjectContactID, fldProjectDescriptionID, fldProjectEmployeeID, fldProjectReceivedDate, fldLastYearHours, fldLastYearCost, fldLastYearDeliveryDifference, fldProjectRateID, fldProjectActivityListYellowPriceStaff, fldProjecStatustNotUnprocessedTaskListOn FROM tblProject WHERE fldLastYearProjectID = @p0", p)
        Assert.Equal({ContactID, DescID, EmployeeID}, {r(1), r(2), r(3)}.Select(Function(v) CInt(v)))
        Assert.Equal(Date.Today, CDate(r(4)).Date)
        Assert.Equal({12, 900}, {r(5), r(6)}.Select(Function(v) CInt(v)))
        Assert.True(IsDBNull(r(7)))
        Assert.Equal({0, EmployeeID}, {r(8), r(9)}.Select(Function(v) CInt(v))) ' no placeholder stored
        Assert.True(CBool(r(10))) ' the activity-list box, not the reminder box
        ' The new project, found through fldLastYearProjectID, holds the copied note.
        Assert.Equal("kept " & Tag, Scalar("SELECT fldProjectNoteText FROM tblProjectNotes WHERE fldProjectNoteProjectID = @p0", r(0)))
    End Sub

    <Fact> Sub ValidateFieldsStopsAtFirstMissingField()
        ' A description that creates its assignment groups, on a company that requires locations.
        Dim groups = Insert("INSERT INTO valTblProjectDescriptions (fldProjectDescription, fldProjectStatusOptionsSource, fldProjectUseStatusGroups, fldProjectCreateStatusGroups) VALUES (@p0, 1, 1, 1)", "Groups " & Tag)
        Exec("INSERT INTO tblProjectDescriptionStatusRelationships (fldProjectDescriptionID, fldProjectStatusID, fldSortOrder) VALUES (@p0, @p1, 1)", groups, StatusDescID)
        Dim office = Insert("INSERT INTO valTblLocation (fldLocationDesc, fldCurrent, fldLocationType, fldSortOrder) VALUES (@p0, 1, 1, 1)", "Office " & Tag)
        ' Locations become required; the Finally at 749 turns this off again.
        Exec("UPDATE tblMyCompanyInfo SET fldProjectRequireLocations = 1")
        Try
            Dim f As New CreateProject(ContactID)
            f.Show()
            Ui.Wait(200)
            Ui.Expect(Ui.Press("OK"))
            ' With nothing chosen, validation fails and shows one box, answered OK.
            Assert.False(f.ValidateFields())
            f.ProjectDescCombo.SelectedValue = groups
            f.ProjectManagerCombo.SelectedValue = EmployeeID
            Assert.True(f.ValidateFields())
            ' The first item is skipped; only Prepare follows, because it is the only status
            ' linked to this description.
            Assert.Equal({"Prepare " & Tag}, f.InitialAssignment.Items.Cast(Of DataRowView).Skip(1).Select(Function(r) r(0)))
            f.InitialAssignment.SelectedValue = StatusDescID
            Ui.Expect(Ui.Press("OK"))
            Assert.False(f.ValidateFields()) ' no staff asked for, as the groups make the assignments; the location is
            ' The location combo is enabled because the company requires locations.
            Assert.True(f.InitialAssignmentLocation.Enabled)
            f.InitialAssignmentLocation.SelectedValue = office
            ' With a location chosen, creating succeeds and hides the form, and exactly one
            ' project with this contact and description exists.
            f.CreateButton.PerformClick()
            Ui.Done()
            Assert.False(f.Visible)
            Assert.Equal(1, CInt(Scalar("SELECT COUNT(*) FROM tblProject WHERE fldProjectContactID = @p0 AND fldProjectDescriptionID = @p1", ContactID, groups)))
        Finally
            Exec("UPDATE tblMyCompanyInfo SET fldProjectRequireLocations = 0")
        End Try
    End Sub

    <Fact> Sub CheckFieldsLocksInputsWhenProjectIsCompleted()
        ' PostNewStatus is built over a TimerForm that is never shown and carries only ProjectID.
        Dim s As New PostNewStatus(New TimerForm With {.ProjectID = ProjectID})
        Dim seen As New List(Of Boolean)
        Dim look As Action(Of Form) = Sub(d) seen.AddRange({s.CompleteProject.Checked, s.CompleteProject.Enabled, s.AssignmentCombo.Enabled, s.EmployeeCombo.Enabled, s.LocationCombo.Enabled, s.PriorityCombo.Enabled})
        Dim check As Action(Of Form) = Sub(d) s.CompleteProject.Checked = True
        ' The box is ticked and the question answered No, then state is read; it is ticked again
        ' and answered Yes, state is read again, and the dialog is closed.
        Ui.Expect(check, Ui.Press("No"), look, check, Ui.Press("Yes"), look, Sub(d) d.Close())
        s.ShowDialog()
        Ui.Done()
        ' After No the box is cleared and every input stays enabled. After Yes the box is ticked,
        ' and it and all four combos are disabled.
        Assert.Equal({False, True, True, True, True, True, True, False, False, False, False, False}, seen)
    End Sub

End Class

''' <summary>The event-type tables, which need no database.</summary>
Public Class EventTypeMaps
    <Fact> Sub GetSourceAndGetEventTypeMapEventTypes()
        Dim f As New TimerForm
        ' GetSource is not public, so it is reached by reflection.
        Dim source = Function(t As Integer) CInt(GetType(TimerForm).GetMethod("GetSource", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {t}))
        ' Each listed type maps to its own value; type 4 is not mapped and gives 0.
        Assert.Equal({&H32D, &H34A, &H345, &H33F, &H38C, &H33C, &H341, &H3C0, 0}, {1, 2, 3, 8, 13, 7, 5, 17, 4}.Select(source))
        ' Type 8 has a source value but no name, so GetEventType returns an empty string for it.
        Assert.Equal({"Call", "To-Do", "Appointment", "Document", "Review", ""}, {1, 2, 3, 13, 17, 8}.Select(Function(t) f.GetEventType(t)))
        f.Dispose()
    End Sub
End Class
