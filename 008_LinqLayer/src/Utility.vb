''' <summary>
''' Gathers shared helpers for a data layer built on OfficeToolsDataContext: a connection string
''' from per-user registry values, rate and name lookups, text and path cleanup, and syncing calls,
''' to-dos and schedule entries into the activity list. Each helper that queries the database builds
''' its connection string through GetSQLConnectionString and opens its own context, so every lookup
''' is a separate round trip. FindStaffRate chains up to four rate lookups and falls through
''' whenever a lookup yields zero. The CreateActivityListEvent overloads first ask GetEventID
''' whether a current event already exists for the source record, then fill an Activity and save it
''' through an ActivityManager; the schedule overload places its reminders with GetReminderDate and
''' the C_ unit constants. The integer constants are codes grouped by the column or property named
''' in their region, and NullDate marks an unset reminder.
''' </summary>
Module Utility

#Region "Constants"

    Public Const UNPROCESSED_STATUS As Integer = 1
    ''' <summary>
    ''' The CreateActivityListEvent overloads compare reminder times against this value, and a
    ''' reminder equal to it means no reminder was set.
    ''' </summary>
    Public NullDate As Object = #1/1/1970#
    Public NewDate As Object = #12/30/1899#
    Public Default_FYEnding As Object = #12/31/2001#

#Region "Constants for ReportingEntry.ReportingType"

    Public Const SUMMARY_INVOICE As Integer = 1
    Public Const WORK_CODE_INVOICE As Integer = 2
    Public Const DEPARTMENT_INVOICE As Integer = 3
    Public Const GROUP_INVOICE As Integer = 4
    Public Const DATE_INVOICE As Integer = 5
    Public Const STAFF_INVOICE As Integer = 6
    Public Const LEGAL_INVOICE As Integer = 7
    Public Const PROJECT_INVOICE As Integer = 8

#End Region

#Region "Constants for ProjectBudgetInfo.BudgetTypeID"

    Public Const NO_DETAIL As Integer = 0
    Public Const SUMMARY_DETAIL As Integer = 256
    Public Const PARTIAL_DETAIL As Integer = 512
    Public Const FULL_DETAIL As Integer = 1024

#End Region

#Region "Consntants for ProjectAssignStaff.SourceTypeID"

    Public Const MY_COMPANY_SOURCE As Integer = 1
    Public Const CONTACT_SOURCE As Integer = 2
    Public Const EXPENSE_OVERRIDE As Integer = 2

#End Region

#Region "Constants for ProjectBudgetInfo.LateCharges"

    Public Const LATE_CHARGE_INTEREST As Integer = 1
    Public Const LATE_CHARGE_FEE As Integer = 2

#End Region

#Region "Constants for ProjectBudgetInfo.BillingTypeID"

    Public Const BILLABLE As Integer = 1
    Public Const NON_BILLABLE As Integer = 2
    Public Const WRITE_OFF As Integer = 3
    Public Const UNASSIGNED As Integer = 4
    Public Const FLAT_RATE As Integer = 5
    Public Const PROJECT_BILLING_CODE As Integer = 6

#End Region

#Region "Constants for Company Info (Types of Organizations)"

    Public Const CORPORATION As Integer = 1
    Public Const INDIVIDUAL As Integer = 2
    Public Const S_CORP As Integer = 3
    Public Const FIDUCIARY As Integer = 6
    Public Const PARTNERSHIP As Integer = 7
    Public Const ESTATE_GIFT As Integer = 8
    Public Const NON_PROFIT As Integer = 9
    Public Const LLC As Integer = 12
    Public Const LLP As Integer = 13
    Public Const TRUST As Integer = 14
    Public Const EXEMPT_ORG As Integer = 15
    Public Const DEFERRED_COMP As Integer = 16

#End Region

#Region "Constants for Contact.CompanyTypeID"

    Public Const CLIENT As Integer = 1
    Public Const PERSONAL As Integer = 2
    Public Const PROSPECT As Integer = 3
    Public Const Vendor As Integer = 4
    Public Const LEGAL_PARTY As Integer = 5
    Public Const STUDENT As Integer = 6
    Public Const PROFESSIONAL As Integer = 7
    Public Const other As Integer = 8

