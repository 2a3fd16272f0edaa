''' <summary>
''' Timer form that runs from the tray. Each start/stop pair is one segment, kept as a TimeCard. On
''' post, the segments become timecards and the activity is updated. m_hours, m_minutes and
''' m_seconds are the running total across all segments. That total is reduced again as each card is
''' posted.
''' </summary>
Public Class TimerForm
    '----------------------------------------------------------
    'Purpose: Fields
    '----------------------------------------------------------
    Public m_seconds, _
            m_minutes, _
            m_hours As Integer
    ''' <summary>
    ''' tc_hours, tc_minutes and tc_seconds count only the segment now running. TimerButton_Click
    ''' resets them on each start attempt. They drive the big display, the tray text and the 24 hour
    ''' limit.
    ''' </summary>
    Dim tc_seconds, _
            tc_minutes, _
            tc_hours As Integer
    Public APP_TITLE As String
    Dim bolTimerOn As Boolean
    Dim bolTimeCardCreated As Boolean = False
    Dim strDelimiter As String
    Dim TotalTime As Single
    Dim EventID As Long
    Public ProjectID As Long
    Public EventTypeID As EventTypes
    Dim SourceID As TableConstants
    ''' <summary>
    ''' The segment being timed. It is not in TimeCardList until it is stopped. After each stop it
    ''' is replaced by a fresh instance.
    ''' </summary>
    Dim TCard As TimeCard
    Dim SchedulePopup As Boolean
    ''' <summary>
    ''' Stopped segments in the order they were stopped. Posting treats the last entry as the
    ''' current one, for its notes.
    ''' </summary>
    Public TimeCardList As New List(Of TimeCard)
    Public Enum Ports
        enReceivePort = 7787
        enSendPort = 7788
        enOTReceivePort = 7789
        enOTSendPort = 7790
    End Enum
    ''' <summary>
    ''' These values go onto each timecard as SourceID, so changing one changes what is written.
    ''' </summary>
    Public Enum TableConstants
        SCHEDULE_TABLE = &H345
        PROJECT_STATUS_TABLE = &H341
        CALL_TABLE = &H32D
        TODO_TABLE = &H34A
        NOTES_TABLE = &H33C
        CONTACTS_TABLE = &H32E
        ALT_CONTACTS_TABLE = &H32C
        FAMILY_INFO_TABLE = &H338
        DOCUMENTS_TABLE = &H38C
        PROJECT_TABLE = &H33F
        DOCUMENT_REVIEW_TABLE = &H3C0
    End Enum
    ''' <summary>
    ''' Numbers arrive from /ETID and go to dbUpdateActivityList, so they must match the caller's
    ''' numbering.
    ''' </summary>
    Public Enum EventTypes
        CALL_EVENT = 1
        TODO_EVENT = 2
        SCHD_EVENT = 3
        DEAD_EVENT = 4
        STAT_EVENT = 5
        ESTI_EVENT = 6
        NOTE_EVENT = 7
        PROJECT_EVENT = 8
        TIMECARD_EVENT = 9
        EMAIL_EVENT = 10
        CASE_EVENT = 11
        CASE_STAT_EVENT = 12
        DOCUMENT_EVENT = 13
        EXTENSION_EVENT = 14
        UNPROCESSED_EVENT = 15
        ALERT_EVENT = 16
        REVIEW_EVENT = 17
    End Enum
    ''' <summary>
    ''' Values are positional, from 0. The receiver decodes the number sent by MessageString, so
    ''' inserting or reordering entries changes what is sent.
    ''' </summary>
    Public Enum MessageType
        enReminderBalloon
        enReminderForm
        enText
        enCall
        enCallAccept
        enCallReject
        enCallDispatchTimeout
        enSynchronizeEvent
        enDropFolderHasFiles
        enRequeryActivityList
        enQuit
        enAddLocalContact
        enDeleteLocalContact
        enRefreshCalendars
        enSyncOutlook
        enpassiveshutdown
        enCloseEventManager
        enExecuteProcess
        enCloudUploadFile
        enCloudDeleteFile
        enCloudShowFiles
        enCloudAddCustomer
        enCloudDownloadFile
        enCloudGetNewFiles
        enCloudChangePin
        enCloudEmailPin
        enRequeryContactForm
        enRequeryTimeSheetForm
        enRequeryToDoForm
        enRequeryCallForm
        enRequeryScheduleDetailForm
        enRequerySchedulePopup
    End Enum
    '----------------------------------------------------------
    'Purpose: General Code
    '----------------------------------------------------------
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '----------------------------------------------------------
        'Purpose: Each time the timer pulses seconds are added to the
        'total time variable
        '----------------------------------------------------------

        tc_seconds = tc_seconds + 1
        ' Minutes roll into hours in the same tick, so 0:59:59 goes to 1:00:00 in one step.
        If tc_seconds = 60 Then
            tc_seconds = 0
            tc_minutes = tc_minutes + 1
        End If
        If tc_minutes = 60 Then
            tc_minutes = 0
            tc_hours = tc_hours + 1
        End If

        m_seconds = m_seconds + 1
        If m_seconds = 60 Then
            m_seconds = 0
            m_minutes = m_minutes + 1
        End If
        If m_minutes = 60 Then
            m_minutes = 0
            m_hours = m_hours + 1
        End If

        'You cant have a time card with 24 hours
        If tc_hours = 24 Then
            ' A segment reaching 24 hours closes the form. FormClosing skips its prompt only when
            ' m_hours is 24 or more.
            CloseButton_Click(sender, e)
        End If

        ' Flips the separator every tick, so it blinks once a second at Timer1's 1000 ms interval.
        If strDelimiter = ":" Then strDelimiter = " " Else strDelimiter = ":"
        Dim strHours As String = PadWithZero(tc_hours)
        Dim strMinutes As String = PadWithZero(tc_minutes)
        Dim strSeconds As String = PadWithZero(tc_seconds)

        ' Must run before the label writes below. SetTotalLabel also writes lblHours and
        ' lblMinutes as hours and minutes, and under one hour those labels are rewritten as
        ' minutes and seconds.
        SetTotalLabel()
        SetNotifyText()
        ' From one hour on, the big labels show hh:mm and seconds appear in the small label. Below
        ' one hour they show mm:ss. Example: 0:07:42 shows "07:42", and 1:07:42 shows "01:07" with
        ' "42".
        If tc_hours > 0 Then
            lblHours.Text = strHours
            lblMinutes.Text = strMinutes
            lblDelimiter.Text = strDelimiter
            lblSeconds.Text = strSeconds
            lblSeconds.Visible = True
        Else
            lblHours.Text = strMinutes
            lblMinutes.Text = strSeconds
            lblDelimiter.Text = strDelimiter
            lblSeconds.Visible = False
        End If
    End Sub
    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        '----------------------------------------------------------
        'Purpose: Closes the form 
        '----------------------------------------------------------
        Me.Close()
    End Sub
    ''' <summary>
    ''' Asks only when at least one segment was recorded, the total is under 24 hours and no
    ''' timecard has been created yet. Answering No cancels the close.
    ''' </summary>
    Private Sub TimerForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '----------------------------------------------------------
        'Purpose: Asks the user if they want to exit without creating
        'a timecard, if the user says no then the form stays open
        '----------------------------------------------------------
        If TimeCardList.Count > 0 AndAlso m_hours < 24 AndAlso bolTimeCardCreated = False Then
            If MsgBox("Are you sure you want to exit without creating a timecard?", _
                    vbQuestion + vbYesNo, APP_TITLE) = vbNo Then
                e.Cancel = True
            End If
        End If

    End Sub
    Private Sub NotifyIcon_DoubleClick(ByVal sender As Object, _
            ByVal e As System.EventArgs) Handles NotifyIcon.DoubleClick
        '----------------------------------------------------------
        'Purpose: maximizes the form to original size and shows on
        'taskbar
        '----------------------------------------------------------
        RestoreForm()
    End Sub
    Private Sub StopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopToolStripMenuItem.Click
        '----------------------------------------------------------
        'Purpose: Fires the pause button click event from context menu
        '----------------------------------------------------------
        TimerButton_Click(sender, e)
        ' Set after the toggle so the tray menu leaves the non-hover image. TimerButton_Click sets
        ' the hover image, but the mouse is not over the button.
        TimerButton.Image = My.Resources.play_active
    End Sub
    Private Sub StartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartToolStripMenuItem.Click
        '----------------------------------------------------------
        'Purpose: Fires the start button click event from context menu 
        '----------------------------------------------------------
        TimerButton_Click(sender, e)
        ' Same as Pause: replaces the hover image TimerButton_Click just set.
        TimerButton.Image = My.Resources.pause_active
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        '----------------------------------------------------------
        'Purpose: Fires the close button from the context menu       
        '----------------------------------------------------------
        CloseButton_Click(sender, e)
    End Sub
    Private Sub PostButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PostButton.Click
        '----------------------------------------------------------
        'Purpose: This method saves the time and closes the event timer
        'form. It first saves the total time to the activity table based
        'off the event ID and event type ID attached to the current 
        'activity. 
        '----------------------------------------------------------

        If ValidateForm() = False Then Exit Sub


        ' Document events skip posting time to the activity and always create timecards. Other
        ' types post time first and create timecards only if the user agrees.
        If EventTypeID <> EventTypes.DOCUMENT_EVENT Then
            PostTimeToEvent()
            If MsgBox("Would you also like to complete and create a timecard for this " & _
                    GetEventType(EventTypeID) & "?" & vbCrLf & "Choosing no will only" & _
                    " post time to this " & GetEventType(EventTypeID) & ".", _
                    vbQuestion + vbYesNo, APP_TITLE) = vbYes Then
                CreateTimeCards()
                CompleteEvent()
            End If
        Else
            CreateTimeCards()
            CompleteEvent()
        End If
        ' An assignment chosen for the timecard posting is completed, and the next status posted,
        ' in PostNewStatus.
        If AssignmentID > 0 Then
            Using StatusForm As New PostNewStatus(Me)
                StatusForm.ShowDialog(Me)
            End Using
        End If
        ' Sent whatever the user answered, so the office suite shows the posted time even when no
        ' timecard was made.
        RefreshOfficeTools()

        Me.Close()

    End Sub
    ''' <summary>
    ''' Runs before LoadTimer's first tick, so APP_TITLE is set before any message box.
    ''' </summary>
    Private Sub TimerForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        '----------------------------------------------------------
        'Purpose: Initializes member variables
        '----------------------------------------------------------
        APP_TITLE = "Office Tools Professional"
        bolTimerOn = False
    End Sub
    Private Sub CreateTimeCardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateTimeCardToolStripMenuItem.Click
        '----------------------------------------------------------
        'Purpose: Fires the post button click event 
        '----------------------------------------------------------
        Me.PostButton_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Toggles between running and paused. A start must pass ValidateForm. A stop moves TCard into
    ''' TimeCardList and calls UpdateTimerCount, which enables posting.
    ''' </summary>
    Private Sub TimerButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerButton.Click
        '----------------------------------------------------------
        'Purpose: Starts/stops the event timer
        '----------------------------------------------------------

        TotalTime = Math.Round(m_hours + (m_minutes / 60), 2)

        If bolTimerOn = False Then
            'VALIDATE TO SEE IF A USER HAS SPECIFIED A COMPANY/CONTACT   
            'THE USER MUST SPECIFIY A NAME, A PROJECT IS OPTONAL BUT TIME CAN BE CHARGED
            'TO A COMPANHY WITHOUT SPECIFYING A PROJECT, ALL TIMECARDS MUST BE 
            'CREATED WITH A WORKCODE

            If ValidateForm() = True Then

                NotifyIcon.Icon = My.Resources.systray_timer_red
                TimerButton.Image = My.Resources.pause_hover
                BackgroundPanel.BackgroundImage = My.Resources.red_background
                bolTimerOn = True
                StopToolStripMenuItem.Enabled = True
                StartToolStripMenuItem.Enabled = False

                CreateTimeCardToolStripMenuItem.Enabled = False
                Timer1.Enabled = True

                'See if there are any timecards in list, if not make a new timecard,
                'if so then use the last timecard in the list to modfiy
                'remove it from the list and re add it to the top so the 
                'tick event can modifyt it
                If TCard Is Nothing Then
                    TCard = New TimeCard
                    TimerCountLabel.Text = "1 Timer Recorded"
                Else
                    If TimeCardList.Count > 0 Then
                        'Remove the last timercard in the list to modify it
                        Dim TempTimeCard As TimeCard = TimeCardList(TimeCardList.Count - 1)
                        TimeCardList.Remove(TempTimeCard)
                        'Add it to the end of the list
                        TimeCardList.Add(TempTimeCard)
                    End If
                End If

                'Start the time card, the start time is saved
                TCard.StartTime = Date.Now

                ' Snapshot of the selections at start. They are read again at stop, so changes
                ' made while running win.
                TCard.Client = cboContact.SelectedItem
                TCard.Project = cboProject.SelectedItem
                TCard.WorkCode = cboWorkCode.SelectedItem
            End If
            ' Runs on every start attempt, including one ValidateForm rejected, so the segment
            ' count restarts at zero.
            tc_hours = 0
            tc_minutes = 0
            tc_seconds = 0
        Else
            NotifyIcon.Icon = My.Resources.systray_timer_blue
            TimerButton.Image = My.Resources.play_hover
            BackgroundPanel.BackgroundImage = My.Resources.gray_background
            bolTimerOn = False
            StopToolStripMenuItem.Enabled = False
            StartToolStripMenuItem.Enabled = True
            CreateTimeCardToolStripMenuItem.Enabled = True
            Timer1.Enabled = False

            'Stop the time card, the end time is saved.
            TCard.EndTime = Date.Now

            'Get the selected items back from the UI, this is done so we
            'can use the timer display context menu to switch back and 
            'forth between timers
            TCard.Client = cboContact.SelectedItem
            TCard.Project = cboProject.SelectedItem
            TCard.WorkCode = cboWorkCode.SelectedItem

            'Assign the Source and SourceID to the timecard
            TCard.Source = EventID
            ' Stores the activity's table constant from GetSource. TCard.Source, set on the line
            ' above, takes EventID.
            TCard.SourceID = SourceID

            'Add the timecard to the timecard list, then create a new tc
            TimeCardList.Add(TCard)
            ' A fresh card for the next start, so the TCard Is Nothing branch runs only on the
            ' first start.
            TCard = New TimeCard
        End If
        lblDelimiter.Text = ":"

        SetNotifyText()
        UpdateTimerCount()

    End Sub
    Private Sub TimerButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerButton.MouseEnter
        '----------------------------------------------------------
        'Purpose: changes the Image on the timer button
        '----------------------------------------------------------
        If bolTimerOn = True Then
            TimerButton.Image = My.Resources.pause_hover
        Else
            TimerButton.Image = My.Resources.play_hover
        End If

    End Sub
    Private Sub TimerButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerButton.MouseLeave
        '----------------------------------------------------------
        'Purpose: Changes the Image on the timer button
        '----------------------------------------------------------

        If bolTimerOn = True Then
            TimerButton.Image = My.Resources.pause_active
        Else
            TimerButton.Image = My.Resources.play_active
        End If

    End Sub
    Private Sub RestoreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreToolStripMenuItem.Click
        '----------------------------------------------------------
        'Purpose: maximizes the form to original size and shows on
        'taskbar
        '----------------------------------------------------------
        RestoreForm()
    End Sub
    Private Sub cboProject_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProject.Enter
        '----------------------------------------------------------
        'Purpose: Fills the project combo box with projects
        '----------------------------------------------------------
        GetProjects()
    End Sub
    Private Sub cboProject_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProject.Leave
        '----------------------------------------------------------
        'Purpose: If the user does not charge the time to a project, then
        'the text needs to be reset. 
        '----------------------------------------------------------
        If cboProject.Text = "" Then cboProject.Text = "(Specify Project)"
    End Sub
    ''' <summary>
    ''' Minimizing hides the form to the tray. RestoreForm undoes this and hides the tray icon
    ''' again.
    ''' </summary>
    Private Sub TimerForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        '----------------------------------------------------------
        'Purpose: Minimizes the form to the system tray when the form
        'is minimized
        '----------------------------------------------------------
        If WindowState = FormWindowState.Minimized Then
            ShowInTaskbar = False
            Me.Hide()
            NotifyIcon.Visible = True
        Else
            Me.Show()
        End If
    End Sub
    ''' <summary>
    ''' One-shot, disabled first. It reads the command line, loads the activity's notes and starts
    ''' the timer, since bolTimerOn is still False here. Then it points ocxSend at the loopback
    ''' host, using ports from PortManager for the current employee.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        '----------------------------------------------------------
        'Purpose: this exists to make the total time spent on the timer nicer.
        'When the timer as opened and closed using the above close buttons 
        'prior to this change it left a gap of time between timers. This delay 
        'was added to set the current time when the timer started then it gets 
        'automatically closed and then set the displayed total time in the
        'UI. 
        '----------------------------------------------------------
        Dim employee As New LinqLayer.Employee
        Dim portClass As New LinqLayer.PortManager
        Timer2.Enabled = False
        GetValues()
        txtNotes.Text = GetEventNotes()
        ' Starting here, before the socket is set up, keeps the delay between opening the form and
        ' the start time short.
        TimerButton_Click(sender, e)

        ' RefreshOfficeTools sends through these settings. Without them the send throws and that
        ' exception is swallowed.
        Me.ocxSend.RemotePort = portClass.GetPort(employee.GetCurrentEmployeeID).otReceivePort
        Me.ocxSend.RemoteHost = "127.0.0.1"
        Me.ocxSend.LocalPort = portClass.GetPort(employee.GetCurrentEmployeeID).emSendPort
    End Sub
    ''' <summary>
    ''' Opens the collection only once. TimeCollection_FormClosed clears the field so the next click
    ''' creates a new one.
    ''' </summary>
    Private Sub TimerCountLabel_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TimerCountLabel.MouseClick
        '----------------------------------------------------------
        'Purpose: Opens the timer collection popup (TimerCollection)
        'that lists the recorded timers.
        '----------------------------------------------------------
        If CollectionForm Is Nothing Then
            CollectionForm = New TimerCollection(TimeCardList, Me)
        End If
    End Sub
    ''' <summary>
    ''' A menu item's Name must be the index of a card in TimeCardList. Clicking while running stops
    ''' the segment first, then the timer starts with the card's values, which runs ValidateForm.
    ''' </summary>
    Private Sub TimerDisplay_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TimerDisplay.ItemClicked

        Dim PickedCard As TimeCard = TimeCardList(CType(e.ClickedItem.Name, Integer))

        'If the timer is on stop it, so the running card is ended and added to the list
        If bolTimerOn = True Then
            TimerButton_Click(sender, e)
        End If

        'Apply the values to the combo boxes
        cboContact.SelectedItem = PickedCard.Client
        cboProject.SelectedItem = PickedCard.Project
        cboWorkCode.SelectedItem = PickedCard.WorkCode

        'Start a new segment with the picked values
        TimerButton_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Clearing the field lets TimerCountLabel_MouseClick create a new form after this one closes.
    ''' </summary>
    Public Sub TimeCollection_FormClosed() Handles CollectionForm.FormClosed
        CollectionForm = Nothing
    End Sub
    ''' <summary>
    ''' Fires once, 1000 ms after load, and disables itself first so it does not repeat. It puts the
    ''' form in the paused state and binds contacts and work codes. Then it hands over to Timer2.
    ''' </summary>
    Private Sub LoadTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadTimer.Tick
        '----------------------------------------------------------
        'Purpose: Once when the timer is loaded the timer is checked
        'to see if it is already stopped and the proper button
        'states are set
        '----------------------------------------------------------
        LoadTimer.Enabled = False

        TimerCountLabel.Text = ""
        TotalsLabel.Visible = False
        bolTimerOn = False
        TimerButton.Image = My.Resources.play_active
        BackgroundPanel.BackgroundImage = My.Resources.gray_background
        PostButton.Enabled = False
        StartToolStripMenuItem.Enabled = True
        CreateTimeCardToolStripMenuItem.Enabled = False
        StopToolStripMenuItem.Enabled = False
        cboProject.Text = "(Specify Project)"
        ' Lets the paused state paint before the contact and work code lists load.
        Application.DoEvents()
        ' Must come before Timer2 runs. GetValues selects the /CID and /WCID entries by
        ' SelectedValue, which needs the bound lists.
        GetContacts()
        GetWorkCodes()
        cboContact.Enabled = False
        cboProject.Enabled = False
        ' Timer2 fires 250 ms later to apply the command line and start timing.
        Timer2.Enabled = True


    End Sub
    Private Sub cboAssignment_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAssignment.Enter
        '----------------------------------------------------------
        'Purpose: Fills the assignment combo box with assignments 
        '----------------------------------------------------------

        GetAssignments()

    End Sub
    ''' <summary>
    ''' Any SelectedValue of 0 or less clears the assignment, so posting goes ahead without one.
    ''' </summary>
    Private Sub cboAssignment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAssignment.SelectedIndexChanged
        '----------------------------------------------------------
        'Purpose: If the user inputs an assignment this stores the value
        'else the user elects to not use a assigment in the timecard posting
        '----------------------------------------------------------
        If cboAssignment.SelectedValue > 0 Then
            AssignmentDesc = cboAssignment.Text
            AssignmentID = cboAssignment.SelectedValue
        Else
            AssignmentDesc = ""
            AssignmentID = 0
        End If
    End Sub
    '----------------------------------------------------------
    'PURPOSE: Data
    'TASKS:  Data Layer Functions
    'INPUTS: user selections
    'OUTPUTS: Database Posts, Database Updates (INSERT/UPDATE Statements)
    '----------------------------------------------------------
    Public Sub CompleteEvent()
        '----------------------------------------------------------
        'Purpose: Based off the type of activity the user is 
        'initiating the timer for the status code must change.
        '----------------------------------------------------------
        Dim deptData As New DataAccessLayer.DataFactory
        ' Every listed type sends the activity to the timecard table. Document events are not
        ' completed. dbUpdateActivityList runs for every type, including ones not listed.
        Select Case EventTypeID
            Case EventTypes.CALL_EVENT
                deptData.dbSendToTimeCard(EventID, "tblCalls", "fldCallID")
                deptData.dbCompleteCall(EventID)

            Case EventTypes.SCHD_EVENT
                deptData.dbSendToTimeCard(EventID, "tblSchedule", "fldScheduleID")
                deptData.dbCompleteSchedule(EventID)

            Case EventTypes.TODO_EVENT
                deptData.dbSendToTimeCard(EventID, "tblToDos", "fldToDoID")
                deptData.dbCompleteToDo(EventID)

            Case EventTypes.DOCUMENT_EVENT
                deptData.dbSendToTimeCard(EventID, "tblDocuments", "fldDocumentID")

            Case EventTypes.REVIEW_EVENT
                deptData.dbSendToTimeCard(EventID, "tblDocumentReviews", "fldDocumentReviewID")
                deptData.dbCompleteReview(EventID)

        End Select
        deptData.dbUpdateActivityList(EventID, EventTypeID)

    End Sub
    '----------------------------------------------------------
    'Purpose: User Interface
    'Tasks: SetNotifyText, SetTotalLabel, GetEventType, GetValues
    'GetContacts, GetWorkCodes, GetProjects, 
    '----------------------------------------------------------
    Public Sub SetNotifyText()
        '----------------------------------------------------------
        'Purpose: Sets the value of the notify text to match the total
        'amount of time spent on the timer.
        'Based off the type of timer (document, call, schedule) the text
        'in the tooltip will be different
        '----------------------------------------------------------
        'Add time descriptor HR or MIN
        Dim tTextClient As String
        Dim tTextEvent As String

        'Get the Timer Type+Contact

        Dim ConcatenateStrings As New BusinessLayer.Strings
        ' GetEventType returns "" for types it does not name, which falls back to the plain "OTP
        ' Timer" title.
        If GetEventType(EventTypeID) > "" Then
            tTextEvent = ConcatenateStrings.ConcatenateStrings("OTP", GetEventType(EventTypeID))
            tTextEvent = ConcatenateStrings.ConcatenateStrings(tTextEvent, "Timer")
            tTextEvent = tTextEvent & vbCrLf
        Else
            tTextEvent = "OTP Timer" & vbCrLf
        End If

        'Get the Contact associated with the Timer
        If bolTimerOn = False Then
            tTextEvent = tTextEvent & "Paused" & vbCrLf
            If cboContact.SelectedValue <> 0 Then
                ' Paused text has an extra "Paused" line, so the client is cut to 16 characters
                ' here and to 25 when running. NotifyIcon.Text in .NET Framework throws
                ' ArgumentException past 63 characters.
                If Len(cboContact.Text) > 16 Then
                    tTextClient = cboContact.Text.Substring(0, 16) & vbCrLf
                Else
                    tTextClient = cboContact.Text & vbCrLf
                End If
            Else
                tTextClient = ""
            End If
        Else
            If cboContact.SelectedValue <> 0 Then
                If Len(cboContact.Text) > 25 Then
                    tTextClient = cboContact.Text.Substring(0, 25) & vbCrLf
                Else
                    tTextClient = cboContact.Text & vbCrLf
                End If
            Else
                tTextClient = ""
            End If
        End If

        'Add the time lapsed
        If tc_seconds > 0 Then
            NotifyIcon.Text = tTextEvent & tTextClient & tc_seconds.ToString & " Sec"
        End If

        ' Later branches overwrite earlier ones, so the largest unit present wins. Example:
        ' 1:05:00 shows "1 Hr 5 Min". When all three counters are 0 the text is left as it was.
        If tc_minutes > 0 Then
            NotifyIcon.Text = String.Concat(tTextEvent, tTextClient, _
                    tc_minutes.ToString, " Min ", tc_seconds.ToString, " Sec")
        End If
        If tc_hours > 0 Then
            NotifyIcon.Text = String.Concat(tTextEvent, tTextClient, _
                    tc_hours.ToString, " Hr ", tc_minutes.ToString, " Min")
        End If
    End Sub
    ''' <summary>
    ''' Pads to two digits: 5 gives "05" and 12 gives "12". Any value under 10 gets the prefix, so
    ''' -3 gives "0-3". The value is not changed, despite ByRef.
    ''' </summary>
    Public Function PadWithZero(ByRef intValue As Integer) As String
        '----------------------------------------------------------
        'Purpose: Adds a pad character to the number if needed
        '----------------------------------------------------------
        If intValue < 10 Then
            PadWithZero = "0" + intValue.ToString()
        Else
            PadWithZero = intValue.ToString()
        End If

    End Function
    ''' <summary>
    ''' TotalsLabel shows the running total as hh:mm. For example, m_hours 1 and m_minutes 5 give
    ''' "01:05". It is shown only once the current segment passes a minute.
    ''' </summary>
    Public Sub SetTotalLabel()
        '----------------------------------------------------------
        'Purpose: Assigns the value to the total label on the form
        'each single pulse of the form if a second has elapsed
        '----------------------------------------------------------


        If tc_minutes > 0 Then
            TotalsLabel.Visible = True
        Else
            TotalsLabel.Visible = False
        End If

        lblHours.Text = PadWithZero(tc_hours)
        lblMinutes.Text = PadWithZero(tc_minutes)
        TotalsLabel.Text = PadWithZero(m_hours) + ":" + PadWithZero(m_minutes)

    End Sub
    ''' <summary>
    ''' Sets the notes on the last card before posting. The combine question is asked only when at
    ''' least two cards share a client and work code. Sets bolTimeCardCreated so closing does not
    ''' prompt again.
    ''' </summary>
    Public Sub CreateTimeCards()
        '----------------------------------------------------------
        'Purpose: Posts the current time card into the proper event
        'The time card is added along with a comments section and the stop time
        '----------------------------------------------------------

        'Modify the notes section of the current timecard
        Dim TempTimeCard As TimeCard = TimeCardList(TimeCardList.Count - 1)
        TimeCardList.Remove(TempTimeCard)
        TempTimeCard.Notes = GetNotes()
        TimeCardList.Add(TempTimeCard)

        ' With one card there is nothing to group, so it goes straight to individual posting.
        If TimeCardList.Count > 1 Then
            'Same client name no matter what event
            If TimerHasSameClient(TimeCardList) Then
                'make timecards with same clientname and workcode
                'but if the corresponding work codes, name, event id
                'or event type id don't match then make a diff timecard
                If MsgBox("Would you like to combine your timers with the same client and work code?", _
                vbQuestion + vbYesNo, APP_TITLE) = vbYes Then
                    PostTimersCombined()
                Else
                    PostTimersIndividual()
                End If
            Else
                PostTimersIndividual()
            End If
        Else
            PostTimersIndividual()
        End If

        ' Set before the success message, so FormClosing no longer prompts once posting has run.
        bolTimeCardCreated = True
        If TimeCardList.Count > 1 Then
            MsgBox("Your TimeCards have been created successfully.", vbInformation, APP_TITLE)
        Else
            MsgBox("Your TimeCard has been created successfully.", vbInformation, APP_TITLE)
        End If
    End Sub
    ''' <summary>
    ''' Contact and work code are always required. A project is required only when
    ''' dbTimeCardRequireProject says so. On failure the form comes back from the tray with the
    ''' dropdown open on the missing field.
    ''' </summary>
    Public Function ValidateForm() As Boolean
        '----------------------------------------------------------
        'Purpose: Checks to make sure the user selected something from
        'the dropdowns
        '----------------------------------------------------------
        Dim dept As New DataAccessLayer.DataFactory
        'make sure they select a contact/company
        If cboContact.SelectedValue = 0 Then
            MsgBox("You must specify a contact.", vbInformation, APP_TITLE)
            RestoreForm()
            cboContact.Focus()
            cboContact.DroppedDown = True
            Return False
        End If
        'If more than one project, or if only one project and it's (specify project)
        If dept.dbTimeCardRequireProject Then
            If cboProject.SelectedValue = 0 Then
                MsgBox("You must specify a project.", vbInformation, APP_TITLE)
                RestoreForm()
                cboProject.Focus()
                cboProject.DroppedDown = True
                Return False
            End If
        End If

        'If workcode is blank but only process it once, (Try working it on a file or project)
        If cboWorkCode.SelectedValue = 0 Then
            MsgBox("You must specify a work code.", vbInformation, APP_TITLE)
            RestoreForm()
            cboWorkCode.Focus()
            cboWorkCode.DroppedDown = True
            Return False
        End If
        Return True

    End Function
    ''' <summary>
    ''' Reads arguments of the form /KEY=value, for example /EID=512. Unknown keys are ignored. A
    ''' recognised key without "=value" has no index 1 and throws, and CInt or CLng of a non-number
    ''' throws InvalidCastException.
    ''' </summary>
    Public Sub GetValues()
        '----------------------------------------------------------
        'Purpose: Some of the comboboxes need to be set to zero
        'This reads the arguments from the user interface and applys
        'if any values need to be assigned
        '----------------------------------------------------------
        For i = 0 To My.Application.CommandLineArgs.Count - 1
            Dim strArgument As String = My.Application.CommandLineArgs(i)
            Dim strArray() As String = strArgument.Split(New Char() {"="c})

            'get the client id
            Select Case strArray(0)
                Case "/CID"
                    cboContact.SelectedValue = CInt(My.Application.CommandLineArgs(i).Split(New Char() {"="c})(1))
                    'Apply the project value to the project box
                Case "/PID"
                    ' GetProjects lists projects for the contact already selected, so /CID must
                    ' come before /PID on the command line.
                    GetProjects()
                    cboProject.SelectedValue = CInt(My.Application.CommandLineArgs(i).Split(New Char() {"="c})(1))
                    ProjectID = CInt(My.Application.CommandLineArgs(i).Split(New Char() {"="c})(1))
                Case "/WCID"
                    cboWorkCode.SelectedValue = CInt(My.Application.CommandLineArgs(i).Split(New Char() {"="c})(1))
                Case "/EID"
                    EventID = CLng(My.Application.CommandLineArgs(i).Split(New Char() {"="c})(1))
                Case "/ETID"
                    ' /ETID sets both the table constant and the event type. A type GetSource does
                    ' not list leaves SourceID at 0.
                    SourceID = GetSource(CLng(My.Application.CommandLineArgs(i).Split(New Char() {"="c})(1)))
                    EventTypeID = CLng(My.Application.CommandLineArgs(i).Split(New Char() {"="c})(1))
                    If EventTypeID = EventTypes.DOCUMENT_EVENT Then
                        PostButton.Text = "Create TimeCard"
                    End If
                Case "/P"
                    SchedulePopup = CBool(My.Application.CommandLineArgs(i).Split(New Char() {"="c})(1))
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Puts a placeholder with clientID 0 first. ValidateForm, SetNotifyText and GetValues treat a
    ''' SelectedValue of 0 as "no contact".
    ''' </summary>
    Public Sub GetContacts()
        '----------------------------------------------------------
        'Purpose: gets a list of contacts and displays in UI combobox
        '----------------------------------------------------------
        Dim ClientDB As New BusinessLayer.ClientManager
        Dim temp As New BusinessLayer.Client
        Dim Client As BusinessLayer.Client
        With temp
            .clientID = 0
            .clientName = "(Specify Contact)"
        End With

        ContactSource.Add(temp)

        'Get Clients
        ClientDB.AddAll()
        For Each Client In ClientDB
            'Add Clients to the Client Combo Box
            ContactSource.Add(Client)
            cboContact.AutoCompleteCustomSource.Add(Client.clientName)
        Next

        'Bind the combobox to the ContactSource
        cboContact.DisplayMember = "clientName"
        ' DisplayMember and ValueMember are set before DataSource, so the first binding already
        ' uses the right columns.
        cboContact.ValueMember = "clientID"
        cboContact.DataSource = ContactSource

    End Sub
    ''' <summary>
    ''' Same placeholder scheme as GetContacts: a workCodeID of 0 means no work code chosen.
    ''' </summary>
    Public Sub GetWorkCodes()
        '----------------------------------------------------------
        'Purpose: gets a list of the work codes and populates them 
        'into the UI
        '----------------------------------------------------------
        Dim Workcodes As New BusinessLayer.WorkCodeManager
        Dim temp As New BusinessLayer.WorkCode
        Dim WorkCode As BusinessLayer.WorkCode
        With temp
            .workCodeID = 0
            .workCodeDesc = "(Specify Work Code)"
        End With

        WorkCodeSource.Add(temp)

        Workcodes.AddAll()
        For Each WorkCode In Workcodes

            WorkCodeSource.Add(WorkCode)
            cboWorkCode.AutoCompleteCustomSource.Add(WorkCode.workCodeDesc)
        Next

        'Bind the Workcode combobox to the WorkCodeSource
        cboWorkCode.DisplayMember = "workCodeDesc"
        cboWorkCode.ValueMember = "workCodeID"
        cboWorkCode.DataSource = WorkCodeSource

    End Sub
    ''' <summary>
    ''' Runs every time the box is entered. It clears and reloads the projects for the current
    ''' contact. There is no placeholder item, which is why cboProject_Leave puts the text back.
    ''' </summary>
    Public Sub GetProjects()
        '----------------------------------------------------------
        'Purpose: Gets all the projects and populates them into  a dropdown
        '----------------------------------------------------------

        Dim Projects As New BusinessLayer.ProjectManager

        'clear the current list
        ProjectSource.Clear()
        cboProject.AutoCompleteCustomSource.Clear()


        'Get Projects
        Projects.AddAll(cboContact.SelectedValue)
        Dim Project As BusinessLayer.Project
        For Each Project In Projects
            ProjectSource.Add(Project)
            cboProject.AutoCompleteCustomSource.Add(Project.yearProject)
        Next

        'Document or File is used in documentlist, yearproject is the default
        cboProject.DisplayMember = "yearProject"
        cboProject.ValueMember = "projectID"
        cboProject.DataSource = ProjectSource
    End Sub
    ''' <summary>
    ''' Reloads open assignments for the selected project each time the box is entered.
    ''' </summary>
    Public Sub GetAssignments()
        '----------------------------------------------------------
        'Purpose: Based off the selected project gets a list of assignments and
        'populates them in the combobox
        '----------------------------------------------------------
        Dim Assignments As New BusinessLayer.AssignmentManager

        'Getassignments
        AssignmentSource.Clear()
        cboAssignment.AutoCompleteCustomSource.Clear()

        Assignments.AddAllEmployeeOpen(cboProject.SelectedValue)
        Dim Assignment As BusinessLayer.Assignment
        For Each Assignment In Assignments
            AssignmentSource.Add(Assignment)
            cboAssignment.AutoCompleteCustomSource.Add(Assignment.AssignmentDesc)
        Next

        'Bind the combobox to the AssignmentSource
        cboAssignment.DisplayMember = "AssignmentDesc"
        cboAssignment.ValueMember = "AssignmentID"
        cboAssignment.DataSource = AssignmentSource
    End Sub

    '----------------------------------------------------------
    'Purpose: Helper Functions
    '----------------------------------------------------------
    Private Sub RestoreForm()
        ' Show must come before WindowState is set back to Normal, because the form is hidden
        ' while minimized.
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        ShowInTaskbar = True
        NotifyIcon.Visible = False
    End Sub
    ''' <summary>
    ''' Maps an event type to the table constant stored on timecards. Types not listed fall off the
    ''' end and return 0.
    ''' </summary>
    Private Function GetSource(ByVal EventType As EventTypes) As TableConstants
        Select Case EventType
            Case EventTypes.CALL_EVENT
                Return TableConstants.CALL_TABLE
            Case EventTypes.TODO_EVENT
                Return TableConstants.TODO_TABLE
            Case EventTypes.SCHD_EVENT
                Return TableConstants.SCHEDULE_TABLE
            Case EventTypes.PROJECT_EVENT
                Return TableConstants.PROJECT_TABLE
            Case EventTypes.DOCUMENT_EVENT
                Return TableConstants.DOCUMENTS_TABLE
            Case EventTypes.NOTE_EVENT
                Return TableConstants.NOTES_TABLE
            Case EventTypes.STAT_EVENT
                Return TableConstants.PROJECT_STATUS_TABLE
            Case EventTypes.REVIEW_EVENT
                Return TableConstants.DOCUMENT_REVIEW_TABLE
        End Select
    End Function
    Private Sub PostTimersIndividual()
        For Each Timer As TimeCard In TimeCardList
            CreateTimeCard(Timer)
        Next
    End Sub
    ''' <summary>
    ''' Groups TimeCardList by client ID and work code ID. The first card of each group carries the
    ''' group: later cards add their elapsed hours to its TotalTime and append their notes with ";
    ''' ". Project is not part of the key, so a group posts under its first card's project.
    ''' </summary>
    Public Sub PostTimersCombined()
        Dim CombinedTList As New List(Of TimeCard)

        Dim CombinedTimer As New BusinessLayer.TimeCard
        Dim BillingRate As New BusinessLayer.BillingRate
        Dim DB As New DataAccessLayer.DataFactory
        Dim TotalTime As TimeSpan
        Dim boltimerhasbillingrate As Boolean
        Dim bolMatchExists As Boolean
        bolMatchExists = False
        'Go thru the list of timers
        'If the timer matches another then combine them
        'else make them their own time card
        'also make sure that the timers dont all equal the same amount
        'of time because of the way the timer is set up, sometimes
        'there is no need to break the timers apart though it would
        'take extra code to check
        For Each card As TimeCard In TimeCardList
            bolMatchExists = False
            ' Linear search over the groups made so far. Each card joins at most one group,
            ' because of the Exit For below.
            For Each groupCard As TimeCard In CombinedTList
                'see if same company
                'see if same worker code
                If card.Client.clientID = groupCard.Client.clientID And _
                        card.WorkCode.workCodeID = groupCard.WorkCode.workCodeID Then
                    TotalTime = card.EndTime.Subtract(card.StartTime)
                    groupCard.TotalTime = groupCard.TotalTime + TotalTime.TotalHours
                    If groupCard.Notes = String.Empty Then
                        groupCard.Notes = card.Notes
                    Else
                        If Not card.Notes = String.Empty Then
                            groupCard.Notes = groupCard.Notes & "; " & card.Notes
                        End If
                    End If
                    bolMatchExists = True
                    Exit For
                End If
            Next
            If Not bolMatchExists Then CombinedTList.Add(card)
        Next

        For Each Timer As TimeCard In CombinedTList
            'Calculate the time

            TotalTime = Timer.EndTime.Subtract(Timer.StartTime)
            'Remove it from the timer form instance
            m_hours = m_hours - TotalTime.Hours
            ' Only the group's first card's own span is subtracted. Fields are reduced separately
            ' with no borrow. Example: a total of 1:02:00 less a span of 0:05:30 leaves 1, -3 and
            ' -30.
            m_minutes = m_minutes - TotalTime.Minutes
            m_seconds = m_seconds - TotalTime.Seconds

            If Timer.Project Is Nothing Then
                If BillingRate.getBillingRate(Timer.Client, Timer.WorkCode) > 0 Then
                    boltimerhasbillingrate = True
                Else
                    boltimerhasbillingrate = False
                End If

                ' If the group's TotalTime no longer matches the first card's own span to two
                ' decimals, it is posted as a plain hour amount. Example: 0.75 against 0.50. Start
                ' and end times are used only when they match and dbTimeSheetShowStartEnd is set.
                If Not Math.Round(Timer.TotalTime, 2) = Math.Round(TotalTime.TotalHours, 2) Then
                    ' Going through ToShortDateString and Date.Parse gives midnight of the start
                    ' day in the current culture. A segment that runs past midnight is dated by
                    ' the day it started.
                    CombinedTimer.Create(Timer.Client, Timer.WorkCode, GetNotes(), _
                            Timer.TotalTime, Date.Parse(Timer.StartTime.ToShortDateString), _
                            boltimerhasbillingrate, Timer.Source, Timer.SourceID)
                Else
                    If DB.dbTimeSheetShowStartEnd = True Then
                        CombinedTimer.Create(Timer.Client, Timer.WorkCode, GetNotes(), Timer.StartTime, Timer.EndTime, _
                            Date.Parse(Timer.StartTime.ToShortDateString), boltimerhasbillingrate, Timer.Source, Timer.SourceID)
                    Else
                        CombinedTimer.Create(Timer.Client, Timer.WorkCode, GetNotes(), Timer.TotalTime, _
                            Date.Parse(Timer.StartTime.ToShortDateString), boltimerhasbillingrate, Timer.Source, Timer.SourceID)
                    End If
                End If
            Else
                If BillingRate.getBillingRate(Timer.Client, Timer.Project, Timer.WorkCode) > 0 Then
                    boltimerhasbillingrate = True
                Else
                    boltimerhasbillingrate = False
                End If

                If Not Math.Round(Timer.TotalTime, 2) = Math.Round(TotalTime.TotalHours, 2) Then
                    CombinedTimer.Create(Timer.Client, Timer.Project, Timer.WorkCode, GetNotes(), _
                            Timer.TotalTime, Date.Parse(Timer.StartTime.ToShortDateString), _
                            boltimerhasbillingrate, Timer.Source, Timer.SourceID)
                Else
                    If DB.dbTimeSheetShowStartEnd = True Then
                        CombinedTimer.Create(Timer.Client, Timer.Project, Timer.WorkCode, GetNotes(), Timer.StartTime, Timer.EndTime, _
                            Date.Parse(Timer.StartTime.ToShortDateString), boltimerhasbillingrate, Timer.Source, Timer.SourceID)
                    Else
                        CombinedTimer.Create(Timer.Client, Timer.Project, Timer.WorkCode, GetNotes(), Timer.TotalTime, _
                            Date.Parse(Timer.StartTime.ToShortDateString), boltimerhasbillingrate, Timer.Source, Timer.SourceID)
                    End If
                End If

            End If

        Next
    End Sub
    ''' <summary>
    ''' Same grouping and posting as the parameterless overload, but over the given list instead of
    ''' TimeCardList.
    ''' </summary>
    Public Sub PostTimersCombined(ByVal tcList As List(Of TimeCard))
        Dim CombinedTList As New List(Of TimeCard)

        Dim CombinedTimer As New BusinessLayer.TimeCard
        Dim BillingRate As New BusinessLayer.BillingRate
        Dim DB As New DataAccessLayer.DataFactory
        Dim TotalTime As TimeSpan
        Dim boltimerhasbillingrate As Boolean
        Dim bolMatchExists As Boolean
        bolMatchExists = False
        'Go thru the list of timers
        'If the timer matches another then combine them
        'else make them their own time card
        'also make sure that the timers dont all equal the same amount
        'of time because of the way the timer is set up, sometimes
        'there is no need to break the timers apart though it would
        'take extra code to check
        For Each card As TimeCard In tcList
            bolMatchExists = False
            For Each groupCard As TimeCard In CombinedTList
                'see if same company
                'see if same worker code
                If card.Client.clientID = groupCard.Client.clientID And _
                        card.WorkCode.workCodeID = groupCard.WorkCode.workCodeID Then
                    TotalTime = card.EndTime.Subtract(card.StartTime)
                    groupCard.TotalTime = groupCard.TotalTime + TotalTime.TotalHours
                    If groupCard.Notes = String.Empty Then
                        groupCard.Notes = card.Notes
                    Else
                        If Not card.Notes = String.Empty Then
                            groupCard.Notes = groupCard.Notes & "; " & card.Notes
                        End If
                    End If
                    bolMatchExists = True
                    Exit For
                End If
            Next
            If Not bolMatchExists Then CombinedTList.Add(card)
        Next

        For Each Timer As TimeCard In CombinedTList
            'Calculate the time

            TotalTime = Timer.EndTime.Subtract(Timer.StartTime)
            'Remove it from the timer form instance
            m_hours = m_hours - TotalTime.Hours
            m_minutes = m_minutes - TotalTime.Minutes
            m_seconds = m_seconds - TotalTime.Seconds

            If Timer.Project Is Nothing Then
                If BillingRate.getBillingRate(Timer.Client, Timer.WorkCode) > 0 Then
                    boltimerhasbillingrate = True
                Else
                    boltimerhasbillingrate = False
                End If

                If Not Math.Round(Timer.TotalTime, 2) = Math.Round(TotalTime.TotalHours, 2) Then
                    CombinedTimer.Create(Timer.Client, Timer.WorkCode, GetNotes(), _
                            Timer.TotalTime, Date.Parse(Timer.StartTime.ToShortDateString), _
                            boltimerhasbillingrate, Timer.Source, Timer.SourceID)
                Else
                    If DB.dbTimeSheetShowStartEnd = True Then
                        CombinedTimer.Create(Timer.Client, Timer.WorkCode, GetNotes(), Timer.StartTime, Timer.EndTime, _
                            Date.Parse(Timer.StartTime.ToShortDateString), boltimerhasbillingrate, Timer.Source, Timer.SourceID)
                    Else
                        CombinedTimer.Create(Timer.Client, Timer.WorkCode, GetNotes(), Timer.TotalTime, _
                            Date.Parse(Timer.StartTime.ToShortDateString), boltimerhasbillingrate, Timer.Source, Timer.SourceID)
                    End If
                End If
            Else
                If BillingRate.getBillingRate(Timer.Client, Timer.Project, Timer.WorkCode) > 0 Then
                    boltimerhasbillingrate = True
                Else
                    boltimerhasbillingrate = False
                End If

                If Not Math.Round(Timer.TotalTime, 2) = Math.Round(TotalTime.TotalHours, 2) Then
                    CombinedTimer.Create(Timer.Client, Timer.Project, Timer.WorkCode, GetNotes(), _
                            Timer.TotalTime, Date.Parse(Timer.StartTime.ToShortDateString), _
                            boltimerhasbillingrate, Timer.Source, Timer.SourceID)
                Else
                    If DB.dbTimeSheetShowStartEnd = True Then
                        CombinedTimer.Create(Timer.Client, Timer.Project, Timer.WorkCode, GetNotes(), Timer.StartTime, Timer.EndTime, _
                            Date.Parse(Timer.StartTime.ToShortDateString), boltimerhasbillingrate, Timer.Source, Timer.SourceID)
                    Else
                        CombinedTimer.Create(Timer.Client, Timer.Project, Timer.WorkCode, GetNotes(), Timer.TotalTime, _
                            Date.Parse(Timer.StartTime.ToShortDateString), boltimerhasbillingrate, Timer.Source, Timer.SourceID)
                    End If
                End If

            End If
        Next
    End Sub
    ''' <summary>
    ''' Posts only the cards for one client ID and then removes them from TimeCardList and
    ''' CollectionForm.tcList. CollectionForm must be open, or the removal throws.
    ''' </summary>
    Public Sub PostTimersSameName(ByVal ClientID As Long)
        '----------------------------------------------------------
        'Purpose: This method looks for timers with the same clientID
        'if it finds them then they will do by same clientID and 
        'same work code, if not it's a diff timecard
        'Use case- calls (both to company), different contacts but same
        'agency. 
        '----------------------------------------------------------
        Dim SamenameListTC As New List(Of TimeCard)
        Dim TC As New BusinessLayer.TimeCard
        Dim BillingRate As New BusinessLayer.BillingRate
        Dim DB As New DataAccessLayer.DataFactory

        For Each Timer As TimeCard In TimeCardList
            If Timer.Client.clientID = ClientID Then
                SamenameListTC.Add(Timer)
            End If
        Next
        If SamenameListTC.Count > 1 Then
            If TimerHasSameClient(SamenameListTC) Then
                If MsgBox("Would you like to combine your timers with the same work code?", _
                vbQuestion + vbYesNo, APP_TITLE) = vbYes Then
                    PostTimersCombined(SamenameListTC)
                Else
                    PostTimersSameNameIndividual(SamenameListTC)
                End If
            Else
                PostTimersSameNameIndividual(SamenameListTC)
            End If
        Else
            PostTimersSameNameIndividual(SamenameListTC)
        End If

        If SamenameListTC.Count > 1 Then
            MsgBox("Your TimeCards have been created successfully.", vbInformation, APP_TITLE)
        Else
            MsgBox("Your TimeCard has been created successfully.", vbInformation, APP_TITLE)
        End If

        For Each Timer As TimeCard In SamenameListTC
            TimeCardList.Remove(Timer)
            CollectionForm.tcList.Remove(Timer)
        Next

    End Sub
    ''' <summary>
    ''' Posts each card on its own. Start and end times are used only when TotalTime matches the
    ''' span to two decimals and dbTimeSheetShowStartEnd is set.
    ''' </summary>
    Public Sub PostTimersSameNameIndividual(ByVal tcList As List(Of TimeCard))
        Dim TC As New BusinessLayer.TimeCard
        Dim BillingRate As New BusinessLayer.BillingRate
        Dim DB As New DataAccessLayer.DataFactory
        Dim bolhasbillingrate As Boolean
        Dim TotalTime As TimeSpan
        For Each Timer As TimeCard In tcList
            'Always do this to subtract the timers amoutn from the total time
            'that is stored in the current timer form
            TotalTime = Timer.EndTime.Subtract(Timer.StartTime)
            ' Always subtracted, field by field, so the form's running total drops by each posted
            ' span.
            m_hours = m_hours - TotalTime.Hours
            m_minutes = m_minutes - TotalTime.Minutes
            m_seconds = m_seconds - TotalTime.Seconds

            If Timer.Project Is Nothing Then
                If BillingRate.getBillingRate(Timer.Client, Timer.WorkCode) > 0 Then
                    bolhasbillingrate = True
                Else
                    bolhasbillingrate = False
                End If
                'Subtract the total time from the timers original time
                'Removes seconds from calculation if there are any
                If Math.Round(Timer.TotalTime, 2) = _
                    Math.Round(TotalTime.TotalHours, 2) Then


                    If (DB.dbTimeSheetShowStartEnd = True) Then
                        'DIDNT SPECIIFY A PROJECT
                        TC.Create(Timer.Client, Timer.WorkCode, GetNotes(), Timer.StartTime, Timer.EndTime, _
                        Date.Parse(Timer.StartTime.ToShortDateString), bolhasbillingrate, Timer.Source, Timer.SourceID)
                    Else
                        'DIDNT SPECIIFY A PROJECT
                        TC.Create(Timer.Client, Timer.WorkCode, GetNotes(), _
                        Timer.TotalTime, Date.Parse(Timer.StartTime.ToShortDateString), bolhasbillingrate, Timer.Source, Timer.SourceID)
                    End If
                Else
                    'DIDNT SPECIIFY A PROJECT
                    TC.Create(Timer.Client, Timer.WorkCode, GetNotes(), _
                    Timer.TotalTime, Date.Parse(Timer.StartTime.ToShortDateString), bolhasbillingrate, Timer.Source, Timer.SourceID)

                End If
            Else
                If BillingRate.getBillingRate(Timer.Client, Timer.Project, Timer.WorkCode) > 0 Then
                    bolhasbillingrate = True
                Else
                    bolhasbillingrate = False
                End If

                If Math.Round(Timer.TotalTime, 2) = _
                    Math.Round(TotalTime.TotalHours, 2) Then
                    If (DB.dbTimeSheetShowStartEnd = True) Then
                        TC.Create(Timer.Client, Timer.Project, Timer.WorkCode, GetNotes(), Timer.StartTime, Timer.EndTime, _
                        Date.Parse(Timer.StartTime.ToShortDateString), bolhasbillingrate, Timer.Source, Timer.SourceID)
                    Else
                        TC.Create(Timer.Client, Timer.Project, Timer.WorkCode, GetNotes(), Timer.TotalTime, _
                        Date.Parse(Timer.StartTime.ToShortDateString), bolhasbillingrate, Timer.Source, Timer.SourceID)
                    End If
                Else

                    TC.Create(Timer.Client, Timer.Project, Timer.WorkCode, GetNotes(), _
                    Timer.TotalTime, Date.Parse(Timer.StartTime.ToShortDateString), bolhasbillingrate, Timer.Source, Timer.SourceID)
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Returns True as soon as two cards share both client ID and work code ID, so the work code
    ''' must match as well. An empty or one-card list returns False.
    ''' </summary>
    Public Function TimerHasSameClient(ByVal tcList As List(Of TimeCard)) As Boolean
        Dim CombinedTList As New List(Of TimeCard)
        Dim bolMatchExists As Boolean
        For Each card As TimeCard In tcList
            bolMatchExists = False
            For Each groupCard As TimeCard In CombinedTList
                'see if same company
                'see if same worker code
                If card.Client.clientID = groupCard.Client.clientID And _
                        card.WorkCode.workCodeID = groupCard.WorkCode.workCodeID Then
                    bolMatchExists = True
                    Exit For
                End If
            Next
            If Not bolMatchExists Then
                CombinedTList.Add(card)
            Else
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Builds "type~eventID~employeeID~icon~title~text". Example: enRequeryCallForm with event 512
    ''' and contact 42 as the text gives "29~512~0~0~~42". With no As clause the function returns
    ''' Object.
    ''' </summary>
    Public Function MessageString(ByVal lngMessageType As MessageType, _
            ByVal strMessageText As String, ByVal lngEventID As Long, _
            ByVal lngSourceEmployeeID As Long, ByVal fldBalloonIcon As Long, _
            ByVal fldBalloonTitle As String)
        '----------------------------------------------------------
        'Purpose: Message Text is structured in the form:
        'Field1~Field2~Field3~...~FieldN
        '----------------------------------------------------------
        Dim lngBalloonIcon As Long
        Dim strBalloonTitle As String = ""

        'See if a custom balloon icon was specified       

        If fldBalloonIcon <> Nothing Then
            ' A Long compared with Nothing is compared with 0, so an icon of 0 leaves the default
            ' 0 in place.
            lngBalloonIcon = fldBalloonIcon
        End If

        'Default the title since this is optional
        If Not fldBalloonTitle = "" Then
            strBalloonTitle = fldBalloonTitle
        End If
        ' CInt sends the enum's position, not its name.
        MessageString = CInt(lngMessageType) & "~" & lngEventID & "~" & lngSourceEmployeeID & _
                                "~" & lngBalloonIcon & "~" & strBalloonTitle & "~" & strMessageText
    End Function
    ''' <summary>
    ''' Tells the office suite to reload the form for this activity and the day's timesheet. Send
    ''' errors are swallowed so closing still goes ahead. If the first send throws, the timesheet
    ''' message is not sent.
    ''' </summary>
    Public Sub RefreshOfficeTools()
        '----------------------------------------------------------
        'Purpose: Sends a message to OTP to refresh the associated project
        'status data to show the current time lapsed, can handle
        'OTP which are open or closed
        '----------------------------------------------------------
        Try
            Select Case EventTypeID
                Case EventTypes.CALL_EVENT
                    ocxSend.SendData(MessageString(MessageType.enRequeryCallForm, _
                            cboContact.SelectedValue, EventID, 0, 0, ""))

                Case EventTypes.SCHD_EVENT
                    If SchedulePopup = True Then
                        ocxSend.SendData(MessageString(MessageType.enRequerySchedulePopup, _
                                cboContact.SelectedValue, EventID, 0, 0, ""))
                    Else
                        ocxSend.SendData(MessageString(MessageType.enRequeryScheduleDetailForm, _
                                cboContact.SelectedValue, EventID, 0, 0, ""))
                    End If
                Case EventTypes.TODO_EVENT
                    ocxSend.SendData(MessageString(MessageType.enRequeryToDoForm, _
                            cboContact.SelectedValue, EventID, 0, 0, ""))
                ' Review events send the call form requery message.
                Case EventTypes.REVIEW_EVENT
                    ocxSend.SendData(MessageString(MessageType.enRequeryCallForm, _
                                cboContact.SelectedValue, EventID, 0, 0, ""))
            End Select
            ' Sent for every event type, with today's short date as the message text.
            ocxSend.SendData(MessageString(MessageType.enRequeryTimeSheetForm, _
                Date.Now.ToShortDateString, 0, 0, 0, ""))
        Catch ex As Exception
        End Try

    End Sub
    '----------------------------------------------------------
    'Purpose: Timer Collection
    'Tasks: UpdateTimerCount, CreateTimeCard, RestartTimer 
    '----------------------------------------------------------
    Public Sub UpdateTimerCount()
        '----------------------------------------------------------
        'Purpose: Updates the UI to show the total timers opened
        '----------------------------------------------------------
        If TimeCardList.Count > 0 Then
            ' The Post button is enabled only when at least one segment has been stopped.
            If TimeCardList.Count = 1 Then
                TimerCountLabel.Text = TimeCardList.Count.ToString & " Timer Recorded"
            Else
                TimerCountLabel.Text = TimeCardList.Count.ToString & " Timers Recorded"
            End If
            PostButton.Enabled = True
        Else
            TimerCountLabel.Text = ""
            PostButton.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Posts one card. The notes come from GetNotes, built from the form's current activity and
    ''' text box, not from the card's Notes. The date is the start day at midnight.
    ''' </summary>
    Public Sub CreateTimeCard(ByVal T As TimeCard)
        '----------------------------------------------------------
        'Purpose: creates a timecard based off of the given values of a
        'timercard that is passed in
        '----------------------------------------------------------
        Dim TC As New BusinessLayer.TimeCard
        Dim BillingRate As New BusinessLayer.BillingRate
        Dim DB As New DataAccessLayer.DataFactory
        Dim TotalTime As TimeSpan
        Dim bolhasbillingrate As Boolean

        ' Takes hours, minutes and seconds separately out of the running total, with no borrow
        ' between them.
        TotalTime = T.EndTime.Subtract(T.StartTime)
        m_hours = m_hours - TotalTime.Hours
        m_minutes = m_minutes - TotalTime.Minutes
        m_seconds = m_seconds - TotalTime.Seconds

        If BillingRate.getBillingRate(T.Client, T.Project, T.WorkCode) > 0 Then
            bolhasbillingrate = True
        Else
            bolhasbillingrate = False
        End If

        ' The start/end setting decides whether the card carries clock times or an hour amount.
        If (DB.dbTimeSheetShowStartEnd = True) Then
            If T.Project Is Nothing Then
                TC.Create(T.Client, T.WorkCode, GetNotes(), T.StartTime, T.EndTime, _
                    Date.Parse(T.StartTime.ToShortDateString), bolhasbillingrate, T.Source, T.SourceID)
            Else
                TC.Create(T.Client, T.Project, T.WorkCode, GetNotes(), T.StartTime, T.EndTime, _
                    Date.Parse(T.StartTime.ToShortDateString), bolhasbillingrate, T.Source, T.SourceID)
            End If
        Else
            If T.Project Is Nothing Then
                TC.Create(T.Client, T.WorkCode, GetNotes(), T.TotalTime, _
                       Date.Parse(T.StartTime.ToShortDateString), bolhasbillingrate, T.Source, T.SourceID)
            Else
                TC.Create(T.Client, T.Project, T.WorkCode, GetNotes(), T.TotalTime, _
                       Date.Parse(T.StartTime.ToShortDateString), bolhasbillingrate, T.Source, T.SourceID)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Saves the text box into the last stopped card, then selects the given card's values and
    ''' toggles the timer. It starts again if paused. TimeCardList must not be empty.
    ''' </summary>
    Public Sub RestartTimer(ByVal tc As TimeCard, ByVal sender As Object, ByVal e As System.EventArgs)
        '----------------------------------------------------------
        'Purpose: Starts/stops the event timer
        '----------------------------------------------------------

        'first set the time, the apply the notes
        TimeCardList(TimeCardList.Count - 1).Notes = txtNotes.Text
        'Apply the values to the combo boxes
        cboContact.SelectedItem = tc.Client
        cboProject.SelectedItem = tc.Project
        cboWorkCode.SelectedItem = tc.WorkCode

        'Do not change these orders of instructions
        'Then reopen the stopped timer
        TimerButton_Click(sender, e)

    End Sub
    '---------------------------------------------------------
    'Purpose: Data Return Table
    '----------------------------------------------------------
    Public Function GetEventType(ByVal EventType As EventTypes) As String
        Select Case EventType
            Case EventTypes.CALL_EVENT
                GetEventType = "Call"
            Case EventTypes.TODO_EVENT
                GetEventType = "To-Do"
            Case EventTypes.SCHD_EVENT
                GetEventType = "Appointment"
            Case EventTypes.DOCUMENT_EVENT
                GetEventType = "Document"
            Case EventTypes.REVIEW_EVENT
                GetEventType = "Review"
            Case Else
                GetEventType = ""
        End Select
    End Function
    Public Function GetEventNotes() As String
        Dim dept As New DataAccessLayer.DataFactory
        Select Case EventTypeID
            Case EventTypes.CALL_EVENT
                GetEventNotes = dept.dbGetCallNotes(EventID)
            Case EventTypes.SCHD_EVENT
                GetEventNotes = dept.dbGetScheduleNotes(EventID)
            Case EventTypes.TODO_EVENT
                GetEventNotes = dept.dbGetToDoNotes(EventID)
            Case EventTypes.REVIEW_EVENT
                GetEventNotes = dept.dbGetReviewNotes(EventID)
            Case Else
                GetEventNotes = ""
        End Select
    End Function
    Public Function GetEventSubject() As String
        Dim dept As New DataAccessLayer.DataFactory
        Select Case EventTypeID
            Case EventTypes.CALL_EVENT
                GetEventSubject = dept.dbGetCallSubject(EventID)
            Case EventTypes.SCHD_EVENT
                If dept.dbGetScheduleSubject(EventID) <> dept.dbGetScheduleCompanyName(EventID) Then
                    ' The schedule subject is left out when it equals the company name.
                    GetEventSubject = dept.dbGetScheduleSubject(EventID)
                Else
                    GetEventSubject = ""
                End If
            Case EventTypes.TODO_EVENT
                GetEventSubject = dept.dbGetToDoSubject(EventID)
            Case EventTypes.REVIEW_EVENT
                GetEventSubject = dept.dbGetReviewSubject(EventID)
            Case Else
                GetEventSubject = ""
        End Select
    End Function
    Public Function GetEventResults() As String
        Dim dept As New DataAccessLayer.DataFactory
        Select Case EventTypeID
            Case EventTypes.CALL_EVENT
                GetEventResults = dept.dbGetCallResults(EventID)
            Case EventTypes.SCHD_EVENT
                GetEventResults = dept.dbGetScheduleResults(EventID)
            Case EventTypes.TODO_EVENT
                GetEventResults = dept.dbGetToDoResults(EventID)
            Case Else
                GetEventResults = ""
        End Select
    End Function
    Public Function GetDocumentName() As String
        '----------------------------------------------------------
        'Purpose: Get the document name of either a document
        'OR a document review
        '----------------------------------------------------------
        Dim dept As New DataAccessLayer.DataFactory

        Select Case EventTypeID
            Case EventTypes.DOCUMENT_EVENT
                GetDocumentName = dept.dbGetDocumentName(EventID)
            Case EventTypes.REVIEW_EVENT
                ' A review is looked up through its document ID to get the document's name.
                GetDocumentName = dept.dbGetDocumentName(CLng(dept.dbGetReviewDocumentID(EventID)))
            Case Else
                GetDocumentName = ""
        End Select
    End Function
    Public Function GetEventTypes() As String
        Dim dept As New DataAccessLayer.DataFactory
        Select Case EventTypeID
            Case EventTypes.CALL_EVENT
                GetEventTypes = dept.dbGetEventType(dept.dbGetCallTypeID(EventID))
            Case EventTypes.SCHD_EVENT
                GetEventTypes = dept.dbGetEventType(dept.dbGetScheduleTypeID(EventID))
            Case EventTypes.TODO_EVENT
                GetEventTypes = dept.dbGetEventType(dept.dbGetToDoTypeID(EventID))
            Case Else
                GetEventTypes = ""
        End Select
    End Function
    ''' <summary>
    ''' Builds the note header in this order: document name, then " - " and the event type, ": " and
    ''' the subject, ": " and the text box, then " - " and the results.
    ''' </summary>
    Public Function GetNotes() As String
        '----------------------------------------------------------
        'Purpose: Creates the notes section for the timecard  
        'this is the default header for the time card in the notes
        '----------------------------------------------------------
        Dim ConcatenateStrings As New BusinessLayer.Strings
        'Notes = The document/project name and the event type 
        'document name 
        Dim strNotes As String = GetDocumentName()

        'Document name - event type : event subject: user notes - Call Result

        'event type
        strNotes = ConcatenateStrings.ConcatenateStrings(ConcatenateStrings.nz(strNotes, ""), ConcatenateStrings.nz(GetEventTypes, ""), " - ")

        'event subject
        strNotes = ConcatenateStrings.ConcatenateStrings(ConcatenateStrings.nz(strNotes, ""), ConcatenateStrings.nz(GetEventSubject, ""), ": ")

        'event notes
        strNotes = ConcatenateStrings.ConcatenateStrings(ConcatenateStrings.nz(strNotes, ""), ConcatenateStrings.nz(txtNotes.Text, ""), ": ")

        ' Only call, schedule and to-do events have results. Other types add "" here.
        strNotes = ConcatenateStrings.ConcatenateStrings(ConcatenateStrings.nz(strNotes, ""), ConcatenateStrings.nz(GetEventResults, ""), " - ")
        strNotes = strNotes & ""
        GetNotes = strNotes

        Return GetNotes
    End Function
    ''' <summary>
    ''' Adds the recorded time to the activity. It reads only whole hours and minutes from each
    ''' segment, so a segment of 0:00:45 adds nothing. Expects at least one card, which the Post
    ''' button being enabled only by UpdateTimerCount ensures.
    ''' </summary>
    Public Sub PostTimeToEvent()
        '----------------------------------------------------------
        'Purpose: Adds time to the activity record
        '----------------------------------------------------------
        Dim dept As New DataAccessLayer.DataFactory
        Dim TotalTime As TimeSpan
        Dim Hours As Single = 0
        Dim Minutes As Single = 0

        If TimeCardList.Count > 1 Then
            For Each Timer As TimeCard In TimeCardList
                'Add up the time of every timer
                TotalTime = Timer.EndTime.Subtract(Timer.StartTime)
                Hours += TotalTime.Hours
                Minutes += TotalTime.Minutes
            Next
            Select Case EventTypeID
                Case EventTypes.CALL_EVENT
                    ' Example: two 0:40 segments give Minutes = 80, which adds 1.33 to Hours
                    ' before the stored total is added.
                    Hours = Hours + Math.Round(Minutes / 60, 2)
                    Hours = Hours + dept.dbGetCallTotalTime(EventID)
                    dept.dbUpdateCall(EventID, txtNotes.Text, Math.Round(Hours, 2))

                Case EventTypes.SCHD_EVENT
                    ' Schedules keep hours and minutes apart. Stored minutes are added without
                    ' carrying into hours, so the total can go past 59.
                    Hours = Hours + dept.dbGetScheduleTotalHrs(EventID)
                    Minutes = Minutes + dept.dbGetScheduleTotalMins(EventID)
                    dept.dbUpdateSchedule(EventID, txtNotes.Text, Hours, Minutes)
                Case EventTypes.TODO_EVENT
                    Hours = Hours + Math.Round(Minutes / 60, 2)
                    Hours = Hours + dept.dbGetToDoTotalTime(EventID)
                    dept.dbUpdateToDO(EventID, txtNotes.Text, Math.Round(Hours, 2))
                Case EventTypes.REVIEW_EVENT
                    dept.dbUpdateReviewNotes(EventID, txtNotes.Text)
            End Select
        Else
            ' With one segment its start and end times are also written to the activity.
            TotalTime = TimeCardList(0).EndTime.Subtract(TimeCardList(0).StartTime)
            Hours = TotalTime.Hours
            Minutes = TotalTime.Minutes
            Select Case EventTypeID
                Case EventTypes.CALL_EVENT
                    'Add the current post time to the totaltime so far
                    'and it gets updated
                    Hours = Hours + Math.Round(Minutes / 60, 2)
                    Hours = Hours + dept.dbGetCallTotalTime(EventID)
                    dept.dbUpdateCall(EventID, txtNotes.Text, _
                            TimeCardList(0).StartTime, TimeCardList(0).EndTime, Math.Round(Hours, 2))

                Case EventTypes.SCHD_EVENT
                    Hours = Hours + dept.dbGetScheduleTotalHrs(EventID)
                    Minutes = Minutes + dept.dbGetScheduleTotalMins(EventID)
                    dept.dbUpdateSchedule(EventID, txtNotes.Text, TimeCardList(0).StartTime, _
                            TimeCardList(0).EndTime, Hours, Minutes)
                Case EventTypes.TODO_EVENT
                    Hours = Hours + Math.Round(Minutes / 60, 2)
                    Hours = Hours + dept.dbGetToDoTotalTime(EventID)
                    dept.dbUpdateToDo(EventID, txtNotes.Text, _
                            TimeCardList(0).StartTime, TimeCardList(0).EndTime, Math.Round(Hours, 2))
                Case EventTypes.REVIEW_EVENT
                    dept.dbUpdateReviewNotes(EventID, txtNotes.Text)
            End Select
        End If
    End Sub

    '----------------------------------------------------------
    'Purpose: Design Tester Functions
    '----------------------------------------------------------

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim holiday As New LinqLayer.HolidayManager
        Dim HolidayBool As Boolean
        Dim WeekendBool As Boolean
        HolidayBool = holiday.IsHoliday(Date.Today)
        WeekendBool = holiday.IsWeekend(Date.Today)
    End Sub
    ''' <summary>
    ''' Set by TimerCountLabel_MouseClick and cleared by TimeCollection_FormClosed, so Nothing means
    ''' the collection form is closed.
    ''' </summary>
    Public WithEvents CollectionForm As TimerCollection
    '----------------------------------------------------------
    'Purpose: Assignment Function
    '----------------------------------------------------------
    Public AssignmentDesc As String
    ''' <summary>
    ''' Set by cboAssignment_SelectedIndexChanged. 0 means no assignment.
    ''' </summary>
    Public AssignmentID As Integer

End Class
