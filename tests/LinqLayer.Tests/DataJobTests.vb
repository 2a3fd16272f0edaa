Imports System.Windows.Forms
Imports Microsoft.Win32

''' <summary>
''' The layer's Manager and wrapper jobs against the SQL Server stand-in (bash stubs/start), grouped by purpose.
''' Each test makes its own rows with unique values; all groups share one collection so they run one at a time.
''' </summary>
Friend Module Jobs
    ''' <summary>
    ''' Shared by every test; N takes a lock on it because System.Random is not safe to call from
    ''' several threads at once.
    ''' </summary>
    Private ReadOnly Rnd As New Random()

    ''' <summary>
    ''' Builds a new data context on each call from per-user registry values; a missing value falls
    ''' back to its default (server LocalHost, the default database, user sa). Callers own the
    ''' context and should dispose it, as Insert does.
    ''' </summary>
    Function Db() As OfficeToolsDataContext
        Dim k = Registry.CurrentUser.OpenSubKey("Software\Dormetro\SecAttr")
        Dim srv As String = k.GetValue("SQLServer", "LocalHost")
        ' A named instance is appended after a backslash, so server X with instance Y gives the
        ' data source X\Y; an empty or missing instance leaves the server name alone.
        If k.GetValue("Instance", "") <> "" Then srv &= "\" & k.GetValue("Instance")
        Return New OfficeToolsDataContext(String.Format("Data Source={0};Initial Catalog={1};User ID={2};Password={3};",
            srv, k.GetValue("Database", "OfficeToolsPro"), k.GetValue("SQLUser", "sa"), k.GetValue("SQLPass", "")))
    End Function

    ''' <summary>
    ''' Inserts one row through its own short-lived context and returns the same object, so after
    ''' SubmitChanges the caller can read generated keys from it, such as one.fldContactID further
    ''' down.
    ''' </summary>
    Function Insert(Of T As Class)(row As T) As T
        Using d = Db()
            d.GetTable(Of T).InsertOnSubmit(row)
            d.SubmitChanges()
        End Using
        Return row
    End Function

    ''' <summary>A unique number, used as employee or contact ID so rows of other runs never match.</summary>
    Function N() As Integer
        SyncLock Rnd
            ' The upper bound of Random.Next is exclusive, so the result is at most
            ' Integer.MaxValue - 1 and tests that use contact + 1 for a second contact cannot
            ' overflow.
            Return Rnd.Next(100000, Integer.MaxValue)
        End SyncLock
    End Function

    ''' <summary>
    ''' Gives 13 characters: H followed by 12 lowercase hex digits. Because only the leading H is
    ''' uppercase, tag.ToLower differs from the stored text only in that letter, which lets the
    ''' searches below check case handling.
    ''' </summary>
    Function U() As String
        Return "H" & Guid.NewGuid.ToString("N").Substring(0, 12)
    End Function

    ''' <summary>Runs act and answers Yes to every message box it shows; returns how many were shown.</summary>
    Function AnswerYes(act As Action) As Integer
        ' A WinForms timer ticks only while a message loop runs, including the loop of a modal
        ' message box that act opens. On each tick every open form is counted once and given
        ' DialogResult Yes, which closes a modal form. A result of 0 means no form was open at any
        ' tick.
        Dim shown = 0, t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               For Each f In Application.OpenForms.Cast(Of Form).ToList
                                   shown += 1 : f.DialogResult = DialogResult.Yes
                               Next
                           End Sub
        t.Start()
        Try
            act()
        Finally
            ' The timer is disposed even if act throws, so it cannot answer a message box shown by
            ' a later test.
            t.Dispose()
        End Try
        Return shown
    End Function

    ''' <summary>A lookup manager's AddNew/Save(item) stores a named row a new manager lists; Delete removes it.</summary>
    Sub LookupRoundTrip(load As Func(Of Object), nameProp As String)
        ' m and x are Object, so AddNew, Save and Delete are bound late and work for any lookup
        ' manager that has them. load builds a fresh manager on each call, so each count reads the
        ' database, not m's in-memory list.
        Dim name = U(), m = load(), x = m.AddNew()
        CallByName(x, nameProp, CallType.Let, name)
        ' Managers with a Description also carry a Current flag, and rows not marked current are
        ' left out of some lists (see the work-code test), so the row is marked current for the
        ' count to find it.
        If nameProp = "Description" Then CallByName(x, "Current", CallType.Let, True)
        m.Save(x)
        ' Counts rows whose name equals the unique name, so the expected results are exactly 1
        ' after Save and 0 after Delete.
        Dim count = Function() CType(load(), IEnumerable).Cast(Of Object).Count(Function(y) CallByName(y, nameProp, CallType.Get) = name)
        Assert.Equal(1, count())
        m.Delete(x)
        Assert.Equal(0, count())
    End Sub
End Module