#End Region

#Region "Constants for Invoice Status"

    Public Const IN_PROCESS As Integer = 1
    Public Const REVIEW As Integer = 2
    Public Const FINAL As Integer = 3
    Public Const PARTIAL_PAID As Integer = 4
    Public Const PAID_IN_FULL As Integer = 5
    Public Const WRITEN_OFF As Integer = 6

#End Region

#Region "Constants for Activity Events"

    ''' <summary>
    ''' These are the units GetReminderDate understands; C_WEEK is applied as seven days, and any
    ''' other value leaves the date unchanged.
    ''' </summary>
    Public Const C_MINUTE As Integer = 1
    Public Const C_HOUR As Integer = 2
    Public Const C_DAY As Integer = 3
    Public Const C_WEEK As Integer = 4
    Public Const C_MONTH As Integer = 5

#End Region

#Region "Event Types"

    Public Const CALL_EVENT As Integer = 1
    Public Const TODO_EVENT As Integer = 2
    Public Const SCHD_EVENT As Integer = 3
    Public Const DEAD_EVENT As Integer = 4
    Public Const STAT_EVENT As Integer = 5
    Public Const ESTI_EVENT As Integer = 6
    Public Const NOTE_EVENT As Integer = 7
    Public Const PROJECT_EVENT As Integer = 8
    Public Const TIMECARD_EVENT As Integer = 9
    Public Const EMAIL_EVENT As Integer = 10
    Public Const CASE_EVENT As Integer = 11
    Public Const CASE_STAT_EVENT As Integer = 12
    Public Const DOCUMENT_EVENT As Integer = 13
    Public Const EXTENSION_EVENT As Integer = 14
    Public Const UNPROCESSED_EVENT As Integer = 15
    Public Const ALERT_EVENT As Integer = 16
    Public Const REVIEW_EVENT As Integer = 17

#End Region

