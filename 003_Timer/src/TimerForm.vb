''' <summary>
''' Runs a stopwatch that can hide in the tray, records timed work runs against a contact, an
''' optional project and a work code, and posts them as time cards. Two one-shot timers prepare the
''' form: LoadTimer sets the paused look, and Timer2 fills the pick lists, applies command-line
''' selections and points ocxSend at the loopback address. Each press of the toggle either starts a
''' run in TCard or stops it and appends the card to TimeCardList. Timer1 advances both the per-run
''' and the cumulative counters, treating each tick as one second. Posting validates, pauses any
''' run, can merge cards that share a client and work code, creates a record for each card,
''' subtracts each posted span from the cumulative counters, and sends a requery message before the
''' form closes.
''' </summary>
Public Class TimerForm

    ''' <summary>
    ''' Cumulative hours, minutes and seconds across every run since the form opened. Timer1
    ''' advances them, and each posting path subtracts the posted card's span from them one
    ''' component at a time.
    ''' </summary>
    Public m_seconds As Integer
    Public m_minutes As Integer
    Public m_hours As Integer

    ''' <summary>
    ''' Counters for the current run only. They restart at zero whenever the toggle is pressed from
    ''' the paused state, and the form closes itself when their hours reach 24.
    ''' </summary>
    Private tc_seconds As Integer
    Private tc_minutes As Integer
    Private tc_hours As Integer

    ''' <summary>
    ''' Caption for every message box; it is set on load.
    ''' </summary>
    Public APP_TITLE As String
    ''' <summary>
    ''' True while a run is being timed. The toggle, the tray text, the hover images and posting all
    ''' branch on it.
    ''' </summary>
    Private bolTimerOn As Boolean
    ''' <summary>
    ''' Set once cards have been posted, so closing the form no longer asks for confirmation.
    ''' </summary>
    Private bolTimeCardCreated As Boolean = False
    ''' <summary>
    ''' Alternates between a colon and a space on each tick, so the separator label blinks.
    ''' </summary>
    Private strDelimiter As String
    ''' <summary>
    ''' Cumulative time in decimal hours, recomputed at each toggle.
    ''' </summary>
    Private TotalTime As Single
    ''' <summary>
    ''' Filled from the /EID command-line argument; SourceType below comes from /TID.
    ''' </summary>
    Private SourceID As Long
    Private SourceType As TableConstants

    ''' <summary>
    ''' Card for the run being timed. It is created on the first start and replaced with a fresh
    ''' card each time a run stops and is added to the list.
    ''' </summary>
    Private TCard As TimeCard
    ''' <summary>
    ''' Finished runs in the order they stopped. The last entry is treated as the latest run, whose
    ''' notes may still be in txtNotes.
    ''' </summary>
    Public TimeCardList As New List(Of TimeCard)


#Region "Events"

    ''' <summary>
    ''' Advances both counter sets by one second, rolling 60 seconds into a minute and 60 minutes
    ''' into an hour. For example, a run at 0:59:59 reads 1:00:00 after one tick. Hours never roll
    ''' over.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim strHours As String
        Dim strMinutes As String
        Dim strSeconds As String

        'Track The Seconds
        tc_seconds = tc_seconds + 1

        If tc_seconds = 60 Then
            tc_seconds = 0
            tc_minutes = tc_minutes + 1
        End If

        'Track The Minutes
        If tc_minutes = 60 Then
            tc_minutes = 0
            tc_hours = tc_hours + 1
        End If

        m_seconds = m_seconds + 1
        ' The cumulative counters roll over exactly like the run counters, but they are not reset
        ' between runs.
        If m_seconds = 60 Then
            m_seconds = 0
            m_minutes = m_minutes + 1
        End If

        'Track The Minutes
        If m_minutes = 60 Then
            m_minutes = 0
            m_hours = m_hours + 1
        End If

        ' A run that reaches 24 hours closes the form through the close button's path, so
        ' FormClosing still decides whether to prompt.
        If tc_hours = 24 Then
            CloseButton_Click(sender, e)
        End If

        ' Toggling on every tick makes the separator blink once per two ticks.
        If strDelimiter = ":" Then
            strDelimiter = " "
        Else
            strDelimiter = ":"
        End If

        strHours = PadWithZero(tc_hours)
        strMinutes = PadWithZero(tc_minutes)
        strSeconds = PadWithZero(tc_seconds)

        ' SetTotalLabel also writes the hour and minute labels, but the branch below overwrites
        ' them, so the labels follow the branch's layout.
        SetTotalLabel()
        SetNotifyText()

        ' From one hour on, hours and minutes fill the two main labels and the seconds appear
        ' separately. Under an hour, the same two labels show minutes and seconds: 0:07:42
        ' displays 07:42 with the seconds label hidden.
        If tc_hours > 0 Then
            Me.lblHours.Text = strHours
            Me.lblMinutes.Text = strMinutes
            Me.lblDelimiter.Text = Me.strDelimiter
            lblSeconds.Text = strSeconds
            lblSeconds.Visible = True
        Else
            Me.lblHours.Text = strMinutes
            Me.lblMinutes.Text = strSeconds
            Me.lblDelimiter.Text = Me.strDelimiter
            lblSeconds.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Closing passes through FormClosing, which may cancel it.
    ''' </summary>
    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Asks before discarding only when runs exist, the cumulative hours are under 24 and nothing
    ''' has been posted; answering No cancels the close. CreateTimeCards sets the flag before the
    ''' post path closes the form, so that path never prompts.
    ''' </summary>
    Private Sub TimerForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If TimeCardList.Count > 0 Then
            If m_hours < 24 Then
                If bolTimeCardCreated = False Then
                    If MsgBox("Are you sure you want to exit without creating a timecard?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Me.APP_TITLE) = MsgBoxResult.No Then
                        e.Cancel = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the tray icon brings the form back and hides the icon.
    ''' </summary>
    Private Sub NotifyIcon_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotifyIcon.DoubleClick
        RestoreForm()
    End Sub

    ''' <summary>
    ''' Both tray items reuse the toggle and then replace the hover image it set with the plain one,
    ''' because the pointer is not over the button.
    ''' </summary>
    Private Sub StopToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StopToolStripMenuItem.Click
        TimerButton_Click(sender, e)
        TimerButton.Image = My.Resources.play_active
    End Sub

    Private Sub StartToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartToolStripMenuItem.Click
        TimerButton_Click(sender, e)
        TimerButton.Image = My.Resources.pause_active
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        CloseButton_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Posts every recorded run and closes the form; the tray's create item also lands here.
    ''' </summary>
    Private Sub PostButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PostButton.Click

        'Validations
        If Not ValidateForm() Then
            Exit Sub
        End If

        ' A run in progress is paused first, which records it as the last card.
        If Me.bolTimerOn = True Then
            TimerButton_Click(sender, e)
        End If

        ' After the pause above, the last list entry is the run just stopped, and CreateTimeCards
        ' relies on that when it copies the notes.
        CreateTimeCards()
        ' The time-sheet requery message goes out before the form closes.
        RefreshOfficeTools()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks the contact, then the project when the stored setting requires one, then the work
    ''' code, and stops at the first gap. A value of 0 is the placeholder entry that GetContacts and
    ''' GetWorkCodes add. On failure the form comes back from the tray and the offending list is
    ''' focused and dropped open.
    ''' </summary>
    Public Function ValidateForm() As Boolean

        Dim DF As New DataAccessLayer.DataFactory

        If cboContact.SelectedValue = 0 Then
            MsgBox("You must specify a contact.", MsgBoxStyle.Information, APP_TITLE)
            RestoreForm()
            cboContact.Focus()
            cboContact.DroppedDown = True
            Return False
        End If

        ' The project requirement is a stored setting, read again on every call.
        If DF.dbTimeCardRequireProject = True Then
            If cboProject.SelectedValue = 0 Then
                MsgBox("You must specify a project.", MsgBoxStyle.Information, APP_TITLE)
                RestoreForm()
                cboProject.Focus()
                cboProject.DroppedDown = True
                Return False
            End If
        End If

        ' Work code 0 is the "(Specify Work Code)" placeholder.
        If cboWorkCode.SelectedValue = 0 Then
            MsgBox("You must specify a work code.", MsgBoxStyle.Information, APP_TITLE)
            RestoreForm()
            cboWorkCode.Focus()
            cboWorkCode.DroppedDown = True
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Sets the caption used by every message box.
    ''' </summary>
    Private Sub TimerForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.APP_TITLE = "Office Tools Professional"
    End Sub

    Private Sub CreateTimeCardToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CreateTimeCardToolStripMenuItem.Click
        PostButton_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Toggles between timing and paused. Starting validates first and locks the three lists, so a
    ''' run's contact, project and work code stay fixed. Stopping stamps the end time, copies the
    ''' selections and notes into the current card, appends it to TimeCardList and prepares a fresh
    ''' card.
    ''' </summary>
    Private Sub TimerButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerButton.Click

        ' Gives cumulative decimal hours and ignores seconds: 1 hour 30 minutes gives 1 + 30/60 =
        ' 1.5.
        Me.TotalTime = Math.Round(m_hours + (m_minutes / 60), 2)


        If Me.bolTimerOn = False Then

            ' A failed validation leaves the form paused, but the run counters below still reset.
            If ValidateForm() Then

                ' The red tray icon and background mark a running timer; the stop branch switches
                ' them to blue and gray.
                Me.NotifyIcon.Icon = My.Resources.systray_timer_red
                Me.TimerButton.Image = My.Resources.pause_hover
                Me.BackgroundPanel.BackgroundImage = My.Resources.red_backgroud
                Me.bolTimerOn = True
                Me.StopToolStripMenuItem.Enabled = True
                Me.StartToolStripMenuItem.Enabled = False
                Me.CreateTimeCardToolStripMenuItem.Enabled = False
                cboContact.Enabled = False
                cboProject.Enabled = False
                cboWorkCode.Enabled = False
                Timer1.Enabled = True

                ' TCard is Nothing only on the very first start; every later start takes the Else
                ' branch.
                If TCard Is Nothing Then
                    TCard = New TimeCard
                    TimerCountLabel.Text = "1 Timer Recorded"
                Else
                    ' Notes typed while paused belong to the run that just stopped, so they go
                    ' into the last card before the box is cleared for the new run. Removing and
                    ' re-adding the card keeps it at the end.
                    If TimeCardList.Count > 0 Then
                        Dim tc As TimeCard
                        tc = TimeCardList(TimeCardList.Count - 1)
                        TimeCardList.Remove(tc)
                        tc.Notes = txtNotes.Text
                        TimeCardList.Add(tc)
                    End If
                    txtNotes.Text = ""
                End If

                ' The selections are copied at start and again at stop. The lists are locked in
                ' between, so both copies match.
                TCard.StartTime = Date.Now()
                TCard.Client = cboContact.SelectedItem
                TCard.Project = cboProject.SelectedItem
                TCard.WorkCode = cboWorkCode.SelectedItem
            End If

            ' The per-run display starts again from 00:00 for each new run.
            tc_hours = 0
            tc_minutes = 0
            tc_seconds = 0
        Else
            Me.NotifyIcon.Icon = My.Resources.systray_timer_blue
            Me.TimerButton.Image = My.Resources.play_hover
            Me.BackgroundPanel.BackgroundImage = My.Resources.gray_backgroud
            Me.bolTimerOn = False
            Me.StopToolStripMenuItem.Enabled = False
            Me.StartToolStripMenuItem.Enabled = True
            Me.CreateTimeCardToolStripMenuItem.Enabled = True
            Timer1.Enabled = False

            ' End time, selections and notes are stamped on the card just before it joins the
            ' list.
            TCard.EndTime = Date.Now()
            TCard.Client = cboContact.SelectedItem
            TCard.Project = cboProject.SelectedItem
            TCard.WorkCode = cboWorkCode.SelectedItem
            TCard.Notes = txtNotes.Text
            cboContact.Enabled = True
            cboProject.Enabled = True
            cboWorkCode.Enabled = True

            ' A card joins the list only when its run stops, so a run in progress is never part of
            ' TimeCardList.
            TimeCardList.Add(TCard)
            TCard = New TimeCard
        End If


        ' Resets the separator to a steady colon, because the blink may have left a space.
        lblDelimiter.Text = ":"
        SetNotifyText()
        ' Refreshes the count label and enables posting once a card exists.
        UpdateTimerCount()
    End Sub

    ''' <summary>
    ''' The hover image shows pause while timing and play while paused; MouseLeave restores the
    ''' plain versions.
    ''' </summary>
    Private Sub TimerButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerButton.MouseEnter
        If bolTimerOn = True Then
            TimerButton.Image = My.Resources.pause_hover
        Else
            TimerButton.Image = My.Resources.play_hover
        End If
    End Sub

    Private Sub TimerButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerButton.MouseLeave
        If bolTimerOn = True Then
            TimerButton.Image = My.Resources.pause_active
        Else
            TimerButton.Image = My.Resources.play_active
        End If
    End Sub

    Private Sub RestoreToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RestoreToolStripMenuItem.Click
        RestoreForm()
    End Sub

    ''' <summary>
    ''' Reloads the projects each time the list gains focus, so they always belong to the contact
    ''' currently selected.
    ''' </summary>
    Private Sub cboProject_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProject.Enter
        Me.GetProjects()
    End Sub

    ''' <summary>
    ''' An emptied project box shows the placeholder text again.
    ''' </summary>
    Private Sub cboProject_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProject.Leave
        If cboProject.Text = "" Then
            cboProject.Text = "(Specify Project)"
        End If
    End Sub

#End Region


#Region "Methods"

    ''' <summary>
    ''' Minimizing hides the form and its taskbar entry and shows the tray icon; RestoreForm
    ''' reverses each step.
    ''' </summary>
    Private Sub TimerForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        If Me.WindowState = FormWindowState.Minimized Then

            Me.ShowInTaskbar = False
            Me.Hide()
            Me.NotifyIcon.Visible = True

        Else
            Me.Show()

        End If

    End Sub

    ''' <summary>
    ''' Fires once: it disables itself, loads the lists and the command-line selections, then points
    ''' ocxSend at the loopback address. It sends to the current employee's otReceivePort from that
    ''' employee's emSendPort.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        Dim objEmployee As New LinqLayer.Employee
        Dim PortManager As New LinqLayer.PortManager

        Me.Timer2.Enabled = False

        Me.GetValues()


        Me.ocxSend.RemotePort = PortManager.GetPort(objEmployee.GetCurrentEmployeeID).otReceivePort
        Me.ocxSend.RemoteHost = "127.0.0.1"
        Me.ocxSend.LocalPort = PortManager.GetPort(objEmployee.GetCurrentEmployeeID).emSendPort

    End Sub

    ''' <summary>
    ''' Opens one collection window at a time over the shared TimeCardList. The reference is cleared
    ''' when that window closes, so a later click opens a new one.
    ''' </summary>
    Private Sub TimerCountLabel_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TimerCountLabel.MouseClick
        If CollectionForm Is Nothing Then
            CollectionForm = New TimerCollection(TimeCardList, Me)
        End If
    End Sub

    Private Sub TimerDisplay_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TimerDisplay.ItemClicked

        ' TimerButton_Click toggles, so a run in progress is paused first, which records it.
        If Me.bolTimerOn = True Then
            TimerButton_Click(sender, e)
        End If

        ' The clicked item's Name must hold an integer index into TimeCardList. The chosen card's
        ' contact, project and work code then start a new run, as in the timer list.
        RestartTimer(TimeCardList(CInt(e.ClickedItem.Name)), sender, e)

    End Sub

    ''' <summary>
    ''' Clearing the reference lets the next label click open a new collection window.
    ''' </summary>
    Public Sub TimeCollection_FormClosed() Handles CollectionForm.FormClosed
        CollectionForm = Nothing
    End Sub

    ''' <summary>
    ''' Fires once to put the form into its paused, nothing-recorded state: posting and create-card
    ''' disabled, start enabled, and the project placeholder shown.
    ''' </summary>
    Private Sub LoadTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadTimer.Tick

        Me.LoadTimer.Enabled = False
        Me.TimerCountLabel.Text = ""
        Me.TotalsLabel.Visible = False
        Me.bolTimerOn = False
        Me.TimerButton.Image = My.Resources.play_active
        Me.BackgroundPanel.BackgroundImage = My.Resources.gray_backgroud
        Me.PostButton.Enabled = False
        Me.StartToolStripMenuItem.Enabled = True
        Me.CreateTimeCardToolStripMenuItem.Enabled = False
        Me.StopToolStripMenuItem.Enabled = False
        Me.cboProject.Text = "(Specify Project)"
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Shows the cumulative hh:mm total only once the current run is past its first minute. For
    ''' example, m_hours 2 and m_minutes 5 give 02:05.
    ''' </summary>
    Sub SetTotalLabel()

        If tc_minutes > 0 Then
            TotalsLabel.Visible = True
        Else
            TotalsLabel.Visible = False
        End If

        Me.lblHours.Text = PadWithZero(tc_hours)
        Me.lblMinutes.Text = PadWithZero(tc_minutes)
        Me.TotalsLabel.Text = PadWithZero(m_hours) & ":" & PadWithZero(m_minutes)

    End Sub

    ''' <summary>
    ''' Builds the tray tooltip: a heading, the word Paused when not timing, the selected contact
    ''' cut to 15 characters when paused or 25 when timing, then the run time.
    ''' </summary>
    Sub SetNotifyText()

        Dim strText As String = "Office Tools Timer" & vbCrLf
        Dim strContact As String

        If Me.bolTimerOn = False Then
            strText = strText & "Paused" & vbCrLf
            If cboContact.SelectedValue <> 0 Then
                If Len(cboContact.Text) > 15 Then
                    strContact = cboContact.Text.Substring(0, 15) & vbCrLf
                Else
                    strContact = cboContact.Text & vbCrLf
                End If
            Else
                strContact = ""
            End If
        Else
            ' Checks the selected value instead of the text.
            If cboContact.SelectedValue <> 0 Then
                If Len(cboContact.Text) > 25 Then
                    strContact = cboContact.Text.Substring(0, 25) & vbCrLf
                Else
                    strContact = cboContact.Text & vbCrLf
                End If
            Else
                strContact = ""
            End If
        End If
        ' Each later check overwrites the earlier one, so the largest nonzero unit decides the
        ' format: 1 h 5 m 3 s shows 1 Hr 5 Min. At 0:00:00 the text is left unchanged.
        If tc_seconds > 0 Then
            Me.NotifyIcon.Text = strText & strContact & tc_seconds.ToString & " Sec"
        End If
        If tc_minutes > 0 Then
            Me.NotifyIcon.Text = strText & strContact & tc_minutes.ToString & " Min " & tc_seconds.ToString & " Sec"
        End If
        If tc_hours > 0 Then
            Me.NotifyIcon.Text = strText & strContact & tc_hours.ToString & " Hr " & tc_minutes.ToString & " Min"
        End If

    End Sub

    ''' <summary>
    ''' Left-pads values below 10 with a zero, so 7 gives 07 and 12 stays 12. The argument is never
    ''' changed even though it is passed by reference.
    ''' </summary>
    Public Function PadWithZero(ByRef intValue As Integer) As String

        If intValue < 10 Then
            Return "0" + intValue.ToString
        Else
            Return intValue.ToString
        End If

    End Function

    ''' <summary>
    ''' Needs at least one recorded card, because it reads the last entry to attach the current
    ''' notes. Merging is offered only when two or more cards share a client and work code;
    ''' otherwise each card is posted on its own. The flag set afterwards lets the form close
    ''' without the discard prompt.
    ''' </summary>
    Public Sub CreateTimeCards()

        Dim tc As TimeCard

        ' Removing and re-adding keeps the card at the end while its notes are updated.
        tc = TimeCardList(TimeCardList.Count - 1)
        TimeCardList.Remove(tc)
        tc.Notes = Me.txtNotes.Text
        TimeCardList.Add(tc)

        If Me.TimeCardList.Count > 1 Then

            If TimerHasSameClient(Me.TimeCardList) Then
                If MsgBox("Would you like to combine your timers with the same client and work code?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Me.APP_TITLE) = MsgBoxResult.Yes Then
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

        bolTimeCardCreated = True

        ' The success wording is singular or plural by the number of recorded cards.
        If TimeCardList.Count > 1 Then
            MsgBox("Your TimeCards have been created successfully.", MsgBoxStyle.Information, Me.APP_TITLE)
        Else
            MsgBox("Your TimeCard has been created successfully.", MsgBoxStyle.Information, Me.APP_TITLE)
        End If

    End Sub

    ''' <summary>
    ''' Fills the contact and work code lists, then applies arguments of the form /KEY=value in the
    ''' order given. Any failure, such as an argument without '=' or a non-numeric value, stops the
    ''' loop and shows the message followed by the method name.
    ''' </summary>
    Public Sub GetValues()

        Try

            GetContacts()
            GetWorkCodes()

            Dim i As Integer

            For i = 0 To My.Application.CommandLineArgs.Count - 1

                ' Only the text before the first '=' selects the case, and unknown keys are
                ' ignored.
                Select Case My.Application.CommandLineArgs.Item(i).Split("=")(0)

                    Case "/CID"
                        cboContact.SelectedValue = CInt(My.Application.CommandLineArgs.Item(i).Split("=")(1))

                    ' Projects are loaded for the contact chosen so far, so /PID finds that
                    ' contact's projects only when /CID comes earlier.
                    Case "/PID"
                        Me.GetProjects()
                        cboProject.SelectedValue = CInt(My.Application.CommandLineArgs.Item(i).Split("=")(1))

                    Case "/WCID"
                        cboWorkCode.SelectedValue = CInt(My.Application.CommandLineArgs.Item(i).Split("=")(1))

                    Case "/EID"
                        SourceID = CLng(My.Application.CommandLineArgs.Item(i).Split("=")(1))

                    ' The value is passed to GetSource, which takes an EventTypes value; for
                    ' example, 1 maps to CALL_TABLE.
                    Case "/TID"
                        SourceType = GetSource(My.Application.CommandLineArgs.Item(i).Split("=")(1))

                End Select

            Next

        Catch ex As Exception

            MsgBox(ex.Message + " GetValues")

        End Try

    End Sub

    ''' <summary>
    ''' Puts a placeholder with ID 0 first, then every client from the manager, and adds each name
    ''' for autocomplete. ContactSource is appended to, not cleared, so a second call adds the
    ''' entries again.
    ''' </summary>
    Public Sub GetContacts()

        Dim ClientManager As New BusinessLayer.ClientManager
        Dim Client As BusinessLayer.Client
        Dim objClient As New BusinessLayer.Client

        'Create the unspecified contact.
        With objClient
            .clientID = 0
            .clientName = "(Specify Contact)"
        End With

        'Add it to the source.
        ContactSource.Add(objClient)

        'Load all contacts.
        ClientManager.AddAll()

        For Each Client In ClientManager

            'Add to the source.
            ContactSource.Add(Client)

            cboContact.AutoCompleteCustomSource.Add(Client.clientName)


        Next

        ' Display and value members are set before DataSource is attached, so the list binds
        ' clientName and clientID from the start.
        cboContact.DisplayMember = "clientName"
        cboContact.ValueMember = "clientID"


        'Attach the source to the combo box.

        cboContact.DataSource = ContactSource


    End Sub

    ''' <summary>
    ''' Builds the work code list the same way as the contacts: a placeholder with ID 0 first, then
    ''' every work code, with descriptions added for autocomplete.
    ''' </summary>
    Public Sub GetWorkCodes()

        Dim WorkCodeManager As New BusinessLayer.WorkCodeManager
        Dim WorkCode As BusinessLayer.WorkCode
        Dim objWorkCode As New BusinessLayer.WorkCode

        'Create the unspecified work code.
        With objWorkCode
            .workCodeID = 0
            .workCodeDesc = "(Specify Work Code)"
        End With

        'Add it to the source.
        WorkCodeSource.Add(objWorkCode)

        'Load all work codes.
        WorkCodeManager.AddAll()

        For Each WorkCode In WorkCodeManager

            'Add to the source.
            WorkCodeSource.Add(WorkCode)

            cboWorkCode.AutoCompleteCustomSource.Add(WorkCode.workCodeDesc)

        Next

        cboWorkCode.DisplayMember = "workCodeDesc"
        cboWorkCode.ValueMember = "workCodeID"


        'Attach the source to the combo box.

        cboWorkCode.DataSource = WorkCodeSource


    End Sub

    ''' <summary>
    ''' Rebuilds the project list for the selected contact after clearing the previous entries and
    ''' autocomplete names. A stored setting decides whether completed projects are included. No
    ''' placeholder entry is added here.
    ''' </summary>
    Public Sub GetProjects()

        Dim DF As New DataAccessLayer.DataFactory
        Dim ProjectManager As New BusinessLayer.ProjectManager
        Dim Project As BusinessLayer.Project

        ProjectSource.Clear()

        'clear autocomplete list
        Me.cboProject.AutoCompleteCustomSource.Clear()

        'Load the contact's projects.
        If DF.dbGetTimeCardIncludesCompletedProjects = True Then
            ProjectManager.AddAll(CInt(cboContact.SelectedValue))
        Else
            ProjectManager.AddAllUncompleted(CInt(cboContact.SelectedValue))
        End If

        For Each Project In ProjectManager

            'Add to the source.
            ProjectSource.Add(Project)
            cboProject.AutoCompleteCustomSource.Add(Project.yearProject)

        Next

        cboProject.DisplayMember = "yearProject"
        cboProject.ValueMember = "projectID"


        'Attach the source to the combo box.

        cboProject.DataSource = ProjectSource


    End Sub

    ''' <summary>
    ''' Undoes the minimize-to-tray steps from TimerForm_Resize, in the same order.
    ''' </summary>
    Private Sub RestoreForm()

        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.ShowInTaskbar = True
        Me.NotifyIcon.Visible = False

    End Sub

    ''' <summary>
    ''' Maps an event type to its table constant. A type with no case, such as DEAD_EVENT, leaves
    ''' the function without a return value, so it yields 0, which matches no TableConstants member.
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
            Case Else

        End Select

    End Function

    'Post each timer individually.
    Private Sub PostTimersIndividual()

        ' Each card is posted through CreateTimeCard, which also subtracts the card's span from
        ' the cumulative counters.
        Dim TimeCard As TimeCard

        For Each TimeCard In TimeCardList

            CreateTimeCard(TimeCard)

        Next


    End Sub

    'Post all timers together.
    Public Sub PostTimersCombined()

        ' Me.TimeCardList is the source, and combinedList is the merged result that gets posted.
        Dim combinedList As New List(Of TimeCard)
        ' Groups cards by client ID and work code ID, ignoring the project. The first card of each
        ' pair is kept, and later cards add their start-to-end hours to its TotalTime and append
        ' their notes. For example, runs from 9:00 to 9:30 and from 10:00 to 10:45 for one pair
        ' keep the first card and add 0.75 hours to it.
        Dim bolBilling As Boolean
        Dim NewTC As New BusinessLayer.TimeCard
        Dim objBillingRate As New BusinessLayer.BillingRate
        Dim DF As New DataAccessLayer.DataFactory
        Dim DRTimerSpan As TimeSpan
        Dim DTTimerSpan As TimeSpan

        Dim bolCombined As Boolean = False

        Dim dtStart As Date
        Dim dtEnd As Date

        'Do the loop and combine the entires
        For Each TC In Me.TimeCardList

            bolCombined = False

            For Each combinedCard In combinedList
                ' Both IDs are read, so every card needs a client and a work code.
                If TC.Client.clientID = combinedCard.Client.clientID And TC.WorkCode.workCodeID = combinedCard.WorkCode.workCodeID Then
                    dtEnd = TC.EndTime
                    dtStart = TC.StartTime
                    DTTimerSpan = dtEnd.Subtract(dtStart)
                    combinedCard.TotalTime = combinedCard.TotalTime + DTTimerSpan.TotalHours
                    ' Notes join with "; ": empty then "call" gives "call", then "memo" gives
                    ' "call; memo", and empty later notes are skipped.
                    If combinedCard.Notes = String.Empty Then
                        combinedCard.Notes = TC.Notes
                    Else
                        If Not TC.Notes = String.Empty Then
                            combinedCard.Notes = combinedCard.Notes + "; " + TC.Notes
                        End If
                    End If
                    bolCombined = True
                    Exit For
                End If

            Next

            'Add if not combined
            If bolCombined = False Then
                ' A card matching no kept pair starts a new group.
                combinedList.Add(TC)
            End If

        Next


        ' Posts each kept card. Only that card's own start-to-end span is subtracted from the
        ' cumulative counters, one component at a time.
        For Each TC In combinedList

            dtEnd = TC.EndTime
            DRTimerSpan = dtEnd.Subtract(TC.StartTime)
            m_hours = m_hours - DRTimerSpan.Hours
            m_minutes = m_minutes - DRTimerSpan.Minutes
            m_seconds = m_seconds - DRTimerSpan.Seconds

            'See if this time card should be billed.
            If TC.Project Is Nothing Then
                If objBillingRate.getBillingRate(TC.Client, TC.WorkCode) > 0 Then
                    bolBilling = True
                Else
                    bolBilling = False
                End If
                ' When the rounded TotalTime differs from the card's own span, as it does after a
                ' merge, only the total hours are posted. When they agree, the stored setting
                ' chooses between start and end times and total hours.
                If Not Math.Round(TC.TotalTime, 2) = Math.Round(DRTimerSpan.TotalHours, 2) Then
                    ' The work date is the start's calendar day: formatting it as a short date and
                    ' parsing it back drops the time of day.
                    NewTC.Create(TC.Client, TC.WorkCode, TC.Notes, TC.TotalTime, Date.Parse(TC.StartTime.ToShortDateString), bolBilling)
                Else
                    If DF.dbTimeSheetShowStartEnd = True Then
                        NewTC.Create(TC.Client, TC.WorkCode, TC.Notes, TC.StartTime, TC.EndTime, Date.Parse(TC.StartTime.ToShortDateString), bolBilling)
                    Else
                        NewTC.Create(TC.Client, TC.WorkCode, TC.Notes, TC.TotalTime, Date.Parse(TC.StartTime.ToShortDateString), bolBilling)
                    End If
                End If


            Else
                ' Cards with a project use the three-part rate lookup and the overloads that take
                ' the project.
                If objBillingRate.getBillingRate(TC.Client, TC.Project, TC.WorkCode) > 0 Then
                    bolBilling = True
                Else
                    bolBilling = False
                End If
                If Not Math.Round(TC.TotalTime, 2) = Math.Round(DRTimerSpan.TotalHours, 2) Then
                    NewTC.Create(TC.Client, TC.Project, TC.WorkCode, TC.Notes, TC.TotalTime, Date.Parse(TC.StartTime.ToShortDateString), bolBilling)
                Else
                    If DF.dbTimeSheetShowStartEnd = True Then
                        NewTC.Create(TC.Client, TC.Project, TC.WorkCode, TC.Notes, TC.StartTime, TC.EndTime, Date.Parse(TC.StartTime.ToShortDateString), bolBilling)
                    Else
                        NewTC.Create(TC.Client, TC.Project, TC.WorkCode, TC.Notes, TC.TotalTime, Date.Parse(TC.StartTime.ToShortDateString), bolBilling)
                    End If
                End If

            End If

        Next

    End Sub

    ''' <summary>
    ''' Merges and posts in the same way as the overload without parameters, but over the given
    ''' list, which PostTimersSameName fills with one client's cards.
    ''' </summary>
    Public Sub PostTimersCombined(ByVal tcList As List(Of TimeCard))

        Dim TimerList As New List(Of TimeCard)
        Dim bolBilling As Boolean
        Dim NewTC As New BusinessLayer.TimeCard
        Dim objBillingRate As New BusinessLayer.BillingRate
        Dim DF As New DataAccessLayer.DataFactory
        Dim DRTimerSpan As TimeSpan
        Dim DTTimerSpan As TimeSpan

        Dim bolCombined As Boolean = False

        Dim dtStart As Date
        Dim dtEnd As Date

        'Do the loop and combine the entires
        For Each TC In tcList

            bolCombined = False

            For Each combinedCard In TimerList
                If TC.Client.clientID = combinedCard.Client.clientID And TC.WorkCode.workCodeID = combinedCard.WorkCode.workCodeID Then
                    dtEnd = TC.EndTime
                    dtStart = TC.StartTime
                    DTTimerSpan = dtEnd.Subtract(dtStart)
                    combinedCard.TotalTime = combinedCard.TotalTime + DTTimerSpan.TotalHours
                    If combinedCard.Notes = String.Empty Then
                        combinedCard.Notes = TC.Notes
                    Else
                        If Not TC.Notes = String.Empty Then
                            combinedCard.Notes = combinedCard.Notes + "; " + TC.Notes
                        End If
                    End If
                    bolCombined = True
                    Exit For
                End If

            Next

            'Add if not combined
            If bolCombined = False Then
                TimerList.Add(TC)
            End If

        Next


        ' Posting, billing and counter subtraction match the overload without parameters.
        For Each TC In TimerList

            dtEnd = TC.EndTime
            DRTimerSpan = dtEnd.Subtract(TC.StartTime)
            m_hours = m_hours - DRTimerSpan.Hours
            m_minutes = m_minutes - DRTimerSpan.Minutes
            m_seconds = m_seconds - DRTimerSpan.Seconds

            'See if this time card should be billed.
            If TC.Project Is Nothing Then
                If objBillingRate.getBillingRate(TC.Client, TC.WorkCode) > 0 Then
                    bolBilling = True
                Else
                    bolBilling = False
                End If
                If Not Math.Round(TC.TotalTime, 2) = Math.Round(DRTimerSpan.TotalHours, 2) Then
                    NewTC.Create(TC.Client, TC.WorkCode, TC.Notes, TC.TotalTime, Date.Parse(TC.StartTime.ToShortDateString), bolBilling)
                Else
                    If DF.dbTimeSheetShowStartEnd = True Then
                        NewTC.Create(TC.Client, TC.WorkCode, TC.Notes, TC.StartTime, TC.EndTime, Date.Parse(TC.StartTime.ToShortDateString), bolBilling)
                    Else
                        NewTC.Create(TC.Client, TC.WorkCode, TC.Notes, TC.TotalTime, Date.Parse(TC.StartTime.ToShortDateString), bolBilling)
                    End If
                End If


            Else
                If objBillingRate.getBillingRate(TC.Client, TC.Project, TC.WorkCode) > 0 Then
                    bolBilling = True
                Else
                    bolBilling = False
                End If
                If Not Math.Round(TC.TotalTime, 2) = Math.Round(DRTimerSpan.TotalHours, 2) Then
                    NewTC.Create(TC.Client, TC.Project, TC.WorkCode, TC.Notes, TC.TotalTime, Date.Parse(TC.StartTime.ToShortDateString), bolBilling)
                Else
                    If DF.dbTimeSheetShowStartEnd = True Then
                        NewTC.Create(TC.Client, TC.Project, TC.WorkCode, TC.Notes, TC.StartTime, TC.EndTime, Date.Parse(TC.StartTime.ToShortDateString), bolBilling)
                    Else
                        NewTC.Create(TC.Client, TC.Project, TC.WorkCode, TC.Notes, TC.TotalTime, Date.Parse(TC.StartTime.ToShortDateString), bolBilling)
                    End If
                End If

            End If

        Next

    End Sub

    ''' <summary>
    ''' Posts only the cards for one client ID. With the client fixed, the shared pair check reduces
    ''' to a repeated work code, and merging goes through the overload that takes a list. Posted
    ''' cards are then removed from TimeCardList and from the open collection window's list, so
    ''' CollectionForm must be set. With no matching cards nothing is posted, yet the single-card
    ''' success message still appears.
    ''' </summary>
    Public Sub PostTimersSameName(ByVal ClientID As Long)

        Dim tcList As New List(Of TimeCard)
        Dim NewTC As New BusinessLayer.TimeCard
        Dim objBillingRate As New BusinessLayer.BillingRate
        Dim DF As New DataAccessLayer.DataFactory

        'Create a list of all client timers.
        For Each TC In Me.TimeCardList

            If TC.Client.clientID = ClientID Then
                tcList.Add(TC)
            End If

        Next

        If tcList.Count > 1 Then

            If TimerHasSameClient(tcList) Then
                If MsgBox("Would you like to combine your timers with the same work code?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Me.APP_TITLE) = MsgBoxResult.Yes Then
                    PostTimersCombined(tcList)
                Else
                    PostTimersSameNameIndividual(tcList)
                End If
            Else
                PostTimersSameNameIndividual(tcList)
            End If

        Else
            PostTimersSameNameIndividual(tcList)
        End If

        If tcList.Count > 1 Then
            MsgBox("Your TimeCards have been created successfully.", MsgBoxStyle.Information, Me.APP_TITLE)
        Else
            MsgBox("Your TimeCard has been created successfully.", MsgBoxStyle.Information, Me.APP_TITLE)
        End If


        'Remove from original list for posting. 
        For Each tc In tcList
            ' The loop runs over the filtered list, so removing from the two other lists does not
            ' disturb it.
            Me.TimeCardList.Remove(tc)
            'Remove from collection list
            Me.CollectionForm.tcList.Remove(tc)
        Next


    End Sub

    ''' <summary>
    ''' Posts each card of the given list on its own and subtracts each span from the cumulative
    ''' counters. Unlike CreateTimeCard, it picks the rate lookup by whether a project is set and
    ''' posts total hours when TotalTime and the span disagree.
    ''' </summary>
    Public Sub PostTimersSameNameIndividual(ByVal tcList As List(Of TimeCard))

        Dim NewTC As New BusinessLayer.TimeCard
        Dim bolBilling As Boolean
        Dim objBillingRate As New BusinessLayer.BillingRate
        Dim DF As New DataAccessLayer.DataFactory

        For Each TC In tcList

            'See if this time card should be billed.
            Dim DRTimerSpan As TimeSpan
            Dim DTTimerSpan As TimeSpan

            ' The span is taken from the card's own start and end stamps.
            DRTimerSpan = TC.EndTime.Subtract(TC.StartTime)
            m_hours = m_hours - DRTimerSpan.Hours
            m_minutes = m_minutes - DRTimerSpan.Minutes
            m_seconds = m_seconds - DRTimerSpan.Seconds

            If TC.Project Is Nothing Then
                If objBillingRate.getBillingRate(TC.Client, TC.WorkCode) > 0 Then
                    bolBilling = True
                Else
                    bolBilling = False
                End If

                If Not Math.Round(TC.TotalTime, 2) = Math.Round(DRTimerSpan.TotalHours, 2) Then
                    NewTC.Create(TC.Client, TC.WorkCode, TC.Notes, TC.TotalTime, Date.Parse(TC.StartTime.ToShortDateString), bolBilling)
                Else
                    If DF.dbTimeSheetShowStartEnd = True Then
                        NewTC.Create(TC.Client, TC.WorkCode, TC.Notes, TC.StartTime, TC.EndTime, Date.Parse(TC.StartTime.ToShortDateString), bolBilling)
                    Else
                        NewTC.Create(TC.Client, TC.WorkCode, TC.Notes, TC.TotalTime, Date.Parse(TC.StartTime.ToShortDateString), bolBilling)
                    End If
                End If
            Else
                If objBillingRate.getBillingRate(TC.Client, TC.Project, TC.WorkCode) > 0 Then
                    bolBilling = True
                Else
                    bolBilling = False
                End If

                If Not Math.Round(TC.TotalTime, 2) = Math.Round(DRTimerSpan.TotalHours, 2) Then
                    NewTC.Create(TC.Client, TC.Project, TC.WorkCode, TC.Notes, TC.TotalTime, Date.Parse(TC.StartTime.ToShortDateString), bolBilling)
                Else
                    If DF.dbTimeSheetShowStartEnd = True Then
                        NewTC.Create(TC.Client, TC.Project, TC.WorkCode, TC.Notes, TC.StartTime, TC.EndTime, Date.Parse(TC.StartTime.ToShortDateString), bolBilling)
                    Else
                        NewTC.Create(TC.Client, TC.Project, TC.WorkCode, TC.Notes, TC.TotalTime, Date.Parse(TC.StartTime.ToShortDateString), bolBilling)
                    End If
                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' Returns True as soon as a card repeats a client and work code pair already seen. A/X, B/X,
    ''' A/X is True at the third card; A/X, A/Y is False, and an empty list is False.
    ''' </summary>
    Public Function TimerHasSameClient(ByVal tcList As List(Of TimeCard)) As Boolean

        'Distinct client and work code pairs seen so far.
        Dim sameTCList As New List(Of TimeCard)
        Dim bolExists As Boolean

        For Each TC In tcList

            bolExists = False

            For Each TC2 In sameTCList
                If TC.Client.clientID = TC2.Client.clientID And TC.WorkCode.workCodeID = TC2.WorkCode.workCodeID Then
                    bolExists = True
                    Exit For
                End If

            Next

            If bolExists = False Then
                sameTCList.Add(TC)
            Else
                Return True
            End If

        Next

        Return False

    End Function

    ''' <summary>
    ''' Builds a '~'-separated message of type, event ID, source employee ID, balloon icon, balloon
    ''' title and text. A zero icon comes out as 0 and an empty title as an empty field. The type is
    ''' written as its number, so enRequeryTimeSheetForm with zeros and no title gives 27~0~0~0~~
    ''' followed by the text.
    ''' </summary>
    Public Function MessageString(ByVal lngMessageType As MessageType, ByVal strMessageText As String, ByVal lngEventID As Long, ByVal lngSourceEmployeeID As Long, ByVal fldBalloonIcon As Long, ByVal fldBalloonTitle As String)

        Dim lngBalloonIcon As Long
        Dim strBalloonTitle As String = ""

        If Not fldBalloonIcon = Nothing Then
            lngBalloonIcon = fldBalloonIcon
        End If

        If Not fldBalloonTitle = "" Then
            strBalloonTitle = fldBalloonTitle
        End If

        Return CStr(lngMessageType) + "~" + CStr(lngEventID) + "~" + CStr(lngSourceEmployeeID) + "~" + CStr(lngBalloonIcon) + "~" + strBalloonTitle + "~" + strMessageText

    End Function

    ''' <summary>
    ''' Sends a time-sheet requery through ocxSend, with today's short date as the message text. Any
    ''' send error is swallowed so that posting and closing continue.
    ''' </summary>
    Public Sub RefreshOfficeTools()

        Try

            Me.ocxSend.SendData(Me.MessageString(MessageType.enRequeryTimeSheetForm, Date.Now.ToShortDateString, 0, 0, 0, ""))

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Shows the recorded count in singular or plural wording and enables posting only while at
    ''' least one card exists.
    ''' </summary>
    Public Sub UpdateTimerCount()

        If TimeCardList.Count > 0 Then
            If TimeCardList.Count = 1 Then
                TimerCountLabel.Text = Me.TimeCardList.Count.ToString & " Timer Recorded"
            Else
                TimerCountLabel.Text = Me.TimeCardList.Count.ToString & " Timers Recorded"
            End If
            PostButton.Enabled = True

        Else
            TimerCountLabel.Text = ""
            PostButton.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Posts one card. The stored setting chooses between start and end times and total hours, and
    ''' the overloads without a project are used when none is set.
    ''' </summary>
    Public Sub CreateTimeCard(ByVal T As TimeCard)

        Dim NewTC As New BusinessLayer.TimeCard
        Dim objBillingRate As New BusinessLayer.BillingRate
        Dim bolBilling As Boolean
        Dim DF As New DataAccessLayer.DataFactory
        Dim DRTimerSpan As TimeSpan

        ' Each span component is subtracted separately from the matching cumulative counter.
        DRTimerSpan = T.EndTime.Subtract(T.StartTime)
        m_hours = m_hours - DRTimerSpan.Hours
        m_minutes = m_minutes - DRTimerSpan.Minutes
        m_seconds = m_seconds - DRTimerSpan.Seconds

        'See if this time card should be billed.
        If objBillingRate.getBillingRate(T.Client, T.Project, T.WorkCode) > 0 Then
            bolBilling = True
        Else
            bolBilling = False
        End If

        If DF.dbTimeSheetShowStartEnd = True Then
            If T.Project Is Nothing Then
                NewTC.Create(T.Client, T.WorkCode, T.Notes, T.StartTime, T.EndTime, Date.Parse(T.StartTime.ToShortDateString), bolBilling)
            Else
                NewTC.Create(T.Client, T.Project, T.WorkCode, T.Notes, T.StartTime, T.EndTime, Date.Parse(T.StartTime.ToShortDateString), bolBilling)
            End If

        Else
            If T.Project Is Nothing Then
                NewTC.Create(T.Client, T.WorkCode, T.Notes, T.TotalTime, Date.Parse(T.StartTime.ToShortDateString), bolBilling)
            Else
                NewTC.Create(T.Client, T.Project, T.WorkCode, T.Notes, T.TotalTime, Date.Parse(T.StartTime.ToShortDateString), bolBilling)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the current notes into the last recorded card, loads the given card's contact, project
    ''' and work code into the lists, then toggles. It needs a non-empty TimeCardList and, to start
    ''' a run rather than stop one, a paused form.
    ''' </summary>
    Public Sub RestartTimer(ByVal tc As TimeCard, ByVal sender As Object, ByVal e As System.EventArgs)

        TimeCardList(TimeCardList.Count - 1).Notes = txtNotes.Text
        cboContact.SelectedItem = tc.Client
        cboProject.SelectedItem = tc.Project
        cboWorkCode.SelectedItem = tc.WorkCode
        TimerButton_Click(sender, e)

    End Sub

#End Region


#Region "Constants"

    ''' <summary>
    ''' The values arrive as numbers through /TID, so each member must keep its explicit value.
    ''' </summary>
    Enum EventTypes

        ' Event Types (refer to Lookup Table "Event Types")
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
    ''' The values are explicit and out of order; GetSource returns them and SourceType stores them.
    ''' </summary>
    Enum TableConstants

        SCHEDULE_TABLE = 837
        PROJECT_STATUS_TABLE = 833
        CALL_TABLE = 813
        TODO_TABLE = 842
        NOTES_TABLE = 828
        CONTACTS_TABLE = 814
        ALT_CONTACTS_TABLE = 812
        FAMILY_INFO_TABLE = 824
        DOCUMENTS_TABLE = 908
        PROJECT_TABLE = 831
        DOCUMENT_REVIEW_TABLE = 960

    End Enum

    ''' <summary>
    ''' Only the first member has an explicit value, and each later one is one more than the
    ''' previous. Inserting or reordering members therefore changes the numbers MessageString sends;
    ''' enRequeryTimeSheetForm is 27.
    ''' </summary>
    Enum MessageType

        ' Reminder Types (refer to lookup table "Event Types")
        enReminderBalloon = 0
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


    ''' <summary>
    ''' Fixed port numbers, kept alongside the per-employee ports that Timer2_Tick reads.
    ''' </summary>
    Enum Ports

        enReceivePort = 7787
        enSendPort = 7788
        enOTReceivePort = 7789
        enOTSendPort = 7790

    End Enum

#End Region

    ''' <summary>
    ''' Declared WithEvents so that TimeCollection_FormClosed can handle its FormClosed event. It is
    ''' Nothing whenever no collection window is open.
    ''' </summary>
    Public WithEvents CollectionForm As TimerCollection

    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening


    End Sub

End Class