''' <summary>
''' xUnit runs the tests of one collection one after another, so these classes never touch the
''' database at the same time.
''' </summary>
<Collection("DataJobs")>
Public Class ContactsTests
    <Fact>
    Public Sub ContactManagerCreatesSavesFindsAndDeletesOrHides()
        ' ID 0 matches no contact, so the manager starts empty and is used only to create and save
        ' new contacts.
        Dim m As New ContactManager(0, ContactManager.ID_Type.ContactID)
        Dim a = m.CreateNew(), b = m.CreateNew()
        ' A contact with no company name is refused with a plain Exception; Assert.Throws needs
        ' that exact type, not a subclass.
        Assert.Throws(Of Exception)(Sub() m.Save(a))
        a.CompanyName = U() : b.CompanyName = U()
        m.Save(a)
        ' a was already saved above; SaveAll stores b as well, after which both have
        ' database-assigned IDs.
        m.SaveAll()
        Assert.True(a.ContactID > 0 AndAlso b.ContactID > 0)
        Assert.Same(b, m.GetContact(b.ContactID))
        ' An unknown ID does not return Nothing here but an object whose ContactID is 0, unlike
        ' GetActivity further down.
        Assert.Equal(0, m.GetContact(-1).ContactID)
        b.City = "Springfield" : m.SaveAll()
        Dim loaded = New ContactManager(b.ContactID, ContactManager.ID_Type.ContactID).Single
        ' PrintAs was never set, so reading back the company name shows it is filled from
        ' CompanyName when the contact is saved.
        Assert.Equal({b.CompanyName, b.CompanyName, "Springfield", "2"}, {loaded.CompanyName, loaded.PrintAs, loaded.City, CStr(loaded.InvoiceTypeSource)})
        ' Columns that CreateNew leaves empty read as 0 and False.
        Assert.Equal({0, 0, 0}, {loaded.StateID, loaded.InvoiceDefaultEmailFormat, CInt(loaded.SendDemo)})
        ' A call row referencing b gives b history. a has none and is deleted without any message
        ' box; deleting b shows exactly one, and b is kept but marked not current instead of
        ' removed.
        Insert(New tblCall With {.fldContactID = b.ContactID})
        Assert.Equal(0, AnswerYes(Sub() m.Delete(a)))
        Assert.Equal(1, AnswerYes(Sub() m.Delete(b)))
        ' Loading by a's old ID yields an empty manager, so a's row is really gone.
        Assert.Empty(New ContactManager(a.ContactID, ContactManager.ID_Type.ContactID))
        Assert.False(New ContactManager(b.ContactID, ContactManager.ID_Type.ContactID).Single.Current)
    End Sub

    <Fact>
    Public Sub AltContactsAreAddedAndDeletedAndCompaniesSearched()
        Dim m As New ContactManager(0, ContactManager.ID_Type.ContactID), tag = U()
        Dim c = m.CreateNew()
        c.CompanyName = "Acme " & tag
        ' The alt contact belongs to c and is stored when c is saved; there is no separate save
        ' for it.
        Dim alt = m.AddAltContact(c)
        alt.FirstName = "Ann"
        m.Save(c)
        Dim stored = New ContactManager(c.ContactID, ContactManager.ID_Type.ContactID).Single.AltContacts
        Assert.Equal("Ann", stored.Single.FirstName)
        ' DeleteAltContact removes the row from c's in-memory list and from the database; the next
        ' two asserts check each.
        m.DeleteAltContact(c, alt)
        Assert.Empty(c.AltContacts)
        Assert.Empty(New ContactManager(c.ContactID, ContactManager.ID_Type.ContactID).Single.AltContacts)
        ' c's name is "Acme " followed by the tag, so finding it by the tag alone shows the search
        ' matches text anywhere in the name, not only at its start.
        Assert.Same(c, m.SearchCompanyName(tag).Single)
        Assert.Empty(m.SearchCompanyName("acme")) ' case-sensitive
    End Sub

    <Fact>
    Public Sub ContactLoadsAltContactsDependantsAndRelationships()
        ' Rows are inserted directly, bypassing the managers, so loading them checks only the read
        ' side of ContactManager.
        Dim one = Insert(New tblContact With {.fldCompanyName = U()}), two = Insert(New tblContact With {.fldCompanyName = U()})
        Dim kind = Insert(New valTblBusinessRelationship With {.fldBusinessRelationDesc = "Partner"})
        Insert(New tblAltContact With {.fldContactID = one.fldContactID, .fldFirstName = "Al"})
        Insert(New tblFamilyInfo With {.fldContactID = one.fldContactID, .fldFirstName = "Kid"})
        ' Two people with no company name are two relationships, not one.
        For Each other In {two, Insert(New tblContact With {.fldFirstName = "Pat"}), Insert(New tblContact With {.fldFirstName = "Lee"})}
            ' Each row stores the loaded contact as fldContact2 and the other contact as
            ' fldContact1.
            Insert(New tblRelationship With {.fldContact1 = other.fldContactID, .fldContact2 = one.fldContactID, .fldRelationshipTypeID = kind.fldBusinessRelationID})
        Next
        Dim c = New ContactManager(one.fldContactID, ContactManager.ID_Type.ContactID).Single
        Assert.Equal("Al", c.AltContacts.Single.FirstName)
        Assert.Equal("Kid", c.Dependants.Single.FirstName)
        Assert.Equal(3, c.Relationships.Count)
        ' Although the loaded contact was stored as fldContact2, Contact2 on the loaded
        ' relationship is the other contact, so relationships are shown from the loaded contact's
        ' side.
        Dim r = c.Relationships.Single(Function(x) x.Contact2.ContactID = two.fldContactID)
        Assert.Equal({two.fldCompanyName, "Partner"}, {r.Contact2Name, r.RelationshipTypeDesc})
    End Sub

    <Fact>
    Public Sub LookupManagersAddListAndDelete()
        ' ContactTypeManager is only read here, so a row inserted directly checks that its ID and
        ' text are mapped.
        Dim ct = Insert(New valTblContactType With {.fldContactType = U()})
        ' Assert.Single with a predicate needs exactly one listed entry to match both values.
        Assert.Single(New ContactTypeManager(), Function(x) x.ContactTypeID = ct.fldContactTypeID AndAlso x.Description = ct.fldContactType)
        LookupRoundTrip(Function() New EntityTypeManager(True), "Description")
        LookupRoundTrip(Function() New ProfessionManager(True), "Description")
        LookupRoundTrip(Function() New StateManager(), "Name")
        LookupRoundTrip(Function() New CountryManager(), "Name")
        LookupRoundTrip(Function() New Custom1Manager(True), "Description")
        LookupRoundTrip(Function() New Custom2Manager(True), "Description")
        LookupRoundTrip(Function() New Custom5Manager(True), "Description")
    End Sub