#End Region

    ''' <summary>
    ''' Builds "Data Source=...;Initial Catalog=...;User ID=...;Password=...;" from registry values,
    ''' using the default that GetValue supplies for each missing value.
    ''' </summary>
    Public Function GetSQLConnectionString() As String
        Dim Server As String
        Dim Database As String
        Dim Security As String

        Dim regKey As Microsoft.Win32.RegistryKey

        ' The key must exist: OpenSubKey returns Nothing for a missing key, and the GetValue calls
        ' below would then throw.
        regKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Dormetro\SecAttr")

        ' An empty instance name yields just the server, for example "Data Source=DB1;". Otherwise
        ' the server and instance are joined with a backslash, as in "Data Source=DB1\INST;".
        If regKey.GetValue("Instance", "") = "" Then
            Server = String.Format("Data Source={0};", _
                                regKey.GetValue("SQLServer", "LocalHost"))
        Else
            Server = String.Format("Data Source={0}\{1};", _
                               regKey.GetValue("SQLServer", "LocalHost"), _
                               regKey.GetValue("Instance", "DormetroSystems"))
        End If

        Database = String.Format("Initial Catalog={0};", _
                                 regKey.GetValue("Database", "OfficeToolsPro"))

        Security = String.Format("User ID={0};Password={1};", _
                                 regKey.GetValue("SQLUser", "sa"), _
                                 regKey.GetValue("SQLPass", ""))

        Return String.Format("{0}{1}{2}", Server, Database, Security)

    End Function

    Public Property AutoGenerateAccountNumber() As Boolean
        Get
            Return False
        End Get

        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Property DocumentAutoCreateFolders() As Boolean
        Get
            Return False
        End Get

        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Takes the first non-zero rate in this order: the project rate for this work code and
    ''' employee, the employee's assignment rate on the project, the employee's billing rate for the
    ''' work code, then the employee's burden. A stored zero counts as "not set" and falls through
    ''' to the next lookup.
    ''' </summary>
    Public Function FindStaffRate(ByVal WorkCodeID As Integer, ByVal EmployeeID As Integer, ByVal ProjectID As Integer) As Double
        Dim Rate As Double = GetProjectWorkCodeRate(ProjectID, WorkCodeID, EmployeeID)

        If Rate = 0 Then
            Rate = GetProjectRate(ProjectID, EmployeeID)
        End If

        If Rate = 0 Then
            Rate = GetStaffRate(WorkCodeID, EmployeeID)
        End If

        If Rate = 0 Then
            Rate = GetEmployeeBurden(EmployeeID)
        End If

        ' For example, a project assignment rate of 85.456 is returned as 85.46.
        Return Math.Round(Rate, 2)
    End Function

    ''' <summary>
    ''' This is the same fallback without the project-level lookups: the billing rate for the work
    ''' code, then the employee's burden.
    ''' </summary>
    Public Function FindStaffRate(ByVal WorkCodeID As Integer, ByVal EmployeeID As Integer) As Double
        Dim Rate As Double = GetStaffRate(WorkCodeID, EmployeeID)

        If Rate = 0 Then
            Rate = GetEmployeeBurden(EmployeeID)
        End If

        Return Math.Round(Rate, 2)
    End Function

    ''' <summary>
    ''' Returns the staff rate of the first matching row, with null read as 0, and returns 0 when no
    ''' row matches. No ordering is applied, so when several rows match, the database decides which
    ''' row comes first.
    ''' </summary>
    Public Function GetProjectWorkCodeRate(ByVal ProjectID As Integer, ByVal WorkCodeID As Integer, ByVal EmployeeID As Integer) As Double
        With New OfficeToolsDataContext(GetSQLConnectionString)
            Dim query = From pr In .tblProjectRates _
                        Where pr.fldProjectID = ProjectID _
                            And pr.fldWorkCodeID = WorkCodeID _
                            And pr.fldEmployeeID = EmployeeID

            For Each q In query
                Return nz(q.fldStaffRate, 0)
            Next

            Return 0
        End With
    End Function

    ''' <summary>
    ''' Reads the rate from the staff assignment row for this project and employee. Like the other
    ''' rate lookups, it gives 0 for no row or a null rate, which lets FindStaffRate move on to the
    ''' next source.
    ''' </summary>
    Public Function GetProjectRate(ByVal ProjectID As Integer, ByVal EmployeeID As Integer) As Double
        With New OfficeToolsDataContext(GetSQLConnectionString)
            Dim query = From ps In .tblProjectAssignStaffs _
                        Where ps.fldProjectID = ProjectID _
                            And ps.fldEmployeeID = EmployeeID

            For Each q In query
                Return nz(q.fldStaffRate, 0)
            Next

            Return 0
        End With
    End Function

    ''' <summary>
    ''' This is the employee's billing rate for one work code. It is the third step in the project
    ''' overload of FindStaffRate and the first step in the two-argument overload.
    ''' </summary>
    Public Function GetStaffRate(ByVal WorkCodeID As Integer, ByVal EmployeeID As Integer) As Double
        With New OfficeToolsDataContext(GetSQLConnectionString)
            Dim query = From br In .tblEmployeeBillingRates _
                        Where br.fldBillingRateWorkCodeID = WorkCodeID _
                            And br.fldBillingRateEmployeeID = EmployeeID

            For Each q In query
                Return nz(q.fldStaffRate, 0)
            Next

            Return 0
        End With
    End Function

    ''' <summary>
    ''' This is the last fallback in FindStaffRate. On the main path it returns the burden of the
    ''' matching employee row, or 0 when there is no such row or the burden is null.
    ''' </summary>
    Public Function GetEmployeeBurden(ByVal EmployeeID As Integer) As Double
        With New OfficeToolsDataContext(GetSQLConnectionString)
            Dim query = From br In .tblEmployees _
                        Where br.fldEmployeeID = EmployeeID

            Try
                For Each q In query
                    Return nz(q.fldEmployeeBurden, 0)
                Next
                Return 0
            Catch x As Exception
                For Each q In query
                    Return nz(q.fldEmployeeBurden, 0)
                Next
            End Try

        End With
    End Function

    ''' <summary>
    ''' Maps both Nothing and DBNull.Value to retVal and passes every other value through unchanged,
    ''' so nz(DBNull.Value, 0) is 0 and nz(12.5, 0) is 12.5. The result is an Object, and the
    ''' callers' return types convert it.
    ''' </summary>
    Public Function nz(ByVal value As Object, ByVal retVal As Object) As Object
        If value Is Nothing Then Return retVal
        If value Is DBNull.Value Then Return retVal

        Return value
    End Function

    ''' <summary>
    ''' Joins the first and last names with a space and trims the result. String.Concat treats a
    ''' missing part as empty, so a contact with only a last name comes back without a leading
    ''' space. An unknown ID returns "".
    ''' </summary>
    Public Function GetCompanyContactName(ByVal ContactID As Integer) As String
        With New OfficeToolsDataContext(GetSQLConnectionString)
            Dim query = From c In .tblContacts _
                        Where c.fldContactID = ContactID _
                        Select c.fldFirstName, c.fldLastName

            For Each qc In query
                Return Trim(String.Concat(qc.fldFirstName, _
                                        " ", _
                                        qc.fldLastName _
                               ))
            Next
            Return ""
        End With
    End Function

    ''' <summary>
    ''' Returns the trimmed company name of the first matching contact, or "" when the ID matches no
    ''' contact.
    ''' </summary>
    Public Function GetCompanyName(ByVal ContactID As Integer) As String
        With New OfficeToolsDataContext(GetSQLConnectionString)
            Dim query = From c In .tblContacts _
                         Where c.fldContactID = ContactID _
                         Select c.fldCompanyName

            For Each qc In query
                Return Trim(qc)
            Next
            Return ""
        End With
    End Function

    ''' <summary>
    ''' Reads the type ID from the first row of the company info table, which can be compared with
    ''' the organization constants such as CORPORATION or LLC. It returns 0 when the table is empty,
    ''' and no constant uses 0.
    ''' </summary>
    Public Function GetCompanyType() As Integer
        With New OfficeToolsDataContext(GetSQLConnectionString)
            Dim query = From c In .tblMyCompanyInfos _
                         Select c.fldCompanyTypeID

            For Each qc In query
                Return qc
            Next
            Return 0
        End With
    End Function

    ''' <summary>
    ''' Passes the activity to a fresh ActivityManager, adding it first and then saving it.
    ''' </summary>
    Public Sub UpdateActivityList(ByVal thisEvent As Activity)
        Dim aMgr As ActivityManager
        aMgr = New ActivityManager()

        aMgr.Add(thisEvent)
        aMgr.Save(thisEvent)

    End Sub

