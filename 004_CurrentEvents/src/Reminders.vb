' Loads the reminders that are due for the current employee from a SQL Server events table and
' turns each row into a Reminders object, which can then be shown, dismissed or snoozed.
' GetCurrentEvents builds a fresh list of instances. Each instance formats its own balloon title
' and text from its event type, and writes its own dismiss or snooze change back to the table by
' event ID. Connection details and the employee ID are read from the current user's registry on
' every call, so queries and updates follow whatever values are stored there at that moment. The
' remaining methods add, remove or check the per-user Windows startup entry. DismissAll needs
' GetCurrentEvents to have run first on the same instance, because it walks the list that method
' stores.
Imports System.Data.Linq
Imports System.Windows.Forms

Public Class Reminders
    Implements IReminder
    ''' <summary>
    ''' Values arrive from the fldEventTypeID column, and the numbering skips 7, 14 and 15. A stored
    ''' number not listed here finds no case in BuildTitleText or BuildDescText, so both return
    ''' empty text.
    ''' </summary>
    Public Enum EventType
        CALL_EVENT = 1
        TODO_EVENT = 2
        SCHD_EVENT = 3
        DEAD_EVENT = 4
        STAT_EVENT = 5
        ESTI_EVENT = 6
        PROJECT_EVENT = 8
        TIMECARD_EVENT = 9
        EMAIL_EVENT = 10
        CASE_EVENT = 11
        CASE_STAT_EVENT = 12
        DOCUMENT_EVENT = 13
        ALERT_EVENT = 16
        REVIEW_EVENT = 17
    End Enum
    Public Enum FieldID
        EventID = 1
        EventDate = 2
        EventTime = 3
        EventDescription = 4
        EventNotes = 5
        id = 6
        ContactID = 7
        EventTypeID = 8
        EventFrom = 9
        Done = 10
        Priority = 11
        ContactName = 12
        ReminderDate = 13
        ActivityListDate = 14
        EmployeeID = 15
        EstimateQuarter = 16
        PopupOption = 17
        PopupSnoozeInterval = 18
        PopupSnoozeUnits = 19
        CompletedFromActivityList = 20
        SSMA = 21
        DisplayBalloonInEventManager = 22
        Dismissed = 23
        BudgetHours = 24
        Unread = 25
    End Enum
    Public Enum PriorityLevel
        Immediate = 1
        Urgent = 2
        Important = 3
        Routine = 4
        FYI = 5
    End Enum
    Public Enum MessageType
        enReminderBalloon = 0
        enReminderForm = 1
        enText = 2
        enCall = 3
        enCallAccept = 4
        enCallReject = 5
        enCallDispatchTimeout = 6
        enSynchronizeEvent = 7
        enDropFolderHasFiles = 8
        enRequeryActivityList = 9
        enQuit = 10
        enAddLocalContact = 11
        enDeleteLocalContact = 12
        enRefreshCalendars = 13
        enSyncOutlook = 14
        enpassiveshutdown = 15
        enCloseEventManager = 16
        enExecuteProcess = 17
        enCloudUploadFile = 18
        enCloudDeleteFile = 19
        enCloudShowFiles = 20
        enCloudAddCustomer = 21
        enCloudDownloadFile = 22
        enCloudGetNewFiles = 23
        enCloudChangePin = 24
        enCloudEmailPin = 25
        enRequeryContactForm = 26
        enRequeryTimeSheetForm = 27
        enRequeryToDoForm = 28
        enRequeryCallForm = 29
        enRequeryScheduleDetailForm = 30
        enRequerySchedulePopup = 31
    End Enum

    Private mEventID As Integer
    Private mDate As DateTime
    Private mTime As DateTime
    Private mDesc As String
    Private mEventNotes As String
    Private mID As Integer
    Private mContactID As Integer
    Private mEventTypeID As EventType
    Private mEventFrom As String
    Private mDone As Boolean
    Private mPriority As PriorityLevel
    Private mCompanyName As String
    Private mReminderDate As DateTime
    Private mEventDesc As String
    Private mEmployeeID As Integer
    Private mPopupOption As Integer
    Private mDisplayBalloon As Boolean
    Private mDismissed As Boolean
    Private mUnread As Boolean
    ''' <summary>
    ''' Filled by GetCurrentEvents with new instances and walked by DismissAll. The instance that
    ''' holds the list is not itself one of its entries.
    ''' </summary>
    Private mCurrentReminders As List(Of Reminders)
    Private mMyEmployeeID As Integer


    Private Enum Ports As Integer
        Receive_Port = 7787
        Send_Port = 7788
        Office_Tools_Receive_Port = 7789
        Office_Tools_Send_Port = 7790
    End Enum

    Public Property CompanyName() As String Implements IReminder.CompanyName
        Get
            Return mCompanyName
        End Get
        Set(ByVal value As String)
            mCompanyName = value
        End Set
    End Property

    Public Property ContactID() As Integer Implements IReminder.ContactID
        Get
            Return mContactID
        End Get
        Set(ByVal value As Integer)
            mContactID = value
        End Set
    End Property

    Public Property Desc() As String Implements IReminder.Desc
        Get
            Return mDesc
        End Get
        Set(ByVal value As String)
            mDesc = value
        End Set
    End Property

    Public Property Dismissed() As Boolean Implements IReminder.Dismissed
        Get
            Return mDismissed
        End Get
        Set(ByVal value As Boolean)
            mDismissed = value
        End Set
    End Property

    Public Property DisplayBalloon() As Boolean Implements IReminder.DisplayBalloon
        Get
            Return mDisplayBalloon
        End Get
        Set(ByVal value As Boolean)
            mDisplayBalloon = value
        End Set
    End Property
    Public Property Done() As Boolean Implements IReminder.Done
        Get
            Return mDone
        End Get
        Set(ByVal value As Boolean)
            mDone = value
        End Set
    End Property

    Public Property EmployeeID() As Integer Implements IReminder.EmployeeID
        Get
            Return mEmployeeID
        End Get
        Set(ByVal value As Integer)
            mEmployeeID = value
        End Set
    End Property

    Public Property EventDate() As Date Implements IReminder.EventDate
        Get
            Return mDate
        End Get
        Set(ByVal value As Date)
            mDate = value
        End Set
    End Property

    Public Property EventFrom() As String Implements IReminder.EventFrom
        Get
            Return mEventFrom
        End Get
        Set(ByVal value As String)
            mEventFrom = value
        End Set
    End Property

    Public Property EventID() As Integer Implements IReminder.EventID
        Get
            Return mEventID
        End Get
        Set(ByVal value As Integer)
            mEventID = value
        End Set
    End Property

    Public Property EventTime() As Date Implements IReminder.EventTime
        Get
            Return mTime
        End Get
        Set(ByVal value As Date)
            mTime = value
        End Set
    End Property

    Public Property EventTypeID() As EventType Implements IReminder.EventTypeID
        Get
            Return mEventTypeID
        End Get
        Set(ByVal value As EventType)
            mEventTypeID = value
        End Set
    End Property

    Public Property ID() As Integer Implements IReminder.ID
        Get
            Return mID
        End Get
        Set(ByVal value As Integer)
            mID = value
        End Set
    End Property

    Public Property MyEmployeeID() As Integer
        Get
            Return mMyEmployeeID
        End Get
        Set(ByVal value As Integer)
            mMyEmployeeID = value
        End Set
    End Property


    Public Property Notes() As String Implements IReminder.Notes
        Get
            Return mEventNotes
        End Get
        Set(ByVal value As String)
            ' Line breaks become single spaces so the notes stay on one line. GetCurrentEvents
            ' passes notes through nz first, so on that path this setter always receives a string.
            mEventNotes = value.Replace(vbCrLf, " ")
        End Set
    End Property

    Public Property PopupOption() As Integer Implements IReminder.PopupOption
        Get
            Return mPopupOption
        End Get
        Set(ByVal value As Integer)
            mPopupOption = value
        End Set
    End Property

    Public Property Priority() As PriorityLevel Implements IReminder.Priority
        Get
            Return mPriority
        End Get
        Set(ByVal value As PriorityLevel)
            mPriority = value
        End Set
    End Property

    Public Property ReminderDate() As DateTime Implements IReminder.ReminderDate
        Get
            Return mReminderDate
        End Get
        Set(ByVal value As DateTime)
            mReminderDate = value
        End Set
    End Property

    Public Property Unread() As Boolean Implements IReminder.Unread
        Get
            Return mUnread
        End Get
        Set(ByVal value As Boolean)
            mUnread = value
        End Set
    End Property

    Public Property CurrentReminders() As List(Of Reminders) Implements IReminder.CurrentReminders
        Get
            Return mCurrentReminders
        End Get
        Set(ByVal value As List(Of Reminders))
            mCurrentReminders = value
        End Set
    End Property

    Private _ReminderIndex As Integer
    Public Property Index() As Integer
        Get
            Return _ReminderIndex
        End Get
        Set(ByVal value As Integer)
            _ReminderIndex = value
        End Set
    End Property

    ''' <summary>
    ''' A new tray icon is created for every balloon and disposed once the balloon is closed or
    ''' clicked. The timeout asks for 10000 ms, which is 10 seconds.
    ''' </summary>
    Public Sub ShowBalloon() Implements IReminder.ShowBalloon
        Dim objTaskbar As New NotifyIcon
        objTaskbar.Visible = True
        ' A NotifyIcon without an icon is not displayed, so the icon is assigned before the
        ' balloon is requested.
        objTaskbar.Icon = My.Resources.Main
        objTaskbar.BalloonTipIcon = Windows.Forms.ToolTipIcon.None
        ' Title and text are built from this instance's EventTypeID, CompanyName, dates and Notes,
        ' so those must be filled before the call.
        objTaskbar.BalloonTipTitle = BuildTitleText()
        objTaskbar.BalloonTipText = BuildDescText()
        AddHandler objTaskbar.BalloonTipClosed, Sub(s, e) objTaskbar.Dispose()
        AddHandler objTaskbar.BalloonTipClicked, Sub(s, e) objTaskbar.Dispose()
        objTaskbar.ShowBalloonTip(10000)
    End Sub

    Public Function GetCurrentEvents() As List(Of Reminders) Implements IReminder.GetCurrentEvents
        Dim dc As New sqlEventsMapDataContext(ConnStr)
        Dim r As New Reminders
        ' With no EmployeeID value stored, the fallback is 0, so the query matches only rows whose
        ' fldEmployeeID is 0.
        Dim EmpID As Integer = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Dormetro\SecAttr", "EmployeeID", 0)
        ' Keeps rows that are not done, not dismissed, belong to this employee, and whose reminder
        ' time has arrived, ordered so the oldest due reminder comes first. A row whose date the
        ' snooze Update moved into the future drops out until that time passes.
        Dim ReminderResults = (From x In dc.tblCurrentEvents
                        Where x.fldDone <> True And x.fldReminderDate.Value <= Now And x.fldEmployeeID = EmpID And x.fldDismissed <> True
                        Order By x.fldReminderDate
        Select x)

        ' Rows are read through a BindingSource, so each item comes out as Object and is cast back
        ' to the mapped row type inside the loop.
        Dim bs As New BindingSource
        bs.DataSource = ReminderResults

        ' A new list replaces any earlier one on each call, so a later DismissAll only touches
        ' reminders from the latest fetch.
        mCurrentReminders = New List(Of Reminders)
        For Each reminderDB As Object In bs
            ' An exception while mapping one row drops only that row; the loop continues and the
            ' rest of the list is still built.
            Try
                Dim ReminderValue As tblCurrentEvent = DirectCast(reminderDB, tblCurrentEvent)
                r = New Reminders
                ' nz swaps null columns for fallbacks: a null company becomes "", a null priority
                ' becomes Important, and a null event type becomes CALL_EVENT, so the balloon
                ' texts still have a case to match.
                r.CompanyName = nz(ReminderValue.fldCompanyName, "")
                r.ContactID = nz(ReminderValue.fldContactID, 0)
                r.Desc = nz(ReminderValue.fldDesc, "")
                r.Dismissed = nz(ReminderValue.fldDismissed, False)
                r.DisplayBalloon = nz(ReminderValue.fldDisplayBalloonInEventManager, False)
                r.Done = nz(ReminderValue.fldDone, False)
                ' A null employee column falls back to this instance's own EmployeeID property,
                ' not to the registry value the query filtered on.
                r.EmployeeID = nz(ReminderValue.fldEmployeeID, EmployeeID)
                r.EventDate = ReminderValue.fldDate
                r.EventTime = ReminderValue.fldTime
                r.EventFrom = nz(ReminderValue.fldEventFrom, "")
                r.EventID = nz(ReminderValue.fldEventID, 0)
                r.EventTypeID = nz(ReminderValue.fldEventTypeID, EventType.CALL_EVENT)
                r.ID = nz(ReminderValue.fldID, 0)
                r.Notes = nz(ReminderValue.fldEventNotes, "")
                r.PopupOption = nz(ReminderValue.fldPopupOption, 0)
                r.Priority = nz(ReminderValue.fldPriority, PriorityLevel.Important)
                r.ReminderDate = ReminderValue.fldReminderDate
                r.Unread = nz(ReminderValue.fldUnread, False)
                mCurrentReminders.Add(r)
            Catch ex As Exception

            End Try
        Next
        Try
            GC.Collect()
        Catch ex As Exception

        End Try
        Return mCurrentReminders
    End Function

    ''' <summary>
    ''' Sets the in-memory flags to the same values Update writes, so the object and the row agree
    ''' after a successful write. If the connection or the command fails, only the object changes.
    ''' </summary>
    Public Sub Dismiss() Implements IReminder.Dismiss
        Dismissed = True
        Unread = False
        Update()
    End Sub
    Public Sub DismissAll() Implements IReminder.DismissAll
        Try
            ' If GetCurrentEvents has not run, the list is Nothing and the resulting exception is
            ' swallowed. An exception from one entry also ends the loop for the entries after it.
            For Each R As Reminders In mCurrentReminders
                R.Dismiss()
            Next
        Catch ex As Exception

        End Try
    End Sub

    Public Sub GoToEvent()

    End Sub

    ''' <summary>
    ''' Returns the first host address that is not an IPv6 link-local, multicast or site-local
    ''' address and that IsIP accepts. When none qualify, it falls back to the loopback address.
    ''' </summary>
    Private Function GetIPAddress() As String
        ' Retrieve the Name of HOST
        Dim arrIPAddress As System.Net.IPAddress() = System.Net.Dns.GetHostAddresses(System.Net.Dns.GetHostName())
        Dim strInstanceIP As String = ""
        For Each ipaddress As System.Net.IPAddress In arrIPAddress
            If Not ipaddress.IsIPv6LinkLocal AndAlso Not ipaddress.IsIPv6Multicast AndAlso Not ipaddress.IsIPv6SiteLocal AndAlso IsIP(ipaddress.ToString) Then
                strInstanceIP = ipaddress.ToString
                Return strInstanceIP
            End If
        Next
        Return "127.0.0.1"
    End Function
    ''' <summary>
    ''' Counts dot-separated parts only: "a.b.c.d" gives four parts and passes, while an IPv6 string
    ''' without dots gives one part and fails. The parts are never checked to be numbers.
    ''' </summary>
    Private Function IsIP(ByVal Value As String) As Boolean
        Dim arrTemp() As String
        arrTemp = Value.Split(".".ToCharArray)
        If arrTemp.Length = 4 Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Writes the dismissed state by EventID using constants rather than the Dismissed and Unread
    ''' properties. If the connection cannot open, nothing is written and no error reaches the
    ''' caller.
    ''' </summary>
    Private Sub Update()
        Dim conn As New System.Data.SqlClient.SqlConnection
        Dim cmd As New System.Data.SqlClient.SqlCommand
        conn.ConnectionString = ConnStr()
        Try
            conn.Open()
        Catch ex As Exception
            Exit Sub
        End Try
        cmd.Connection = conn
        cmd.CommandType = CommandType.Text
        ' The match is on fldEventID alone, so every row sharing this event ID is marked
        ' dismissed.
        cmd.CommandText = "UPDATE tblCurrentEvents SET fldDismissed = 1, fldUnread = 0 WHERE fldEventID = @EventID"
        cmd.Parameters.AddWithValue("@EventID", EventID)
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        conn.Close()
    End Sub
    ''' <summary>
    ''' Moves the reminder date forward from the present moment. Example: called at 9:00 with 0
    ''' days, 1 hour and 30 minutes, the row's fldReminderDate becomes 10:30 the same day, and
    ''' GetCurrentEvents skips it until then. Negative values move the date into the past, so the
    ''' row is due again at once.
    ''' </summary>
    Public Sub Update(ByVal Days As Integer, ByVal Hours As Integer, ByVal Minutes As Integer)
        Dim conn As New System.Data.SqlClient.SqlConnection
        Dim cmd As New System.Data.SqlClient.SqlCommand
        conn.ConnectionString = ConnStr()

        Try
            conn.Open()
        Catch ex As Exception
            Exit Sub
        End Try
        ' Offsets are added to the current local time, not to the old reminder date, so repeated
        ' calls do not accumulate.
        Dim snoozeUntil As DateTime = Now.AddDays(Days).AddHours(Hours).AddMinutes(Minutes)
        cmd.Connection = conn
        cmd.CommandType = CommandType.Text
        cmd.CommandText = "UPDATE tblCurrentEvents SET fldReminderDate = @ReminderDate WHERE fldEventID = @EventID"
        cmd.Parameters.AddWithValue("@ReminderDate", snoozeUntil)
        cmd.Parameters.AddWithValue("@EventID", EventID)

        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        conn.Close()
    End Sub

    ''' <summary>
    ''' Every EventType member has a case here, so only a number outside the enum yields an empty
    ''' title; the TimeCard title is the same short text as its description.
    ''' </summary>
    Public Function BuildTitleText() As String
        Dim tempText As String = ""
        Select Case EventTypeID
            Case EventType.ALERT_EVENT
                tempText = "You have a Project Alert"
            Case EventType.CALL_EVENT
                tempText = "You have a Scheduled Call"
            Case EventType.CASE_EVENT
                tempText = "You have a Case due"
            Case EventType.CASE_STAT_EVENT
                tempText = "You have a Status due"
            Case EventType.DEAD_EVENT
                tempText = "You have a Deadline Approaching"
            Case EventType.DOCUMENT_EVENT
                tempText = "You have a Document due"
            Case EventType.EMAIL_EVENT
                tempText = "You have a new Email"
            Case EventType.ESTI_EVENT
                tempText = "You have an Estimate approaching"
            Case EventType.PROJECT_EVENT
                tempText = "You have a Project due"
            Case EventType.REVIEW_EVENT
                tempText = "You have a Document Review"
            Case EventType.SCHD_EVENT
                tempText = "You have a Scheduled Appointment approaching"
            Case EventType.STAT_EVENT
                tempText = "You have a Assignment due"
            Case EventType.TIMECARD_EVENT
                tempText = "TimeCard"
            Case EventType.TODO_EVENT
                tempText = "You have a scheduled ToDo"
        End Select
        Return tempText
    End Function
    ''' <summary>
    ''' Most cases name CompanyName and add the event date in the current culture's long format.
    ''' Calls and appointments also add EventTime, and an email adds Notes on a second line.
    ''' Example: a CALL_EVENT for company X gives "You have a new Call with X on ", then the long
    ''' date, " at " and the long time.
    ''' </summary>
    Public Function BuildDescText() As String
        Dim tempText As String = ""
        Select Case EventTypeID
            Case EventType.ALERT_EVENT
                tempText = "You have a Project Alert for " & CompanyName & "!"
            Case EventType.CALL_EVENT
                tempText = "You have a new Call with " & CompanyName & " on " & EventDate.ToLongDateString & " at " & EventTime.ToLongTimeString
            Case EventType.CASE_EVENT
                tempText = "You have a Case for " & CompanyName & " due on " & EventDate.ToLongDateString
            Case EventType.CASE_STAT_EVENT
                tempText = "You have a assignment for " & CompanyName & " due on " & EventDate.ToLongDateString
            Case EventType.DEAD_EVENT
                tempText = "You have a Deadline for " & CompanyName & " on " & EventDate.ToLongDateString
            Case EventType.DOCUMENT_EVENT
                tempText = "You have a Document for " & CompanyName & " due on " & EventDate.ToLongDateString
            Case EventType.EMAIL_EVENT
                ' Notes was flattened by its setter, so the notes themselves add no CRLF breaks
                ' beyond the one placed after the sender.
                tempText = "You have a new Email from " & CompanyName & vbNewLine & Notes
            Case EventType.ESTI_EVENT
                tempText = "You have an Estimate for " & CompanyName & " due on " & EventDate.ToLongDateString
            Case EventType.PROJECT_EVENT
                tempText = "You have a Project for " & CompanyName & " due on " & EventDate.ToLongDateString
            Case EventType.REVIEW_EVENT
                tempText = "You have a Document Review for " & CompanyName & " due on " & EventDate.ToLongDateString
            Case EventType.SCHD_EVENT
                tempText = "You have a Scheduled Appointment with " & CompanyName & " on " & EventDate.ToLongDateString & " at " & EventTime.ToLongTimeString
            Case EventType.STAT_EVENT
                tempText = "You have an assignment for " & CompanyName & " due on " & EventDate.ToLongDateString
            Case EventType.TIMECARD_EVENT
                tempText = "TimeCard"
            Case EventType.TODO_EVENT
                tempText = "You have a scheduled ToDo for " & CompanyName & " due on " & EventDate.ToLongDateString
        End Select
        Return tempText
    End Function
    ''' <summary>
    ''' Returns retval when value is DBNull or Nothing, and otherwise returns value unchanged; for
    ''' example, nz(DBNull.Value, "") gives "" and nz(5, 0) gives 5. The result is Object, so
    ''' callers rely on implicit conversion to each property's type.
    ''' </summary>
    Private Function nz(ByVal value As Object, ByVal retval As Object) As Object
        If value Is DBNull.Value Or value Is Nothing Then
            Return retval
        End If
        Return value
    End Function

    ''' <summary>
    ''' Builds a SQL Server login connection string from per-user registry values, joining server
    ''' and instance with a backslash. The values are read on every call, so a changed registry
    ''' value applies to the next connection. The EmployeeID read here does not go into the string.
    ''' </summary>
    Private Function ConnStr() As String
        Dim server As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Dormetro\SecAttr", "SQLServer", "")
        Dim Database As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Dormetro\SecAttr", "Database", "")
        Dim Instance As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Dormetro\SecAttr", "Instance", "DormetroSystems")
        Dim EmployeeID As Integer = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Dormetro\SecAttr", "EmployeeID", 0)
        Dim uid As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Dormetro\SecAttr", "SQLUser", "sa")
        Dim pass As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Dormetro\SecAttr", "SQLPass", "")
        ' With server "S", instance "I" and database "D", the result begins "Server=S\I;Initial
        ' Catalog=D;". An empty server value still leaves a leading backslash before the instance.
        Return "Server=" & server & "\" & Instance & ";Initial Catalog=" & Database & ";User ID=" & uid & ";Password=" & pass & ";"
    End Function

    ''' <summary>
    ''' Adds a Run entry under the current user so Windows starts the program at logon from a fixed
    ''' install path, and records the same path under the program's own key.
    ''' </summary>
    Public Sub LoadOnStartup()
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "Event Manager", "C:\Program Files\Office Tools\Event Manager.exe")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Dormetro\SecAttr", "LoadOnStartup", "C:\Program Files\Office Tools\Event Manager.exe")
    End Sub

    ''' <summary>
    ''' DeleteValue is told not to throw when a value is missing, but a missing key makes OpenSubKey
    ''' return Nothing. The resulting error, like any other here, is shown in a message box.
    ''' </summary>
    Public Sub DontLoadOnStartup()
        Try
            Dim runKey As Microsoft.Win32.RegistryKey
            runKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
            runKey.DeleteValue("Event Manager", False)

            Dim secAttrKey As Microsoft.Win32.RegistryKey
            secAttrKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Dormetro\SecAttr", True)
            secAttrKey.DeleteValue("LoadOnStartup", False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reports only whether the Run value exists with non-empty text; it does not compare that text
    ''' with the path LoadOnStartup writes.
    ''' </summary>
    Public Function CheckStartupStatus() As Boolean
        Dim s As Object = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "Event Manager", "")
        If s = "" Then Return False Else Return True
    End Function
End Class