End Class

<Collection("DataJobs")>
Public Class ActivityListTests
    ''' <summary>
    ''' A fixed day far from any real data, so the date filters below select only these rows.
    ''' </summary>
    Private Shared ReadOnly Day As New Date(2095, 5, 10)

    ''' <summary>Three activities of one employee: a to-do, a done call and a schedule entry.</summary>
    Private Shared Function MakeActivities(emp As Integer, tag As String) As List(Of Activity)
        Dim m As New ActivityManager(emp)
        ' Each column's values differ from row to row, so every sort order produces its own
        ' sequence of rows; Priority, which is 1, 2 and 1, is the only column with a tie.
        For Each r In {New With {.T = 2, .C = "B", .F = "Z", .D = "mid " & tag, .H = 3.0, .P = 1, .Done = False, .Un = True, .Day = 2},
                       New With {.T = 1, .C = "C", .F = "X", .D = "ALPHA " & tag, .H = 1.0, .P = 2, .Done = True, .Un = False, .Day = 0},
                       New With {.T = 3, .C = "A", .F = "Y", .D = "zulu " & tag, .H = 2.0, .P = 1, .Done = False, .Un = False, .Day = 1}}
            Dim a = m.Create()
            a.EmployeeID = emp : a.EventTypeID = r.T : a.CompanyName = r.C : a.EventFrom = r.F : a.Description = r.D
            a.BudgetHours = r.H : a.Priority = r.P : a.Done = r.Done : a.Unread = r.Un
            ' The time is kept on the time-only base day; it falls one hour per day of offset, so
            ' rows on days 0, 1 and 2 have times 9:00, 8:00 and 7:00, which disagrees with date
            ' order.
            a.EventDate = Day.AddDays(r.Day) : a.EventTime = #12/30/1899 9:00:00 AM#.AddHours(-r.Day)
            a.ActivityListOn = -1 : a.ActivityListDate = Nothing
        Next
        ' SaveAll assigns the EventIDs that the later asserts compare, so the returned list holds
        ' the saved rows.
        m.SaveAll()
        Return m.ToList
    End Function

    <Fact>
    Public Sub ActivityManagerFiltersAndOrders()
        Dim emp = N(), tag = U(), acts = MakeActivities(emp, tag), upTo = Day.AddDays(5)
        ' The key that each order is expected to follow. Description is upper-cased because the
        ' order is case-insensitive (ALPHA, mid, zulu), and EventTime follows fldDate, since
        ' sorting by the time of day alone would give the days in reverse.
        Dim keys As New Dictionary(Of ActivityManager.OrderBy, Func(Of tblCurrentEvent, IComparable)) From {
            {ActivityManager.OrderBy.Company, Function(a) a.fldCompanyName}, {ActivityManager.OrderBy.Contact, Function(a) a.fldEventFrom},
            {ActivityManager.OrderBy.Description, Function(a) a.fldDesc.ToUpper}, {ActivityManager.OrderBy.EventDate, Function(a) a.fldDate},
            {ActivityManager.OrderBy.EventTime, Function(a) a.fldDate}, {ActivityManager.OrderBy.EventType, Function(a) a.fldEventTypeID},
            {ActivityManager.OrderBy.Hours, Function(a) a.fldBudgetHours}, {ActivityManager.OrderBy.Priority, Function(a) a.fldPriority},
            {ActivityManager.OrderBy.Unread, Function(a) a.fldUnread}}
        For Each kv In keys
            For Each desc In {False, True}
                ' The same order through five constructors: the short one, the full filter set up
                ' to five days ahead, the same with the lower-case tag as search text (so the
                ' search ignores case), and two priority variants.
                Dim ms = {New ActivityManager(emp, kv.Key, desc, True), New ActivityManager(emp, True, True, True, True, True, True, True, True, True, upTo, kv.Key, desc),
                          New ActivityManager(emp, True, True, True, True, True, True, True, True, True, upTo, kv.Key, desc, tag.ToLower),
                          New ActivityManager(emp, True, True, True, True, True, True, True, True, True, upTo, kv.Key, desc, "", 1),
                          New ActivityManager(emp, True, True, True, True, True, True, True, True, True, upTo, kv.Key, desc, 1)}
                For i = 0 To ms.Length - 1
                    Dim got = ms(i).Select(Function(a) kv.Value(a.ActivityTable)).ToList
                    ' The expected list is got sorted by the same key, so ties between equal keys
                    ' pass whatever their order; OrderBy is stable, and the comparison is on keys,
                    ' not rows.
                    Assert.Equal(If(desc, got.OrderByDescending(Function(k) k), got.OrderBy(Function(k) k)), got)
                    Assert.Equal(If(i < 3, 3, 2), got.Count) ' the last two keep priority 1 only
                Next
            Next
        Next
        ' Alerts has no sort column: the lists keep their filters, unsorted.
        Assert.Equal(3, New ActivityManager(emp, True, True, True, True, True, True, True, True, True, upTo, ActivityManager.OrderBy.Alerts, False).Count)
        Assert.Equal(3, New ActivityManager(emp, True, True, True, True, True, True, True, True, True, upTo, ActivityManager.OrderBy.Alerts, True, tag.ToLower).Count)
        Assert.Equal(2, New ActivityManager(emp, True, True, True, True, True, True, True, True, True, upTo, ActivityManager.OrderBy.Alerts, False, 1).Count)
        ' Both lists are sorted by ID so the result does not depend on the order a manager lists
        ' its rows.
        Dim ids = Function(m As IEnumerable(Of Activity)) m.Select(Function(a) a.EventID).OrderBy(Function(i) i).ToArray
        Dim idsOf = Function(i As Integer()) i.Select(Function(x) acts(x).EventID).OrderBy(Function(x) x).ToArray
        ' Indexes refer to acts, the rows made by MakeActivities, in the order they were created.
        Assert.Equal(idsOf({0, 1, 2}), ids(New ActivityManager(emp)))
        ' The date-only constructor lists that day's activities for every employee, so the result
        ' is narrowed to this one; only row 2 lies on Day + 1.
        Assert.Equal(idsOf({2}), ids(New ActivityManager(Day.AddDays(1)).Where(Function(a) a.EmployeeID = emp)))
        ' With True only the done row 1 comes back.
        Assert.Equal(idsOf({1}), ids(New ActivityManager(emp, True, upTo)))
        ' With False and an end of Day + 1, row 1 is out as done and row 0 as falling on Day + 2,
        ' so row 2 at Day + 1 shows the end date is included.
        Assert.Equal(idsOf({2}), ids(New ActivityManager(emp, False, Day.AddDays(1))))
        ' This flag combination leaves out row 1, the only row of event type 1.
        Assert.Equal(idsOf({0, 2}), ids(New ActivityManager(emp, True, False, True, False, False, False, False, False, True, upTo, ActivityManager.OrderBy.EventDate, False)))
        ' Uppercase "MID" finds "mid " & tag, so the search text is compared case-insensitively.
        Assert.Equal(idsOf({0}), ids(New ActivityManager(emp, True, True, True, True, True, True, True, True, False, upTo, ActivityManager.OrderBy.EventDate, False, "MID")))
        ' Search text and priority 1 both apply: only row 2 contains "zu" and has priority 1.
        Assert.Equal(idsOf({2}), ids(New ActivityManager(emp, False, True, True, False, False, False, False, False, True, upTo, ActivityManager.OrderBy.EventDate, False, "zu", 1)))
        ' Row 1 is the only one with priority 2.
        Assert.Equal(idsOf({1}), ids(New ActivityManager(emp, True, True, True, True, True, True, True, True, True, upTo, ActivityManager.OrderBy.EventDate, False, 2)))
    End Sub

    <Fact>
    Public Sub ActivityCreateSaveSaveAllAndGetActivity()
        Dim emp = N(), m As New ActivityManager(emp)
        Dim a = m.Create()
        a.EmployeeID = emp : a.Description = U() : a.EventDate = Day
        ' PopupValue 2 with PopupUnit 3 and an empty ReminderDate lets Save derive the reminder
        ' from the event date.
        a.PopupOn = True : a.PopupValue = 2 : a.PopupUnit = 3 : a.ReminderDate = Nothing ' two days before
        m.Save(a)
        ' Save sets the generated EventID on the object it was given.
        Assert.True(a.EventID > 0)
        Dim b = m.Create()
        b.EmployeeID = emp : b.Description = U()
        m.SaveAll()
        Assert.Same(b, m.GetActivity(b.EventID))
        ' An unknown ID gives Nothing, not an empty Activity.
        Assert.Null(m.GetActivity(-1))
        Dim stored = New ActivityManager(emp).Single(Function(x) x.EventID = a.EventID)
        ' Event day Day minus two days is the derived reminder; both sides are compared as text.
        Assert.Equal({a.Description, Day.AddDays(-2).ToString}, {stored.Description, stored.ReminderDate.ToString})
        ' Saving an activity marked Deleted removes its row, so a fresh list keeps only a.
        b.Deleted = True : m.Save(b)
        Assert.Equal({a.EventID}, New ActivityManager(emp).Select(Function(x) x.EventID))
    End Sub