#Region "File Object Utility Functions"

    ''' <summary>
    ''' Keeps only the digits 0 to 9 and drops every other character, so "A1-B2 3" becomes "123".
    ''' The empty Case branches fall out of the Select and reach the append, while Case Else skips
    ''' it.
    ''' </summary>
    Public Function StripNumber(ByVal value As String) As String
        Dim retStr As String = String.Empty
        Dim curChar As Char

        For Each curChar In value
            Select Case curChar
                Case "0"
                Case "1"
                Case "2"
                Case "3"
                Case "4"
                Case "5"
                Case "6"
                Case "7"
                Case "8"
                Case "9"
                Case Else
                    Continue For
            End Select

            retStr &= curChar
        Next

        Return retStr
    End Function

#End Region

#Region "Projects"

    ''' <summary>
    ''' Returns the description of the first item the manager loads for this ID, or "" when it loads
    ''' none.
    ''' </summary>
    Public Function GetProjectDescription(ByVal DescriptionID As Integer) As String
        Dim projectDescriptionMgr As ProjectDescriptionManager
        projectDescriptionMgr = New ProjectDescriptionManager(DescriptionID)

        If projectDescriptionMgr.Count > 0 Then
            Return projectDescriptionMgr(0).Description
        End If

        Return ""
    End Function

#End Region

#Region "Employee"

    ''' <summary>
    ''' Returns the full name from the first employee the manager loads, or "" when it loads none.
    ''' GetStaffInitials follows the same pattern.
    ''' </summary>
    Public Function GetStaffFullName(ByVal EmployeeID As Integer) As String
        Dim employeeMgr As EmployeeManager
        employeeMgr = New EmployeeManager(EmployeeID)

        If employeeMgr.Count > 0 Then
            Return employeeMgr(0).FullName
        End If

        Return ""
    End Function

    Public Function GetStaffInitials(ByVal EmployeeID As Integer) As String
        Dim employeeMgr As EmployeeManager
        employeeMgr = New EmployeeManager(EmployeeID)

        If employeeMgr.Count > 0 Then
            Return employeeMgr(0).Initials
        End If

        Return ""
    End Function

    ''' <summary>
    ''' Reads the employee ID stored for the current Windows user and returns 0 when the value is
    ''' absent. As with the connection string, the registry key itself must exist.
    ''' </summary>
    Public Function GetEmployeeID() As Integer
        Dim regKey As Microsoft.Win32.RegistryKey
        Dim value As Object
        regKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Dormetro\SecAttr")

        value = regKey.GetValue("EmployeeID", 0)

        regKey.Close()

        ' CInt throws if the stored value cannot be read as a number.
        Return CInt(value)

    End Function

#End Region

#Region "Document Functions"

    ''' <summary>
    ''' Works recursively toward the root until it reaches an existing ancestor, then creates each
    ''' missing folder on the way back. For example, if only C:\a exists, a call for C:\a\b\c first
    ''' creates C:\a\b and then C:\a\b\c. A folder that already exists is left alone.
    ''' </summary>
    Public Sub CreateDirectory(ByVal Path As String)
        Dim Folder As IO.DirectoryInfo
        Folder = New IO.DirectoryInfo(Path)

        If Folder.Parent.Exists = False Then
            CreateDirectory(Folder.Parent.FullName)
        End If

        If Folder.Exists = False Then
            Folder.Create()
        End If

    End Sub

    ''' <summary>
    ''' Returns the document folder path from the first company info row, or "" when there is no
    ''' row. The Using block disposes the context even when the loop exits early.
    ''' </summary>
    Public Function GetMainDocManagementFolder() As String
        Dim retVal As String = ""

        Using dc As New OfficeToolsDataContext(GetSQLConnectionString)
            Dim query As IQueryable(Of String)

            query = From mci As tblMyCompanyInfo In dc.tblMyCompanyInfos Select mci.fldDocumentManageFoldersPath

            For Each qitem As String In query
                retVal = qitem
                Exit For
            Next
        End Using

        Return retVal
    End Function

    ''' <summary>
    ''' Builds a copy of the text without characters that are not allowed in file names, and also
    ''' drops apostrophes and line breaks. It then strips trailing periods, strips leading periods
    ''' and trims surrounding spaces. The argument itself is not changed.
    ''' </summary>
    Public Function MakeStringPathFriendly(ByRef strString As String) As String
        Dim intIndex As Integer
        Dim strChar As String
        Dim strFriendlyString As String

        strFriendlyString = ""

        ' Mid is 1-based, so the loop runs from 1 to Len.
        For intIndex = 1 To Len(strString)
            strChar = Mid(strString, intIndex, 1)

            Select Case strChar
                Case "\"
                Case "/"
                Case ":"
                Case "*"
                Case "?"
                Case Chr(34)
                Case "<"
                Case ">"
                Case "|"
                Case "'"
                Case vbCrLf
                Case vbCr
                Case vbLf
                Case Else
                    strFriendlyString = strFriendlyString & strChar

            End Select
        Next intIndex

        ' Remove extraneous periods from end
        If Right(strFriendlyString, 1) = "." Then
            ' Stops once no period is left at the end; an empty string also ends the loop because
            ' Right returns "". For example, "..a:b?." becomes "..ab." after the filtering step
            ' and "..ab" here.
            Do
                strFriendlyString = Left(strFriendlyString, Len(strFriendlyString) - 1)
            Loop While Right(strFriendlyString, 1) = "."
        End If

        ' Remove extraneous periods from beginning
        If Left(strFriendlyString, 1) = "." Then
            ' Continuing the example, "..ab" becomes "ab". Text made only of periods has already
            ' become "" in the previous loop, so this loop never sees it.
            Do
                strFriendlyString = Right(strFriendlyString, Len(strFriendlyString) - 1)
            Loop While Left(strFriendlyString, 1) = "."
        End If

        MakeStringPathFriendly = Trim(strFriendlyString)

    End Function

#End Region

#Region "Activity Functions"

    ''' <summary>
    ''' Looks for an existing entry by call ID, event type and employee and updates it; with none
    ''' found, a new entry is created.
    ''' </summary>
    Public Sub CreateActivityListEvent(ByVal c As Calls)
        Dim thisEvent As Activity
        ' The manager is constructed for the employee the call is for and for today's date. It is
        ' used both to fetch an existing activity and to save the result.
        Dim activityListMgr As New ActivityManager(c.CallFor, True, Date.Now.Date)
        Dim iFound As Integer
        Dim bModify As Boolean = False

        ' A result of 0 means there is no current event for this call and employee.
        iFound = GetEventID(c.CallID, CALL_EVENT, c.CallFor)

        If iFound <> 0 Then
            ' bModify stays True even when GetActivity finds nothing and a new activity is created
            ' in its place.
            bModify = True
            thisEvent = activityListMgr.GetActivity(iFound)
            If thisEvent Is Nothing Then thisEvent = activityListMgr.Create()
        Else
            thisEvent = activityListMgr.Create()
        End If

        thisEvent.EventTypeID = CALL_EVENT
        thisEvent.EventDate = c.CallDate.Date
        thisEvent.EventTime = c.CallTime
        thisEvent.CompanyName = GetCompanyName(c.ContactID)
        thisEvent.ContactID = c.ContactID
        thisEvent.Description = c.Subject
        thisEvent.CompletedFromActivityList = False
        thisEvent.Deleted = False
        thisEvent.EventFrom = c.CallFrom
        thisEvent.ID = c.CallID
        thisEvent.Notes = c.Notes
        thisEvent.Priority = c.Priority

        ' The read, dismissed and done flags are set only for new entries, so updating a call
        ' keeps whatever the user has already done with the existing entry.
        If bModify = False Then
            thisEvent.Unread = True
            thisEvent.Dismissed = False
            thisEvent.Done = False
        End If

        ' Done can only be turned on here. An uncompleted call does not clear Done on an existing
        ' entry.
        If c.Completed = True Then thisEvent.Done = True

        thisEvent.EmployeeID = c.CallFor

        ' A call with a reminder goes onto the activity list on the call date, with the unit fixed
        ' to one day.
        If c.ReminderDateTime <> NullDate Then
            thisEvent.ActivityListOn = True
            thisEvent.ActivityListDate = c.CallDate
            thisEvent.ActivityListUnit = C_DAY
            thisEvent.ActivityListValue = 1
        Else
            ' Assigning 0 to ActivityListOn sets it off, just as False would.
            thisEvent.ActivityListOn = 0
        End If

        ' The popup time is the call's reminder time, used unchanged.
        If c.Popup = True Then
            thisEvent.PopupOn = True
            thisEvent.ReminderDate = c.ReminderDateTime
        Else
            thisEvent.PopupOn = False
        End If
        activityListMgr.Save(thisEvent)

    End Sub

    ''' <summary>
    ''' Follows the same find-or-create and flag rules as the call overload, but takes the activity
    ''' list unit and value from the to-do's own reminder settings instead of one day.
    ''' </summary>
    Public Sub CreateActivityListEvent(ByVal t As ToDo)
        Dim thisEvent As Activity
        Dim activityListMgr As New ActivityManager(t.EmployeeID, True, Date.Now.Date)
        Dim iFound As Integer
        Dim bModify As Boolean = False

        iFound = GetEventID(t.ToDoID, TODO_EVENT, t.EmployeeID)

        If iFound <> 0 Then
            bModify = True
            thisEvent = activityListMgr.GetActivity(iFound)
            If thisEvent Is Nothing Then thisEvent = activityListMgr.Create()
        Else
            thisEvent = activityListMgr.Create()
        End If

        thisEvent.EmployeeID = t.EmployeeID
        thisEvent.EventTypeID = TODO_EVENT
        thisEvent.EventDate = t.ToDoDate.Date
        thisEvent.EventTime = t.ToDoTime
        thisEvent.CompanyName = GetCompanyName(t.ContactID)
        thisEvent.ContactID = t.ContactID
        thisEvent.Description = t.Subject
        thisEvent.CompletedFromActivityList = False
        thisEvent.Deleted = False
        thisEvent.EventFrom = t.ToDoFor
        thisEvent.ID = t.ToDoID
        thisEvent.Notes = t.Notes
        thisEvent.Priority = t.Priority

        If bModify = False Then
            thisEvent.Unread = True
            thisEvent.Dismissed = False
            thisEvent.Done = False
        End If

        If t.Completed = True Then thisEvent.Done = True
        If t.ReminderDateTime <> NullDate Then
            thisEvent.ActivityListOn = True
            ' The list date is the to-do date itself; the reminder unit and value are stored as
            ' they are and are not subtracted here.
            thisEvent.ActivityListDate = t.ToDoDate
            thisEvent.ActivityListUnit = t.ReminderUnit
            thisEvent.ActivityListValue = t.ReminderValue
        Else
            thisEvent.ActivityListOn = 0
        End If

        If t.Popup = True Then
            thisEvent.PopupOn = True
            thisEvent.ReminderDate = t.ReminderDateTime
        Else
            thisEvent.PopupOn = False
        End If
        activityListMgr.Save(thisEvent)

    End Sub

    Public Sub CreateActivityListEvent(ByVal d As Document)

    End Sub

    Public Sub CreateActivityListEvent(ByVal p As Project)

    End Sub

    Public Sub CreateActivityListEvent(ByVal a As ProjectAssignment)

    End Sub

    Public Sub CreateActivityListEvent(ByVal b As ProjectBudgetInfo)

    End Sub


    ''' <summary>
    ''' Follows the same find-or-create flow as the other overloads. Unlike them, it moves both the
    ''' list date and the popup date earlier than the schedule date, using separate unit and value
    ''' pairs.
    ''' </summary>
    Public Sub CreateActivityListEvent(ByVal s As Schedule)
        Dim thisEvent As Activity
        Dim activityListMgr As New ActivityManager(s.EmployeeID, True, Date.Now.Date)
        Dim iFound As Integer
        Dim bModify As Boolean = False

        iFound = GetEventID(s.ScheduleID, SCHD_EVENT, s.EmployeeID)

        If iFound <> 0 Then
            bModify = True
            thisEvent = activityListMgr.GetActivity(iFound)
            If thisEvent Is Nothing Then thisEvent = activityListMgr.Create()
        Else
            thisEvent = activityListMgr.Create()
        End If

        thisEvent.EmployeeID = s.EmployeeID
        thisEvent.EventTypeID = SCHD_EVENT
        ' Unlike the call and to-do overloads, this keeps the full ScheduleDate value instead of
        ' taking only its .Date part.
        thisEvent.EventDate = s.ScheduleDate
        thisEvent.EventTime = s.ScheduleTime
        thisEvent.CompanyName = GetCompanyName(s.ContactID)
        thisEvent.ContactID = s.ContactID
        thisEvent.Description = s.DisplayAs
        thisEvent.CompletedFromActivityList = False
        thisEvent.Deleted = False
        thisEvent.EventFrom = s.ContactName
        thisEvent.ID = s.ScheduleID
        thisEvent.Notes = s.Notes
        thisEvent.Priority = s.Priority

        If bModify = False Then
            thisEvent.Unread = True
            thisEvent.Dismissed = False
            thisEvent.Done = False
        End If

        If s.Completed = True Then thisEvent.Done = True
        If s.ReminderTime <> NullDate Then
            thisEvent.ActivityListOn = True
            ' For example, a ReminderUnit of C_DAY with a ReminderValue of 2 puts the list date
            ' two days before the schedule date.
            thisEvent.ActivityListDate = GetReminderDate(s.ScheduleDate, s.ReminderUnit, s.ReminderValue)
            thisEvent.ActivityListUnit = s.ReminderUnit
            thisEvent.ActivityListValue = s.ReminderValue
        Else
            thisEvent.ActivityListOn = 0
        End If

        If s.Popup = True Then
            thisEvent.PopupOn = True
            ' The popup has its own unit and value, so it can fire at a different lead time from
            ' the list entry.
            thisEvent.ReminderDate = GetReminderDate(s.ScheduleDate, s.PopupUnit, s.PopupValue)
        Else
            thisEvent.PopupOn = False
        End If
        activityListMgr.Save(thisEvent)

    End Sub

    ''' <summary>
    ''' Moves the date back by ReminderValue units. For example, 10:00 with C_HOUR and 2 gives
    ''' 08:00, and C_WEEK with 1 gives seven days earlier. AddMonths clamps to the last day of a
    ''' shorter month. A negative value moves the date forward, and an unknown unit returns
    ''' EventDate unchanged.
    ''' </summary>
    Public Function GetReminderDate(ByVal EventDate As Date, ByVal ReminderUnit As Integer, ByVal ReminderValue As Integer) As Date
        Dim retDate As Date = EventDate

        Select Case ReminderUnit
            Case C_MINUTE
                retDate = retDate.AddMinutes(ReminderValue * -1)

            Case C_HOUR
                retDate = retDate.AddHours(ReminderValue * -1)

            Case C_DAY
                retDate = retDate.AddDays(ReminderValue * -1)

            Case C_WEEK
                retDate = retDate.AddDays(ReminderValue * -7)

            Case C_MONTH
                retDate = retDate.AddMonths(ReminderValue * -1)
        End Select

        Return retDate

    End Function

    ''' <summary>
    ''' Looks up the current event for one source record, event type and employee, and returns its
    ''' event ID from the first match. A result of 0 means no event was found.
    ''' </summary>
    Public Function GetEventID(ByVal ID As Integer, ByVal EventTypeID As Integer, ByVal EmployeeID As Integer) As Integer
        Dim retVal As Integer = 0 ' return that event was not found

        Using dc As New OfficeToolsDataContext(GetSQLConnectionString)
            Dim query = From ce As tblCurrentEvent In dc.tblCurrentEvents _
                        Where ce.fldEmployeeID = EmployeeID _
                            And ce.fldEventTypeID = EventTypeID _
                            And ce.fldID = ID

            For Each qitem In query
                retVal = qitem.fldEventID
                Exit For
            Next
        End Using

        Return retVal

    End Function

#End Region


    ''' <summary>
    ''' True when text is a time of day; result then keeps its date part and takes that time.
    ''' </summary>
    Public Function ValidateTime(ByVal text As String, ByRef result As Object, ByVal owner As Object) As Boolean
        ' IsDate also accepts text that includes a date. Only the time of day is taken from the
        ' text, so the date always comes from result.
        If Not IsDate(text) Then Return False
        ' For example, if result holds some day at 09:00 and text is "2:30 PM", result becomes the
        ' same day at 14:30. If result is Nothing, CDate gives the default date, so only the time
        ' is set.
        result = CDate(result).Date.Add(CDate(text).TimeOfDay)
        Return True
    End Function

End Module
