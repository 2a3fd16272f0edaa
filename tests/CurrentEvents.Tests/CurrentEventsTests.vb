Imports System.Data
Imports System.Data.SqlClient
Imports System.Reflection
Imports Microsoft.Win32

' Runs against the SQL Server stand-in (bash stubs/start). Each test works as an employee of its own, so that its
' reminder rows are the only ones GetCurrentEvents can find; the previous EmployeeID is put back afterwards.
Public Class CurrentEventsTests
    Implements IDisposable

    ''' <summary>
    ''' HKCU key read by both the tests and the code under test: EmployeeID and the SQL connection
    ''' values.
    ''' </summary>
    Const SecAttr As String = "Software\Dormetro\SecAttr"
    ''' <summary>
    ''' The EmployeeID found before the test, or Nothing if none was set; Dispose puts it back.
    ''' </summary>
    Private ReadOnly previousEmployee As Object
    ''' <summary>
    ''' Each test class instance draws its own employee number. Next's upper bound is exclusive, so
    ''' employee + 1 (used at 276) still fits in an Integer.
    ''' </summary>
    Private ReadOnly employee As Integer = New Random().Next(100000, 2000000000)

    Public Sub New()
        ' CreateSubKey opens the key, or makes it if it is missing; the ID is stored as a string,
        ' as the code under test reads it.
        Using k = Registry.CurrentUser.CreateSubKey(SecAttr)
            previousEmployee = k.GetValue("EmployeeID")
            k.SetValue("EmployeeID", employee.ToString())
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Using k = Registry.CurrentUser.CreateSubKey(SecAttr)
            ' With False, DeleteValue does not throw when the value is already gone.
            If previousEmployee Is Nothing Then k.DeleteValue("EmployeeID", False) Else k.SetValue("EmployeeID", previousEmployee)
        End Using
    End Sub

    Private Shared Function Open() As SqlConnection
        Dim k = Registry.CurrentUser.OpenSubKey(SecAttr)
        ' Builds the same Server=server\instance connection from the registry that the code under
        ' test uses; the caller disposes the connection.
        Dim conn As New SqlConnection("Server=" & k.GetValue("SQLServer") & "\" & k.GetValue("Instance") & ";Initial Catalog=" & k.GetValue("Database") & ";User ID=" & k.GetValue("SQLUser") & ";Password=" & k.GetValue("SQLPass") & ";")
        conn.Open()
        Return conn
    End Function

    ' A reminder row due minutesAgo minutes ago; Nothing leaves type, company and priority NULL.
    Private Function AddRow(ByVal minutesAgo As Integer, Optional ByVal type As Object = Nothing, Optional ByVal company As Object = Nothing,
                            Optional ByVal priority As Object = Nothing, Optional ByVal done As Boolean = False,
                            Optional ByVal dismissed As Boolean = False, Optional ByVal forEmployee As Integer = 0) As Integer
        Using conn = Open()
            Dim cmd As New SqlCommand("INSERT INTO tblCurrentEvents (fldEmployeeID, fldReminderDate, fldDate, fldTime, fldEventTypeID, fldCompanyName, fldPriority, fldDone, fldDismissed, fldUnread) " &
                                      "VALUES (@Emp, @When, @When, @When, @Type, @Company, @Priority, @Done, @Dismissed, 1); SELECT CAST(SCOPE_IDENTITY() AS int)", conn)
            ' forEmployee 0 means this test's employee; any other value makes a row that must stay
            ' out of this employee's list.
            cmd.Parameters.Add("@Emp", SqlDbType.Int).Value = If(forEmployee = 0, employee, forEmployee)
            ' Reminder date, event date and event time are all now minus minutesAgo, so a negative
            ' value gives a future reminder: -60 is due an hour from now.
            cmd.Parameters.Add("@When", SqlDbType.DateTime).Value = Now.AddMinutes(-minutesAgo)
            ' If(x, DBNull.Value) sends SQL NULL when an argument is Nothing, which exercises the
            ' defaults GetCurrentEvents applies.
            cmd.Parameters.Add("@Type", SqlDbType.Int).Value = If(type, DBNull.Value)
            cmd.Parameters.Add("@Company", SqlDbType.NVarChar, 150).Value = If(company, DBNull.Value)
            cmd.Parameters.Add("@Priority", SqlDbType.Int).Value = If(priority, DBNull.Value)
            cmd.Parameters.Add("@Done", SqlDbType.Bit).Value = done
            cmd.Parameters.Add("@Dismissed", SqlDbType.Bit).Value = dismissed
            ' SCOPE_IDENTITY in the same batch returns the new row's event ID.
            Return CInt(cmd.ExecuteScalar())
        End Using
    End Function

    ' fldDismissed, fldUnread and fldReminderDate of a row.
    Private Shared Function Row(ByVal eventID As Integer) As Object()
        Using conn = Open()
            Dim cmd As New SqlCommand("SELECT fldDismissed, fldUnread, fldReminderDate FROM tblCurrentEvents WHERE fldEventID = @ID", conn)
            cmd.Parameters.Add("@ID", SqlDbType.Int).Value = eventID
            Using reader = cmd.ExecuteReader()
                ' Read's result is not checked, so an unknown eventID fails at reader(0).
                reader.Read()
                ' Order matters to callers: Take(2) gives the dismissed and unread flags, and
                ' index 2 gives the reminder date.
                Return {reader(0), reader(1), reader(2)}
            End Using
        End Using
    End Function

    Private Shared Function Ids(ByVal list As List(Of Reminders)) As Integer()
        Return list.Select(Function(r) r.EventID).ToArray()
    End Function

    <Fact>
    Public Sub GetCurrentEventsListsDueRemindersOldestFirstWithDefaults()
        ' Six rows are made: two due and open, one done, one dismissed, one in the future and one
        ' for another employee. Only older and bare may be listed, oldest first.
        Dim older = AddRow(120, Reminders.EventType.SCHD_EVENT, "Acme", Reminders.PriorityLevel.Immediate)
        Dim bare = AddRow(60)
        AddRow(90, done:=True)
        AddRow(80, dismissed:=True)
        AddRow(-60)
        AddRow(100, forEmployee:=employee + 1)

        Dim list = New Reminders().GetCurrentEvents()
        Assert.Equal({older, bare}, Ids(list))
        Assert.Equal(Reminders.PriorityLevel.Immediate, list(0).Priority)
        ' bare was stored with NULL type, priority and company. They read back as CALL_EVENT,
        ' Important and an empty string.
        Assert.Equal(Reminders.EventType.CALL_EVENT, list(1).EventTypeID)
        Assert.Equal(Reminders.PriorityLevel.Important, list(1).Priority)
        Assert.Equal("", list(1).CompanyName)
        ' CurrentEvents.GetCurrentEvents(0) must list the same rows in the same order.
        Assert.Equal({older, bare}, Ids(New Global.CurrentEvents.CurrentEvents().GetCurrentEvents(0)))
    End Sub

    <Fact>
    Public Sub DismissAndDismissAllMarkRowsDismissedAndRead()
        Dim first = AddRow(30), second = AddRow(20), third = AddRow(10)
        Dim reminder As New Reminders()
        ' Dismisses the oldest reminder. Its row becomes dismissed and read (fldUnread False), and
        ' it leaves the list.
        reminder.GetCurrentEvents()(0).Dismiss()
        Assert.Equal({True, False}, Row(first).Take(2).ToArray())
        Assert.Equal({second, third}, Ids(reminder.GetCurrentEvents()))

        Dim events As New Global.CurrentEvents.CurrentEvents()
        ' DismissAll acts on the list GetCurrentEvents filled, so that list is loaded first.
        events.GetCurrentEvents(0)
        events.DismissAll()
        Assert.Equal({True, False}, Row(second).Take(2).ToArray())
        Assert.Equal({True, False}, Row(third).Take(2).ToArray())
        Assert.Empty(events.GetCurrentEvents(0))
    End Sub

    <Fact>
    Public Sub UpdateSnoozesUntilTheNewTime()
        Dim id = AddRow(5)
        Dim reminder = New Reminders().GetCurrentEvents()(0)
        ' Update(days, hours, minutes) moves the reminder to now plus 1 h 30 min, so it is no
        ' longer due. The 89 to 91 minute window allows for time passing during the test.
        reminder.Update(0, 1, 30)
        Assert.Empty(New Reminders().GetCurrentEvents())
        Assert.InRange(CDate(Row(id)(2)), Now.AddMinutes(89), Now.AddMinutes(91))
        ' A negative minute count sets the reminder one minute in the past, so the row is due and
        ' listed again.
        reminder.Update(0, 0, -1)
        Assert.Equal({id}, Ids(New Reminders().GetCurrentEvents()))
    End Sub

    <Fact>
    Public Sub ShowBalloonShowsTheTitleAndDescriptionText()
        AddRow(1, Reminders.EventType.SCHD_EVENT, "Acme")
        Dim reminder = New Reminders().GetCurrentEvents()(0)
        ' SCHD_EVENT selects the scheduled-appointment wording in both texts.
        Assert.Equal("You have a Scheduled Appointment approaching", reminder.BuildTitleText())
        ' The description uses the long date of EventDate and the long time of EventTime.
        Assert.Equal("You have a Scheduled Appointment with Acme on " & reminder.EventDate.ToLongDateString() & " at " & reminder.EventTime.ToLongTimeString(), reminder.BuildDescText())

        ' Mono keeps the balloon of a tray icon in its theme; ShowBalloon disposes the icon (and with it the balloon)
        ' before it returns, so the balloon is watched for while ShowBalloon runs.
        Dim theme = GetType(Form).Assembly.GetType("System.Windows.Forms.ThemeEngine").GetProperty("Current", BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Nothing)
        ' The balloon form is read through a non-public field of the current theme object, by
        ' reflection.
        Dim field = theme.GetType().GetField("balloon_window", BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim seen As String = Nothing, watching = True
        Dim watcher As New Threading.Thread(Sub()
                                                Do While watching
                                                    Dim balloon = TryCast(field.GetValue(theme), Form)
                                                    ' Polls continuously; each time a balloon form is
                                                    ' present, seen records its Title and Text joined by
                                                    ' "|".
                                                    If balloon IsNot Nothing Then seen = balloon.GetType().GetProperty("Title", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(balloon) & "|" & balloon.Text
                                                Loop
                                            End Sub)
        watcher.Start()
        reminder.ShowBalloon()
        ' The loop is stopped and joined before the assert, so seen holds its last value.
        watching = False
        watcher.Join()
        Assert.Equal(reminder.BuildTitleText() & "|" & reminder.BuildDescText(), seen)
    End Sub

    <Fact>
    Public Sub AnUnlistedEventTypeGivesNoText()
        ' Event type 7 is cast straight into the enum, and both text builders return an empty
        ' string for it.
        Dim reminder As New Reminders() With {.EventTypeID = CType(7, Reminders.EventType)}
        Assert.Equal("", reminder.BuildTitleText())
        Assert.Equal("", reminder.BuildDescText())
    End Sub

    <Fact>
    Public Sub StartupEntryIsAddedCheckedAndRemoved()
        Dim reminder As New Reminders()
        reminder.LoadOnStartup()
        Assert.True(reminder.CheckStartupStatus())
        ' LoadOnStartup writes the "Event Manager" Run value with this fixed executable path.
        Assert.Equal("C:\Program Files\Office Tools\Event Manager.exe", Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run").GetValue("Event Manager"))
        reminder.DontLoadOnStartup()
        Assert.False(reminder.CheckStartupStatus())
        ' DontLoadOnStartup also leaves no LoadOnStartup value under SecAttr.
        Assert.Null(Registry.CurrentUser.OpenSubKey(SecAttr).GetValue("LoadOnStartup"))
    End Sub
End Class