End Class

<Collection("DataJobs")>
Public Class CallsToDosScheduleTests
    <Fact>
    Public Sub CallsManagerAddsSavesListsAndDeletes()
        ' Calls are listed by contact, so a random contact ID keeps this test's rows apart from
        ' any others.
        Dim contact = N(), m As New CallsManager(contact)
        Dim open = m.AddNew(), done = m.AddNew()
        open.ContactID = contact : open.Subject = U() : open.Completed = False
        done.ContactID = contact : done.Completed = True
        ' Save(open) stores one call, then Save() stores the rest, here only done.
        m.Save(open) : m.Save()
        ' True includes completed calls (2 rows); False, on the next line, keeps only open ones.
        Assert.Equal(2, New CallsManager(contact, True).Count)
        Assert.Equal(open.CallID, New CallsManager(contact, False).Single.CallID)
        ' The constructor without arguments lists calls of every contact.
        Assert.Contains(New CallsManager(), Function(c) c.CallID = done.CallID)
        ' Delete takes effect in the database at once, with no further Save.
        m.Delete(open)
        Assert.Equal(done.CallID, New CallsManager(contact).Single.CallID)
    End Sub

    <Fact>
    Public Sub ToDoManagerSaveCreatesTheActivityListEvent()
        Dim contact = N(), emp = N(), m As New ToDoManager(contact)
        Dim t = m.AddNew(), done = m.AddNew()
        t.ContactID = contact : t.EmployeeID = emp : t.Subject = U() : t.ToDoDate = New Date(2090, 3, 4, 10, 30, 0) : t.Priority = 2 : t.Popup = True : t.Completed = False
        done.ContactID = contact : done.Completed = True
        ' Save() stores both to-dos; t is saved a second time on the next line.
        m.Save()
        m.Save(t) ' saving it again updates its event
        Assert.Equal(2, New ToDoManager(contact, True).Count)
        Assert.Equal(t.ToDoID, New ToDoManager(contact, False).Single.ToDoID)
        ' Single would throw if the second save had added another event instead of updating the
        ' first, so this also checks that no duplicate was made.
        Dim ev = Db().tblCurrentEvents.Single(Function(e) e.fldEmployeeID = emp)
        ' fldID links the event to the to-do, and fldDate keeps only the date: the 10:30 time is
        ' dropped.
        Assert.Equal(New Object() {2, t.ToDoID, t.Subject, 2, False, #3/4/2090#}, New Object() {ev.fldEventTypeID, ev.fldID, ev.fldDesc, ev.fldPriority, ev.fldDone, ev.fldDate})
        m.Delete(t)
        Assert.Equal(done.ToDoID, New ToDoManager(contact).Single.ToDoID)
    End Sub

    <Fact>
    Public Sub ScheduleManagerAddsSavesListsAndDeletes()
        Dim contact = N(), emp = N(), m As New ScheduleManager(emp), d = New Date(2091, 7, 1)
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        ' The schedule rows are filled in while the current culture puts the day first, and the
        ' culture is put back in Finally even if an assignment throws.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB") ' day first
        Try
            For i = 0 To 2
                Dim s = m.AddNew()
                ' Row 0 is an open visit for contact, row 1 a completed one, and row 2 an open
                ' visit for another contact; all start at 9:30 on consecutive days.
                s.EmployeeID = emp : s.ContactID = If(i = 2, contact + 1, contact) : s.ScheduleDate = d.AddDays(i).AddHours(9.5) : s.Completed = (i = 1)
            Next
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        ' Setting ScheduleDate also set ScheduleTime: 9.5 hours gives 9:30 on the time-only base
        ' day.
        Assert.Equal(New Date(1899, 12, 30, 9, 30, 0), m(0).ScheduleTime)
        m.Save()
        Dim ids = Function(l As ScheduleManager) l.Select(Function(s) s.ScheduleID).OrderBy(Function(i) i).ToArray
        Dim idsOf = Function(i As Integer()) i.Select(Function(x) m(x).ScheduleID).ToArray
        Assert.Equal(idsOf({0, 1, 2}), ids(New ScheduleManager(emp)))
        ' (contact, False) keeps open rows of that contact only, so row 0; True adds the completed
        ' row 1.
        Assert.Equal(idsOf({0}), ids(New ScheduleManager(contact, False)))
        Assert.Equal(idsOf({0, 1}), ids(New ScheduleManager(contact, True)))
        ' Employee and contact together exclude row 2, which belongs to the other contact.
        Assert.Equal(idsOf({0, 1}), ids(New ScheduleManager(emp, contact)))
        ' Row 2 starts at 9:30 on the end day and is still listed, so the end day counts as a
        ' whole day, not as its midnight.
        Assert.Equal(idsOf({1, 2}), ids(New ScheduleManager(emp, d.AddDays(1), d.AddDays(2))))
        ' The date range and the contact filter combine: row 2 is out by contact, row 0 by date.
        Assert.Equal(idsOf({1}), ids(New ScheduleManager(emp, contact, d.AddDays(1), d.AddDays(2))))
        Assert.Contains(New ScheduleManager(), Function(s) s.ScheduleID = m(0).ScheduleID)
        m.Delete(m(0))
        Assert.Equal(2, New ScheduleManager(emp).Count)
    End Sub
End Class

<Collection("DataJobs")>
Public Class ProjectsTests
    <Fact>
    Public Sub ProjectAssignmentManagerJoinsRelationStatusAndDescription()
        Dim proj = N()
        Dim desc = Insert(New valTblProjectStatuse With {.fldProjectStatusDesc = U()})
        ' Employee 7 is only a marker value for checking that the status's employee is carried
        ' through.
        Dim st = Insert(New tblProjectStatus With {.fldStatusDescriptionID = desc.fldProjectStatusDescID, .fldStatusEmployeeID = 7})
        ' No description has ID -1, so this status has no matching description.
        Dim noDesc = Insert(New tblProjectStatus With {.fldStatusDescriptionID = -1})
        For Each s In {st, noDesc}
            Insert(New tblProjectStatusRelation With {.fldProjectID = proj, .fldProjectStatusID = s.fldStatusID})
        Next
        ' Single shows the status without a matching description is left out: the description is
        ' joined, not optional.
        Dim a = New ProjectAssignmentManager(proj).Single
        Assert.Equal({st.fldStatusID, 7, desc.fldProjectStatusDescID}, {a.StatusID, a.EmployeeID, a.DescriptionID})
        Assert.Contains(New ProjectAssignmentManager(), Function(x) x.StatusID = st.fldStatusID)
    End Sub

    <Fact>
    Public Sub ProjectDescriptionManagerListsDescriptions()
        Dim d = Insert(New valTblProjectDescription With {.fldProjectDescription = U()})
        ' Loading by one description ID gives exactly that description.
        Assert.Equal(d.fldProjectDescription, New ProjectDescriptionManager(d.fldProjectDescID).Single.Description)
        Assert.Contains(New ProjectDescriptionManager(), Function(x) x.DescriptionID = d.fldProjectDescID)
    End Sub
End Class

<Collection("DataJobs")>
Public Class TimeCardsTests
    <Fact>
    Public Sub TimeCardManagerByEmployeeDayAndContactInvoiced()
        Dim emp = N(), contact = N(), d = New Date(2092, 2, 3), m As New TimeCardManager(emp)
        For i = 0 To 2
            Dim tc = m.AddNew()
            ' Cards start at 8:00, 18:00 and 28:00 hours from d, so the third falls at 4:00 on the
            ' next day; only the second is invoiced and the third belongs to another contact.
            tc.EmployeeID = emp : tc.ContactID = If(i = 2, contact + 1, contact) : tc.TimeCardDate = d.AddHours(8 + i * 10) : tc.Invoiced = (i = 1)
        Next
        m.Save()
        ' Loading another employee's cards and saving a new card of one's own leaves the loaded cards theirs.
        Dim loaded As New TimeCardManager(emp)
        loaded.AddNew()
        loaded.Save()
        Dim ids = Function(l As TimeCardManager) l.Select(Function(t) t.TimeCardID).OrderBy(Function(i) i).ToArray
        Dim idsOf = Function(i As Integer()) i.Select(Function(x) m(x).TimeCardID).ToArray
        Assert.Equal(idsOf({0, 1, 2}), ids(New TimeCardManager(emp)))
        ' Loading by employee and a day keeps cards 0 and 1, both on d, and leaves out card 2 on
        ' the next day.
        Assert.Equal(idsOf({0, 1}), ids(New TimeCardManager(emp, d.AddHours(23))))
        ' Card 2 belongs to contact + 1, so the contact filters choose only among cards 0 and 1:
        ' not invoiced gives 0, invoiced gives 1, and Dont_Care gives both.
        Assert.Equal(idsOf({0}), ids(New TimeCardManager(contact, TimeCardManager.InvoicedType.Not_Invoiced)))
        Assert.Equal(idsOf({1}), ids(New TimeCardManager(contact, TimeCardManager.InvoicedType.Invoiced)))
        Assert.Equal(idsOf({0, 1}), ids(New TimeCardManager(contact, TimeCardManager.InvoicedType.Dont_Care)))
        ' Delete removes the row at once, so a fresh list has two cards.
        m.Delete(m(2))
        Assert.Equal(2, New TimeCardManager(emp).Count)
    End Sub

    <Fact>
    Public Sub ExpenseAndWorkCodeManagersAddListAndDelete()
        LookupRoundTrip(Function() New ExpenseCodeManager(True), "Description")
        LookupRoundTrip(Function() New WorkCodeManager(), "Description")
        ' A manager made with False also lists codes not marked current; it is used to store one
        ' that is not current.
        Dim m As New WorkCodeManager(False), old = m.AddNew()
        old.Description = U() : old.Current = False : m.Save()
        ' Deleting an item that was never saved is accepted without error.
        m.Delete(m.AddNew()) ' never saved
        ' The constructor without arguments leaves out the code that is not current; the False
        ' manager on the next line lists it.
        Assert.DoesNotContain(New WorkCodeManager(), Function(w) w.WorkCodeID = old.WorkCodeID)
        Assert.Contains(New WorkCodeManager(False), Function(w) w.WorkCodeID = old.WorkCodeID)
    End Sub
End Class

<Collection("DataJobs")>
Public Class InvoicesPaymentsTests
    <Fact>
    Public Sub InvoiceManagerByContactPaidAndDateRange()
        Dim contact = N(), d = New Date(2093, 1, 1), m As New InvoiceManager(contact)
        For Each s In {InvoiceManager.InvoiceStatus.Final, InvoiceManager.InvoiceStatus.Paid_In_Full, InvoiceManager.InvoiceStatus.Partial_Paid}
            Dim inv = m.AddNew()
            ' m.Count already includes the new invoice, so the dates are d, d plus one month and d
            ' plus two months.
            inv.ContactID = contact : inv.FontType = "Arial" : inv.FontSize = 10 : inv.InvoiceStatus = s : inv.InvoiceDate = d.AddMonths(m.Count - 1)
        Next
        ' Deleting an unsaved invoice drops it from the list, so m(0) to m(2) remain the three
        ' above.
        m.Delete(m.AddNew()) ' never saved
        m.Save()
        Dim ids = Function(l As InvoiceManager) l.Select(Function(i) i.InvoiceID).OrderBy(Function(i) i).ToArray
        Dim idsOf = Function(i As Integer()) i.Select(Function(x) m(x).InvoiceID).ToArray
        Assert.Equal(idsOf({0, 1, 2}), ids(New InvoiceManager(contact)))
        ' True keeps invoices with any payment, so Paid_In_Full and Partial_Paid, rows 1 and 2.
        Assert.Equal(idsOf({1, 2}), ids(New InvoiceManager(contact, True)))
        ' The range includes its end: row 1, dated exactly one month after d, is listed.
        Assert.Equal(idsOf({0, 1}), ids(New InvoiceManager(contact, d, d.AddMonths(1))))
        Assert.Equal(idsOf({1}), ids(New InvoiceManager(contact, d, d.AddMonths(1), True)))
        Assert.Contains(New InvoiceManager(), Function(i) i.InvoiceID = m(0).InvoiceID)
        ' Each Delete removes the first entry, so m(0) names a different invoice each time, and
        ' all three go.
        m.Delete(m(0)) : m.Delete(m(0)) : m.Delete(m(0)) : m.Save()
        Assert.Empty(New InvoiceManager(contact))
    End Sub

    <Fact>
    Public Sub InvoiceHoldsADescriptionRowPerStaffDepartmentAndGroup()
        Dim contact = N(), m As New InvoiceManager(contact)
        Dim inv = m.AddNew()
        inv.ContactID = contact : inv.FontType = "Arial" : inv.FontSize = 10 : m.Save()
        Using d = Db()
            Dim row = d.tblInvoices.Single(Function(i) i.fldInvoiceID = inv.InvoiceID)
            For Each id In {1, 2}
                ' Rows are linked through the tblInvoice reference rather than by ID, and LINQ to
                ' SQL fills in fldInvoiceID when it submits them.
                d.tblInvoiceStaffDescriptions.InsertOnSubmit(New tblInvoiceStaffDescription With {.fldStaffID = id, .tblInvoice = row})
                d.tblInvoiceDepartmentDescriptions.InsertOnSubmit(New tblInvoiceDepartmentDescription With {.fldDepartmentID = id, .tblInvoice = row})
                d.tblInvoiceGroupDescriptions.InsertOnSubmit(New tblInvoiceGroupDescription With {.fldGroupID = id, .tblInvoice = row})
            Next
            d.SubmitChanges()
        End Using
        ' A second context reads the rows back from the database instead of from the first
        ' context's cache.
        Dim stored = Db()
        Assert.Equal({1, 2}, stored.tblInvoiceStaffDescriptions.Where(Function(x) x.fldInvoiceID = inv.InvoiceID).Select(Function(x) x.fldStaffID).OrderBy(Function(x) x))
        Assert.Equal({1, 2}, stored.tblInvoiceDepartmentDescriptions.Where(Function(x) x.fldInvoiceID = inv.InvoiceID).Select(Function(x) x.fldDepartmentID).OrderBy(Function(x) x))
        Assert.Equal({1, 2}, stored.tblInvoiceGroupDescriptions.Where(Function(x) x.fldInvoiceID = inv.InvoiceID).Select(Function(x) x.fldGroupID).OrderBy(Function(x) x))
    End Sub

    <Fact>
    Public Sub PaymentManagerSavesTotalsAndDeletes()
        Dim contact = N(), m As New PaymentManager(contact)
        For Each amount In {125.5, 74.25}
            Dim p = m.AddNew()
            p.ContactID = contact : p.Amount = amount : p.PaymentDate = #6/1/2094#
        Next
        m.Save()
        Assert.Equal(199.75, New PaymentManager(contact).Sum(Function(p) p.Amount))
        Assert.Contains(New PaymentManager(), Function(p) p.PaymentID = m(0).PaymentID)
        m.Delete(m(0))
        m.Delete(m.AddNew()) ' never saved
        Assert.Equal(74.25, New PaymentManager(contact).Single.Amount)
    End Sub
End Class

<Collection("DataJobs")>
Public Class DocumentsTests
    <Fact>
    Public Sub DocumentManagerAddFilterNarrowsTheList()
        ' The employee row is inserted only to get a valid staff ID for the first document.
        Dim contact = N(), cat = Insert(New valTblFileType With {.fldFileTypeDescription = U()}), emp = Insert(New tblEmployee With {.fldTimeCardSummaryListShowStartEndTimes = False})
        ' Document a has project 5, the new file type, year 2020 and a staff member; document b
        ' has project 6, year 2021 and no file type or staff.
        Dim rows = {New tblDocument With {.fldDocumentCompanyID = contact, .fldDocumentProjectID = 5, .fldDocumentFileTypeID = cat.fldFileTypeID, .fldDocumentYear = 2020, .fldDocumentStaffID = emp.fldEmployeeID, .fldDocumentFileName = "a.pdf", .fldDocumentFileExtension = ".pdf"},
                    New tblDocument With {.fldDocumentCompanyID = contact, .fldDocumentProjectID = 6, .fldDocumentYear = 2021, .fldDocumentFileName = "b.doc", .fldDocumentFileExtension = ".doc"}}
        For Each r In rows : Insert(r) : Next
        Dim filtered = Function(f As Action(Of DocumentManager))
                           Dim m As New DocumentManager(contact)
                           f(m)
                           Return m.Select(Function(x) x.FileName).ToArray
                       End Function
        ' An empty text filter keeps both documents.
        Assert.Equal({"a.pdf", "b.doc"}, filtered(Sub(m) m.AddFilter("", False)).OrderBy(Function(x) x))
        Assert.Equal({"a.pdf"}, filtered(Sub(m) m.AddFilter(New Project With {.ProjectID = 5})))
        Assert.Equal({"a.pdf"}, filtered(Sub(m) m.AddFilter(New DocCategoryManager(cat.fldFileTypeID).Single)))
        Assert.Equal({"b.doc"}, filtered(Sub(m) m.AddFilter(2021)))
        Assert.Equal({"a.pdf"}, filtered(Sub(m) m.AddFilter(New EmployeeManager(emp.fldEmployeeID).Single)))
        ' "DO" finds b.doc and "A" on the next line finds a.pdf, so these text filters ignore
        ' case.
        Assert.Equal({"b.doc"}, filtered(Sub(m) m.AddFilter("DO", True)))
        Assert.Equal({"a.pdf"}, filtered(Sub(m) m.AddFilter("A", False)))
        Assert.Contains(New DocumentManager(), Function(x) x.DocumentID = rows(0).fldDocumentID)
        ' Neither row stores a document path, so both read as missing.
        Assert.True(New DocumentManager(contact).All(Function(x) x.IsMissing)) ' no path stored
    End Sub

    <Fact>
    Public Sub SaveToDocManagementMovesTheFileAndRecordsIt()
        Dim root = IO.Path.Combine(IO.Path.GetTempPath(), U()), src = IO.Path.Combine(IO.Path.GetTempPath(), U() & ".txt")
        Dim company As New MyCompany(0), old = company.MyCompany1.DocumentManageFoldersPath
        ' The company's document root is changed to a new temp folder; Finally puts the old path
        ' back and deletes the folder.
        company.MyCompany1.DocumentManageFoldersPath = root : company.Save()
        Try
            Dim contact = Insert(New tblContact With {.fldCompanyName = "Doc: " & U()})
            Dim cat = Insert(New valTblFileType With {.fldFileTypeDescription = "Letters"})
            Dim desc = Insert(New valTblProjectDescription With {.fldProjectDescription = "Audit 2030"})
            Dim proj = Insert(New tblProject With {.fldProjectDescriptionID = desc.fldProjectDescID})
            For Each name In {"first", "second"}
                IO.File.WriteAllText(src, name)
                ' The same source path is written and saved twice, so the second save meets a file
                ' of the same name at the target.
                Dim m As New NewDocumentManager, d = m.AddNew()
                d.ContactID = contact.fldContactID : d.Year = 2030 : d.ProjectID = proj.fldProjectID : d.FileTypeID = cat.fldFileTypeID
                d.FileName = IO.Path.GetFileName(src) : d.FileExtension = ".txt" : d.DocumentPath = src
                ' No message box is shown while the file is moved and recorded.
                Assert.Equal(0, AnswerYes(Sub() m.SaveToDocManagement(d)))
            Next
            ' Files are placed under root, company name with the colon removed, year, project
            ' description, file type.
            Dim folder = IO.Path.Combine(root, contact.fldCompanyName.Replace(":", ""), "2030", "Audit 2030", "Letters")
            Dim stem = IO.Path.GetFileNameWithoutExtension(src)
            ' The second file gets the suffix (0) instead of overwriting the first, and each keeps
            ' its own text.
            Assert.Equal({"first", "second"}, {IO.File.ReadAllText(IO.Path.Combine(folder, stem & ".txt")), IO.File.ReadAllText(IO.Path.Combine(folder, stem & "(0).txt"))})
            ' The source file is moved, not copied.
            Assert.False(IO.File.Exists(src))
            Dim docs = New DocumentManager(contact.fldContactID).OrderBy(Function(x) x.DocumentID).ToList
            Assert.Equal({stem & ".txt", stem & "(0).txt"}, docs.Select(Function(x) x.FileName))
            ' The stored row points at the moved file, so it is not missing.
            Assert.False(docs(1).IsMissing)
        Finally
            company = New MyCompany(0) : company.MyCompany1.DocumentManageFoldersPath = old : company.Save()
            If IO.Directory.Exists(root) Then IO.Directory.Delete(root, True)
        End Try
    End Sub

    <Fact>
    Public Sub DocCategoryManagerAddsListsAndDeletes()
        LookupRoundTrip(Function() New DocCategoryManager(), "Description")
    End Sub
End Class

<Collection("DataJobs")>
Public Class NotesTests
    <Fact>
    Public Sub NoteManagerAddsSavesListsAndDeletes()
        Dim contact = N(), m As New NoteManager(contact)
        Dim a = m.AddNew(), b = m.AddNew()
        a.ContactID = contact : a.Subject = U()
        b.ContactID = contact : b.Subject = U()
        m.Save(a) : m.Save()
        Assert.Equal({a.Subject, b.Subject}.OrderBy(Function(s) s), New NoteManager(contact).Select(Function(x) x.Subject).OrderBy(Function(s) s))
        Assert.Contains(New NoteManager(), Function(x) x.NoteID = a.NoteID)
        m.Delete(a)
        Assert.Equal(b.NoteID, New NoteManager(contact).Single.NoteID)
    End Sub
End Class

<Collection("DataJobs")>
Public Class CompanySettingsTests
    <Fact>
    Public Sub MyCompanyReadsAndSavesBothTables()
        Dim name = U(), portal = N(), c As New MyCompany(0)
        ' The old values are kept so Finally can restore the shared company settings after the
        ' check.
        Dim oldName = c.MyCompany1.CompanyName, oldPortal = c.MyCompany2.PortalID
        Dim oldCaption = c.MyCompany1.UD1Caption
        ' UD1Caption set to Nothing reads back as an empty string after saving.
        c.MyCompany1.CompanyName = name : c.MyCompany2.PortalID = portal : c.MyCompany1.UD1Caption = Nothing
        c.Save()
        Try
            ' A fresh MyCompany reads both settings tables again from the database.
            Dim again As New MyCompany(0)
            Assert.Equal({name, CStr(portal), "6", ""}, {again.MyCompany1.CompanyName, CStr(again.MyCompany2.PortalID), CStr(again.MyCompany1.PeriodEndingWeekDay), again.MyCompany1.UD1Caption})
        Finally
            ' Restoring runs even when an assertion fails, so later tests see the original
            ' settings.
            c.MyCompany1.CompanyName = oldName : c.MyCompany2.PortalID = oldPortal : c.MyCompany1.UD1Caption = oldCaption : c.Save()
        End Try
    End Sub
End Class
