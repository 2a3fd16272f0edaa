Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' The Timer program's jobs, driven through TimerForm's and TimerCollection's own controls against
''' the SQL Server stand-in. One class, so the forms run one after another on one thread at a time.
''' </summary>
Public Class TimerTests

    <Fact>
    Public Sub ChoosesContactProjectAndWorkCodeFromTheCommandLine()
        Dim c = NewContact("Choose"), wc = NewWorkCode("Choose")
        ' One open and one completed project for the same contact, so the completed-projects
        ' setting decides what the project combo lists.
        Dim open = NewProject(c, "Open return", False), done = NewProject(c, "Done return", True)
        Setting("fldTimeCardShowCompletedProjects", False)
        ' The switches pick contact, project and work code by id once the load timers have run
        ' GetValues.
        Using f = OpenTimer("/CID=" & c, "/PID=" & open, "/WCID=" & wc)
            Dim projects = Ctl(Of ComboBox)(f, "cboProject")
            Assert.Equal(c, Ctl(Of ComboBox)(f, "cboContact").SelectedValue)
            ' NewContact appends the run's stamp to the name, so the combo text is the name plus
            ' Stamp.
            Assert.Equal("Choose " & Stamp, Ctl(Of ComboBox)(f, "cboContact").Text)
            Assert.Equal(wc, Ctl(Of ComboBox)(f, "cboWorkCode").SelectedValue)
            Assert.Equal(open, projects.SelectedValue)
            ' With completed projects hidden, only the open project is listed.
            Assert.Equal(1, projects.Items.Count)

            Setting("fldTimeCardShowCompletedProjects", True)
            ' GetProjects reloads the combo and reads the setting again, so the completed project
            ' now appears too; order is not checked.
            f.GetProjects()
            Assert.Equal({open, done}.OrderBy(Function(x) x), projects.Items.Cast(Of BusinessLayer.Project).Select(Function(p) p.projectID).OrderBy(Function(x) x))
        End Using
    End Sub

    <Fact>
    Public Sub StartAndPauseKeepEachRunAsASegment()
        Dim c = NewContact("Run"), wc = NewWorkCode("Run"), other = NewContact("Other")
        Using f = OpenTimer()
            Choose(f, c, wc)
            Dim tray = Part(Of NotifyIcon)(f, "NotifyIcon")
            ' Starting locks the contact combo, so a running segment cannot change client.
            Ctl(Of Button)(f, "TimerButton").PerformClick()
            Assert.True(Part(Of System.Windows.Forms.Timer)(f, "Timer1").Enabled)
            Assert.False(Ctl(Of ComboBox)(f, "cboContact").Enabled)
            ' Waits up to three seconds for the tick handler to count at least one second.
            Pump(3000, Function() f.m_seconds >= 1)
            ' lblMinutes shows the seconds counter as PadWithZero formats it, and the tray text
            ' ends with the contact name and the seconds.
            Assert.Equal(f.PadWithZero(f.m_seconds), Ctl(Of Label)(f, "lblMinutes").Text)
            Assert.EndsWith("Run " & Stamp & vbCrLf & f.m_seconds & " Sec", tray.Text)

            ' Stop from the tray menu pauses and switches the tray text to the paused form; Start
            ' resumes and the button pauses again, so two segments are recorded.
            Part(Of ToolStripMenuItem)(f, "StopToolStripMenuItem").PerformClick()
            Assert.False(Part(Of System.Windows.Forms.Timer)(f, "Timer1").Enabled)
            Assert.StartsWith("Office Tools Timer" & vbCrLf & "Paused" & vbCrLf, tray.Text)
            Part(Of ToolStripMenuItem)(f, "StartToolStripMenuItem").PerformClick()
            Ctl(Of Button)(f, "TimerButton").PerformClick()

            ' Both segments keep the contact chosen before the first start; the count label and
            ' the enabled post button follow the list.
            Assert.Equal(2, f.TimeCardList.Count)
            Assert.All(f.TimeCardList, Sub(tc) Assert.Equal(c, tc.Client.clientID))
            Assert.Equal("2 Timers Recorded", Ctl(Of Label)(f, "TimerCountLabel").Text)
            Assert.True(Ctl(Of Button)(f, "PostButton").Enabled)

            ' Picking the first timer from the display menu during a run records the run, then
            ' starts a new one with the first timer's contact.
            Ctl(Of ComboBox)(f, "cboContact").SelectedValue = other
            Ctl(Of Button)(f, "TimerButton").PerformClick()
            Dim menu = Part(Of ContextMenuStrip)(f, "TimerDisplay")
            ' OnItemClicked is protected, so reflection raises it with an item named "0", which
            ' picks the first timer.
            GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(menu, {New ToolStripItemClickedEventArgs(New ToolStripMenuItem With {.Name = "0"})})
            Assert.True(Part(Of System.Windows.Forms.Timer)(f, "Timer1").Enabled)
            Assert.Equal(c, Ctl(Of ComboBox)(f, "cboContact").SelectedValue)
            Ctl(Of Button)(f, "TimerButton").PerformClick()
            ' The run under the other contact is recorded before the restart, giving c, c, other,
            ' c in order.
            Assert.Equal({c, c, other, c}, f.TimeCardList.Select(Function(tc) tc.Client.clientID))
            Assert.All(f.TimeCardList, Sub(tc) Assert.InRange(tc.EndTime, tc.StartTime, Date.Now))
            ' Distinct shows each run is kept as a separate object.
            Assert.Equal(4, f.TimeCardList.Distinct().Count())
        End Using
    End Sub

    <Fact>
    Public Sub PostsCombinedOrOneCardEach()
        Dim c = NewContact("Post"), wc = NewWorkCode("Post"), p = NewProject(c, "Audit", False)
        ' No Using here: posting closes and disposes the form.
        Dim f = OpenTimer()
        Choose(f, c, wc, p)
        Segment(f, "first")
        Segment(f, "second")
        ' Setting the times directly makes the total exact: 1.5 h from 9:00 to 10:30 plus 0.25 h
        ' from 11:00 to 11:15 gives 1.75 h.
        f.TimeCardList(0).StartTime = Date.Today.AddHours(9) : f.TimeCardList(0).EndTime = Date.Today.AddHours(10.5)
        f.TimeCardList(1).StartTime = Date.Today.AddHours(11) : f.TimeCardList(1).EndTime = Date.Today.AddHours(11.25)
        ' Yes combines the two segments; OK dismisses the message that follows.
        Answer("Yes", "OK")
        Ctl(Of Button)(f, "PostButton").PerformClick()
        Assert.True(f.IsDisposed)

        Dim rows = Cards(c)
        Assert.Equal(1, rows.Rows.Count)
        Dim r = rows.Rows(0)
        Assert.Equal(1.75, CDbl(r("fldTimeCardTotalTime")), 2)
        ' The combined card joins the notes with "; " and keeps the chosen project.
        Assert.Equal("first; second", r("fldTimeCardNote"))
        Assert.Equal(p, r("fldTimeCardProjectID"))
        ' 100 is the unit price NewWorkCode gives the work code.
        Assert.Equal(100.0, CDbl(r("fldTimeCardBillableRate")))
        Assert.Equal(Sql("SELECT fldInvoiceCodeID FROM valTblInvoiceCode WHERE fldInvoiceCodeAbbrev = 'U'"), r("fldTimeCardInvoiceCodeID"))
        ' The pay period is the next Friday on or after today: on a Tuesday (DayOfWeek 2), (5 - 2
        ' + 7) Mod 7 = 3 days ahead; on a Friday, 0.
        Assert.Equal(Date.Today.AddDays((5 - Date.Today.DayOfWeek + 7) Mod 7), CDate(r("fldTimeCardPayPeriod")).Date)

        f = OpenTimer()
        Choose(f, c, wc)
        Segment(f)
        Segment(f)
        ' No keeps one card per segment, so the two new cards bring the total to 3.
        Answer("No", "OK")
        ' The tray menu's create-timecard item posts like the button and asks the same combine
        ' question.
        Part(Of ToolStripMenuItem)(f, "CreateTimeCardToolStripMenuItem").PerformClick()
        Assert.Equal(3, Cards(c).Rows.Count)
        Assert.Contains("Would you like to combine your timers with the same client and work code?", Messages)

        ' Posting during a run records the run as a card of its own, with the notes typed in it.
        f = OpenTimer()
        Choose(f, c, wc)
        Segment(f, "paused")
        ' Starts a second run without pausing it, so posting must record it first.
        Ctl(Of Button)(f, "TimerButton").PerformClick()
        Ctl(Of RichTextBox)(f, "txtNotes").Text = "running"
        Answer("No", "OK")
        Ctl(Of Button)(f, "PostButton").PerformClick()
        Assert.True(f.IsDisposed)
        ' Rows after the first three are the new cards in id order, each with its own notes.
        Assert.Equal({"paused", "running"}, Cards(c).Select().Skip(3).Select(Function(row) CStr(row("fldTimeCardNote"))))
    End Sub

    <Fact>
    Public Sub TellsTheOfficeToolsToRequeryTheTimesheet()
        ' The listener sits on the receive port of the PortConfig row Kit wrote for this employee;
        ' the datagram must come from that row's send port.
        Using listener As New UdpClient(New IPEndPoint(IPAddress.Loopback, OfficePort)), f = OpenTimer()
            f.RefreshOfficeTools()
            Dim from As New IPEndPoint(IPAddress.Any, 0)
            listener.Client.ReceiveTimeout = 5000
            Dim datagram = System.Text.Encoding.UTF8.GetString(listener.Receive(from))
            ' The datagram is compared verbatim, ending in today's short date.
            Assert.Equal("27~0~0~0~~" & Date.Now.ToShortDateString, datagram)
            Assert.Equal(SendPort, from.Port)
        End Using
    End Sub

    <Fact>
    Public Sub MinimisesToTheTrayAndAsksBeforeClosingUnposted()
        Dim c = NewContact("Tray"), wc = NewWorkCode("Tray")
        ' Only a window manager minimises a window under X, so one runs for this test.
        Dim wm = Process.Start(New ProcessStartInfo("openbox") With {.UseShellExecute = False, .RedirectStandardError = True})
        Try
            ' Gives the window manager time to start before the form is shown.
            Pump(1000)
            Dim f = OpenTimer()
            f.WindowState = FormWindowState.Minimized
            ' Minimising hides the form and shows the tray icon; Restore reverses both.
            Pump(1000, Function() Not f.Visible)
            Assert.False(f.Visible)
            Assert.True(Part(Of NotifyIcon)(f, "NotifyIcon").Visible)
            Part(Of ToolStripMenuItem)(f, "RestoreToolStripMenuItem").PerformClick()
            Assert.True(f.Visible)
            Assert.False(Part(Of NotifyIcon)(f, "NotifyIcon").Visible)

            Choose(f, c, wc)
            ' One segment is left unposted, so closing asks first.
            Segment(f)
            Answer("No")
            ' No to the exit question keeps the form open.
            Ctl(Of Button)(f, "CloseButton").PerformClick()
            Assert.False(f.IsDisposed)
            Assert.Equal("Are you sure you want to exit without creating a timecard?", Messages.Last())
            Answer("Yes")
            ' Yes exits without posting, so no card exists for the contact.
            Part(Of ToolStripMenuItem)(f, "ExitToolStripMenuItem").PerformClick()
            Assert.True(f.IsDisposed)
            Assert.Empty(Cards(c).Rows)
        Finally
            ' Killed in Finally so the window manager does not outlive a failed test.
            wm.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub TimerListDeletesPostsAndRestarts()
        Dim a = NewContact("ListA"), b = NewContact("ListB"), wc = NewWorkCode("List")
        Using f = OpenTimer()
            ' Contact a gets two segments and b three, five nodes in all.
            Choose(f, a, wc) : Segment(f) : Segment(f)
            Choose(f, b, wc) : Segment(f) : Segment(f) : Segment(f)
            Dim label = Ctl(Of Label)(f, "TimerCountLabel")
            ' OnMouseClick is protected; raising it on the count label opens the timer list form.
            GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(label, {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
            Dim list = f.CollectionForm
            ' Waits until the list is shown and fully opaque before using it.
            Pump(2000, Function() list.Visible AndAlso list.Opacity >= 1)
            Dim tree = Ctl(Of TreeView)(list, "TimerTree")
            Assert.Equal(5, tree.Nodes.Count)
            Dim press = Sub(node As Integer, button As String)
                            tree.SelectedNode = tree.Nodes(node)
                            Ctl(Of Button)(list, button).PerformClick()
                        End Sub

            ' One of b's segments is deleted and another posted alone, leaving one card for b.
            press(4, "DeleteButton")
            press(3, "PostButton")
            Assert.Equal(1, Cards(b).Rows.Count)
            Answer("Yes", "OK")
            ' Post by name, answered Yes to combining, turns both of a's segments into one card;
            ' one b node remains.
            press(0, "PostNameButton")
            Assert.Equal(1, Cards(a).Rows.Count)
            Assert.Equal(1, tree.Nodes.Count)

            ' Restart runs the remaining timer again; pausing adds a second entry to the list.
            press(0, "RestartButton")
            Assert.True(Part(Of System.Windows.Forms.Timer)(f, "Timer1").Enabled)
            Ctl(Of Button)(f, "TimerButton").PerformClick()
            Assert.Equal(2, f.TimeCardList.Count)
            Answer("No", "OK")
            ' Post all with No to combining writes one card per entry, bringing b to 3 cards and
            ' emptying the tree.
            Ctl(Of Button)(list, "PostAllButton").PerformClick()
            Assert.Equal(3, Cards(b).Rows.Count)
            Assert.Empty(tree.Nodes)

            Segment(f)
            ' PopulateForm refreshes the tree with the new segment before everything is deleted.
            list.PopulateForm()
            Ctl(Of Button)(list, "DeleteAllButton").PerformClick()
            Assert.Empty(f.TimeCardList)
            Assert.Equal("", label.Text)

            ' The width set before closing is stored in the settings, and closing clears the
            ' form's CollectionForm reference.
            list.Size = New Drawing.Size(640, 220)
            list.Close()
            Pump(3000, Function() list.IsDisposed)
            Dim settings = GetType(TimerForm).Assembly.GetType("Timer.My.MySettings").GetProperty("Default").GetValue(Nothing)
            Assert.Equal(640, CInt(CallByName(settings, "CollectionFormWidth", CallType.Get)))
            Assert.Null(f.CollectionForm)
        End Using
    End Sub

    <Fact>
    Public Sub ValidateFormWantsContactProjectAndWorkCode()
        Dim c = NewContact("Check"), wc = NewWorkCode("Check")
        Using f = OpenTimer()
            Answer("OK")
            ' With no contact chosen, the start click fails validation and the timer stays off.
            Ctl(Of Button)(f, "TimerButton").PerformClick()
            Assert.False(Part(Of System.Windows.Forms.Timer)(f, "Timer1").Enabled)
            Assert.Equal("You must specify a contact.", Messages.Last())

            Ctl(Of ComboBox)(f, "cboContact").SelectedValue = c
            ' Requiring a project makes it the next missing item; the checks come in the order
            ' contact, project, work code.
            Setting("fldProjectRequire", True)
            Answer("OK")
            Assert.False(f.ValidateForm())
            Assert.Equal("You must specify a project.", Messages.Last())

            Setting("fldProjectRequire", False)
            Answer("OK")
            Assert.False(f.ValidateForm())
            Assert.Equal("You must specify a work code.", Messages.Last())

            Ctl(Of ComboBox)(f, "cboWorkCode").SelectedValue = wc
            Dim count = Messages.Count
            ' With every field set, validation passes without showing a message.
            Assert.True(f.ValidateForm())
            Assert.Equal(count, Messages.Count)
        End Using
    End Sub

End Class
