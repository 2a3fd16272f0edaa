' Example for 004 CurrentEvents, which no program of the suite calls. It works on the activity-list
' reminders (tblCurrentEvents) of the employee named in HKCU\Software\Dormetro\SecAttr\EmployeeID:
'   add <minutes ago> [event type] [company]   make a reminder row due that many minutes ago (negative: in the future)
'   list                                       GetCurrentEvents through Reminders and through CurrentEvents
'   dismiss <event id>                         Dismiss one reminder
'   dismissall                                 CurrentEvents.DismissAll on the current list
'   snooze <event id> <days> <hours> <minutes> Update: the reminder comes back after that time
'   balloon <event id>                         BuildTitleText, BuildDescText and ShowBalloon
'   startup on|off|status                      LoadOnStartup, DontLoadOnStartup, CheckStartupStatus
Imports CurrentEvents

Module Program
    Function Main(ByVal args() As String) As Integer
        Dim command As String = If(args.Length > 0, args(0).ToLower(), "list")
        Select Case command
            Case "add"
                Console.WriteLine("Added reminder " & AddRow(CInt(args(1)), If(args.Length > 2, CInt(args(2)), 3), If(args.Length > 3, args(3), "Example Company")))
            Case "list"
                For Each r As Reminders In New Reminders().GetCurrentEvents()
                    Console.WriteLine(r.EventID & vbTab & r.ReminderDate & vbTab & r.EventTypeID.ToString() & vbTab & r.Priority.ToString() & vbTab & r.CompanyName & vbTab & r.Desc)
                Next
                Console.WriteLine("Through CurrentEvents: " & New Global.CurrentEvents.CurrentEvents().GetCurrentEvents(0).Count & " reminder(s) due")
            Case "dismiss"
                Find(CInt(args(1))).Dismiss()
                Console.WriteLine("Dismissed " & args(1))
            Case "dismissall"
                Dim ce As New Global.CurrentEvents.CurrentEvents()
                Console.WriteLine("Dismissing " & ce.GetCurrentEvents(0).Count & " reminder(s)")
                ce.DismissAll()
            Case "snooze"
                Find(CInt(args(1))).Update(CInt(args(2)), CInt(args(3)), CInt(args(4)))
                Console.WriteLine("Snoozed " & args(1) & " until " & Now.AddDays(CInt(args(2))).AddHours(CInt(args(3))).AddMinutes(CInt(args(4))))
            Case "balloon"
                Dim r As Reminders = Find(CInt(args(1)))
                Console.WriteLine(r.BuildTitleText())
                Console.WriteLine(r.BuildDescText())
                r.ShowBalloon()
            Case "startup"
                Dim r As New Reminders()
                If args(1) = "on" Then r.LoadOnStartup()
                If args(1) = "off" Then r.DontLoadOnStartup()
                Console.WriteLine("Loads on startup: " & r.CheckStartupStatus())
            Case Else
                Console.WriteLine("Commands: add, list, dismiss, dismissall, snooze, balloon, startup")
                Return 1
        End Select
        Return 0
    End Function

    ' Dismiss, snooze and balloon act on a reminder of the current (due) list, as GetCurrentEvents fills it.
    Private Function Find(ByVal eventID As Integer) As Reminders
        Dim found As Reminders = New Reminders().GetCurrentEvents().Find(Function(r) r.EventID = eventID)
        If found Is Nothing Then Throw New ArgumentException("Reminder " & eventID & " is not in the list of due reminders.")
        Return found
    End Function

    ' Makes a reminder row for the registry's employee, through the same SQL Server connection settings the part reads.
    Private Function AddRow(ByVal minutesAgo As Integer, ByVal eventType As Integer, ByVal company As String) As Integer
        Const key As String = "HKEY_CURRENT_USER\Software\Dormetro\SecAttr"
        Dim reg = My.Computer.Registry
        Using conn As New System.Data.SqlClient.SqlConnection("Server=" & reg.GetValue(key, "SQLServer", "") & "\" & reg.GetValue(key, "Instance", "") & ";Initial Catalog=" & reg.GetValue(key, "Database", "") & ";User ID=" & reg.GetValue(key, "SQLUser", "") & ";Password=" & reg.GetValue(key, "SQLPass", "") & ";")
            conn.Open()
            Dim cmd As New System.Data.SqlClient.SqlCommand("INSERT INTO tblCurrentEvents (fldEmployeeID, fldReminderDate, fldDate, fldTime, fldEventTypeID, fldCompanyName, fldDesc, fldPriority, fldDone, fldDismissed, fldUnread) VALUES (@Emp, @When, @When, @When, @Type, @Company, @Desc, 3, 0, 0, 1); SELECT CAST(SCOPE_IDENTITY() AS int)", conn)
            cmd.Parameters.AddWithValue("@Emp", CInt(reg.GetValue(key, "EmployeeID", 0)))
            cmd.Parameters.AddWithValue("@When", Now.AddMinutes(-minutesAgo))
            cmd.Parameters.AddWithValue("@Type", eventType)
            cmd.Parameters.AddWithValue("@Company", company)
            cmd.Parameters.AddWithValue("@Desc", "Example reminder")
            Return CInt(cmd.ExecuteScalar())
        End Using
    End Function
End Module
