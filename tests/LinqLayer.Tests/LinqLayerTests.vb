Imports Microsoft.Win32

''' <summary>
''' Runs the layer's jobs against the SQL Server stand-in (bash stubs/start). Each test makes its own rows.
''' </summary>
<Collection("DataJobs")>
Public Class LinqLayerTests
    ''' <summary>
    ''' Budget feeds all three budget columns so a copy can be checked by its numbers: NewProject(5)
    ''' stores 5 hours, 50 dollars and 100 retail dollars, and the new row's fldProjectID is
    ''' returned.
    ''' </summary>
    Private Shared Function NewProject(Optional budget As Double = 0) As Integer
        Return Insert(New tblProject With {.fldProjectBudgetHours = budget, .fldProjectBudgetDollars = budget * 10, .fldEstimateRetailDollars = budget * 20}).fldProjectID
    End Function

    ''' <summary>
    ''' Single throws when no project, or more than one, has the id, so a missing row fails the test
    ''' here instead of at a later assert.
    ''' </summary>
    Private Shared Function GetProject(id As Integer) As tblProject
        Return Db().tblProjects.Single(Function(p) p.fldProjectID = id)
    End Function

    ''' <summary>
    ''' Returns every assignment row of the project as a list, so the assertions can run Single on
    ''' it several times.
    ''' </summary>
    Private Shared Function Staff(projectID As Integer) As List(Of tblProjectAssignStaff)
        Return Db().tblProjectAssignStaffs.Where(Function(s) s.fldProjectID = projectID).ToList
    End Function

    <Fact>
    Public Sub GetCurrentEmployeeIDReadsTheRegistry()
        ' The prior value is saved before the test writes its own id and is written back in
        ' Finally; when no value existed beforehand, the test's id stays in place.
        Dim id = N(), k = Registry.CurrentUser.CreateSubKey("Software\Dormetro\SecAttr"), old = k.GetValue("EmployeeID")
        k.SetValue("EmployeeID", id)
        Try
            ' The round trip passes only if GetCurrentEmployeeID reads the same value name under
            ' the same key that the test writes.
            Assert.Equal(id, New Employee().GetCurrentEmployeeID())
        Finally
            If old IsNot Nothing Then k.SetValue("EmployeeID", old)
        End Try
    End Sub

    <Fact>
    Public Sub EmployeeWithEmptyColumnsReadsEmptyTextAndNoDate()
        ' Only the first name and one required flag are set, so Title, Initials and both dates
        ' stay empty in the row.
        Dim e = New EmployeeManager(Insert(New tblEmployee With {.fldFirstName = "Dana", .fldTimeCardSummaryListShowStartEndTimes = False}).fldEmployeeID).Single
        ' Empty text columns come back as empty strings, not Nothing.
        Assert.Equal({"Dana", "", ""}, {e.FirstName, e.Title, e.Initials})
        ' Empty date columns come back as Date.MinValue.
        Assert.Equal({Date.MinValue, Date.MinValue}, {e.Birthdate, e.EmployeeHireDate})
    End Sub

    <Fact>
    Public Sub GetPortGivesTheEmployeesPorts()
        Dim emp = N()
        ' The two ports differ, so a swap between receive and send would fail the asserts.
        Insert(New PortConfig With {.EmployeeID = emp, .otReceivePort = 5101, .emSendPort = 5202})
        Dim p = New PortManager().GetPort(emp)
        Assert.Equal(5101, p.otReceivePort)
        Assert.Equal(5202, p.emSendPort)
    End Sub

    <Fact>
    Public Sub HolidayManagerTellsHolidaysWeekendsAndWorkingDays()
        ' Moving by whole weeks keeps the weekday, so the date stays a Wednesday; +1 is then a
        ' Thursday working day and +3 a Saturday.
        Dim holiday = New Date(2100, 1, 6).AddDays(7 * (N() Mod 5000)) ' a Wednesday
        Insert(New valTblHoliday With {.fldHolidayName = "Test", .fldHolidayDate = holiday})
        Dim m As New HolidayManager
        ' A time of day on the holiday still counts, so IsHoliday matches on the date alone.
        Assert.True(m.IsHoliday(holiday.AddHours(10)))
        Assert.False(m.IsHoliday(holiday.AddDays(1)))
        Assert.True(m.IsWeekend(holiday.AddDays(3)))
        Assert.False(m.IsWeekend(holiday.AddDays(1)))
    End Sub

    <Fact>
    Public Sub CreateProjectThenFindDuplicates()
        Dim due = New Date(2090, 1, 1).AddDays(N() Mod 30000)
        Using d = Db() ' CreateProject stores the company type, so company 0 needs one
            Dim c = d.tblMyCompanyInfos.Single(Function(x) x.fldCompanyID = 0)
            If c.fldCompanyTypeID Is Nothing Then c.fldCompanyTypeID = 1 : d.SubmitChanges()
        End Using
        Dim p As New Project With {.ContactID = N(), .DescriptionID = 7, .DueDate = due}
        ' Duplicates match on contact, description and due date: none before creation, one after,
        ' and none once the due date moves by a day.
        Assert.Equal(0, p.FindDuplicates(p.ContactID, 7, due))
        p.CreateProject()
        Assert.Equal(1, p.FindDuplicates(p.ContactID, 7, due))
        Assert.Equal(0, p.FindDuplicates(p.ContactID, 7, due.AddDays(1)))
    End Sub

    <Fact>
    Public Sub UpdateCurrentStatusTakesTheLatestStatus()
        Dim proj = NewProject()
        For Each emp In {11, 12}
            ' Employee 12's status is inserted second, so it gets the higher status id and is the
            ' one that must win.
            Dim st = Insert(New tblProjectStatus With {.fldStatusEmployeeID = emp, .fldStatusLocationID = 3, .fldStatusNote = "note " & emp})
            Insert(New tblProjectStatusRelation With {.fldProjectID = proj, .fldProjectStatusID = st.fldStatusID})
        Next
        ' A bare Project is enough here; UpdateCurrentStatus works from the project id passed in.
        Call New Project().UpdateCurrentStatus(proj)
        Dim p = GetProject(proj)
        Assert.Equal(12, p.fldCurrentStatusRepID.Value)
        Dim wrapped As New Project(p)
        Assert.Equal({"note 12", ""}, {wrapped.StatusNote, wrapped.StatusDescription}) ' the status has no description row
        ' Created and promised on the same day gives a delivery percentage of 0.
        wrapped.CreatedDate = Date.Today : wrapped.PromisedDate = Date.Today
        Assert.Equal(0.0, wrapped.DeliveryPercentage)
        ' The current status id must be the largest status id related to the project, which ties
        ' "latest" to id order.
        Assert.Equal(Db().tblProjectStatusRelations.Where(Function(r) r.fldProjectID = proj).Max(Function(r) r.fldProjectStatusID), p.fldProjectCurrentStatusID)
    End Sub

    <Fact>
    Public Sub ProjectNotesManagerCopiesNotes()
        Dim from = NewProject(), [to] = NewProject()
        Insert(New tblProjectNote With {.fldProjectNoteProjectID = from, .fldProjectNoteText = "first"})
        Insert(New tblProjectNote With {.fldProjectNoteProjectID = from, .fldProjectNoteText = "second"})
        ' The notes are compared sorted, so the copy need not keep their order.
        Call New ProjectNotesManager(from).Copy(from, [to])
        Assert.Equal({"first", "second"}, New ProjectNotesManager([to]).Select(Function(n) n.fldProjectNoteText).OrderBy(Function(s) s))
    End Sub

    <Fact>
    Public Sub PushTimeCardTimeToStaffThenToProject()
        Dim proj = NewProject()
        ' Employee 21 logs 2 + 1.5 = 3.5 hours at a staff rate of 50, on cards marked not
        ' billable.
        Dim cards = {Insert(New tblTimeCard With {.fldTimeCardProjectID = proj, .fldTimeCardEmployeeID = 21, .fldTimeCardTotalTime = 2, .fldTimeCardStaffRate = 50, .fldTimeCardWorkCodeID = 1, .fldTimeCardBillableTime = 2, .fldTimeCardBillableRate = 100, .fldTimeCardBillable = False}),
                     Insert(New tblTimeCard With {.fldTimeCardProjectID = proj, .fldTimeCardEmployeeID = 21, .fldTimeCardTotalTime = 1.5, .fldTimeCardStaffRate = 50, .fldTimeCardWorkCodeID = 1, .fldTimeCardBillableTime = 1, .fldTimeCardBillableRate = 100, .fldTimeCardBillable = False})}
        ' Billable expenses on both non-billable cards count towards the project's actual dollars.
        Insert(New tblTimeCardExpense With {.fldTCExpenseTimeCardID = cards(0).fldTimeCardID, .fldTCExpenseBillable = True, .fldTCExpenseAmount = 20})
        Insert(New tblTimeCardExpense With {.fldTCExpenseTimeCardID = cards(1).fldTimeCardID, .fldTCExpenseBillable = True, .fldTCExpenseAmount = 5})
        ' Employee 22 has actuals on an assignment row but no cards, to show the push overwrites
        ' actuals instead of adding to them.
        Insert(New tblProjectAssignStaff With {.fldProjectID = proj, .fldEmployeeID = 22, .fldStaffActualHours = 9, .fldStaffActualDollars = 9})
        Dim pb As New ProjectBudgetInfo
        pb.PushTimeCardTimeToStaff(proj)
        Dim s = Staff(proj)
        ' 3.5 hours × 50 = 175 dollars for employee 21; employee 22's 9 hours drop to 0 because no
        ' card backs them.
        Assert.Equal(3.5, s.Single(Function(x) x.fldEmployeeID = 21).fldStaffActualHours)
        Assert.Equal(175D, s.Single(Function(x) x.fldEmployeeID = 21).fldStaffActualDollars.Value)
        Assert.Equal(0.0, s.Single(Function(x) x.fldEmployeeID = 22).fldStaffActualHours)
        pb.PushStaffActualToProject(proj)
        Dim p = GetProject(proj)
        Assert.Equal(3.5, p.fldProjectActualHours)
        ' 200 = 175 staff dollars + 20 + 5 billable expense dollars; the expected 300 retail
        ' equals 2 × 100 + 1 × 100 of billable time times billable rate.
        Assert.Equal(200D, p.fldProjectActualDollars.Value)
        Assert.Equal(300D, p.fldActualRetailDollars.Value)
    End Sub

    <Fact>
    Public Sub FindStaffRateFallsThroughProjectStaffWorkCodeBurden()
        ' The card's staff rate is 0, so the push must find a rate elsewhere; each later step adds
        ' a more specific source, and 2 hours times the winning rate gives the expected dollars.
        Dim emp = Insert(New tblEmployee With {.fldEmployeeBurden = 10, .fldTimeCardSummaryListShowStartEndTimes = False}).fldEmployeeID, wc = N()
        Dim proj = NewProject()
        Insert(New tblTimeCard With {.fldTimeCardProjectID = proj, .fldTimeCardEmployeeID = emp, .fldTimeCardTotalTime = 2, .fldTimeCardStaffRate = 0, .fldTimeCardWorkCodeID = wc})
        Dim actual = Function()
                         Call New ProjectBudgetInfo().PushTimeCardTimeToStaff(proj)
                         Return Staff(proj).Single.fldStaffActualDollars.Value
                     End Function
        ' Only the employee burden is known: 2 × 10 = 20.
        Assert.Equal(20D, actual())
        Insert(New tblEmployeeBillingRate With {.fldBillingRateEmployeeID = emp, .fldBillingRateWorkCodeID = wc, .fldStaffRate = 30})
        ' A billing rate for this employee and work code beats the burden: 2 × 30 = 60.
        Assert.Equal(60D, actual())
        Using d = Db()
            ' The first push created the assignment row, so Single finds it; its staff rate of 40
            ' beats the billing rate: 2 × 40 = 80.
            d.tblProjectAssignStaffs.Single(Function(s) s.fldProjectID = proj).fldStaffRate = 40
            d.SubmitChanges()
        End Using
        Assert.Equal(80D, actual())
        Insert(New tblProjectRate With {.fldProjectID = proj, .fldEmployeeID = emp, .fldWorkCodeID = wc, .fldStaffRate = 50})
        ' A project rate for this employee and work code beats all the rest: 2 × 50 = 100.
        Assert.Equal(100D, actual())
    End Sub

    <Fact>
    Public Sub CopiesAndPushesBudgetToNewProject()
        Dim old = NewProject(5), [new] = NewProject()
        Using d = Db()
            Dim o = d.tblProjects.Single(Function(p) p.fldProjectID = old)
            ' These actuals and the two dates become the new project's last-year figures.
            o.fldProjectActualHours = 7 : o.fldProjectActualDollars = 70 : o.fldActualRetailDollars = 140
            o.fldPromisedDate = #3/1/2030# : o.fldProjectCustDate = #3/11/2030#
            d.SubmitChanges()
        End Using
        Insert(New tblProjectAssignStaff With {.fldProjectID = old, .fldEmployeeID = 31, .fldStaffBudgetHours = 4, .fldStaffRate = 60})
        Insert(New tblProjectRate With {.fldProjectID = old, .fldEmployeeID = 31, .fldWorkCodeID = 2, .fldStaffRate = 65, .fldClientRate = 90})
        Dim pb As New ProjectBudgetInfo
        pb.CopyProjectBudget(old, [new])
        pb.CopyProjectStaffBudget(old, [new])
        pb.CopyProjectStaffRates(old, [new])
        pb.PushBudgetToNewProject(old, [new])
        Dim n = GetProject([new])
        ' Budget columns come straight from the old project: 5, 50 and 100.
        Assert.Equal({5.0, 50D, 100D}, New Object() {n.fldProjectBudgetHours, n.fldProjectBudgetDollars, n.fldEstimateRetailDollars})
        ' Last year's hours, cost and fee are the old actuals; the delivery difference 10 is the
        ' days from the promised date 3/1/2030 to the customer date 3/11/2030.
        Assert.Equal({7, 70D, 140D, 10, old}, New Object() {n.fldLastYearHours, n.fldLastYearCost, n.fldLastYearFee, n.fldLastYearDeliveryDifference, n.fldLastYearProjectID})
        Dim s = Staff([new]).Single
        Assert.Equal({31, 4.0, 60D}, New Object() {s.fldEmployeeID, s.fldStaffBudgetHours, s.fldStaffRate})
        Dim r = Db().tblProjectRates.Single(Function(x) x.fldProjectID = [new])
        Assert.Equal({31, 2, 65.0, 90.0}, New Object() {r.fldEmployeeID, r.fldWorkCodeID, r.fldStaffRate, r.fldClientRate})
    End Sub

    <Fact>
    Public Sub MyCompanyInfoLoadsCompanyZero()
        Using d = Db()
            ' The payment text is written first so the loaded object can be checked against a
            ' known value.
            d.tblMyCompanyInfos.Single(Function(x) x.fldCompanyID = 0).fldInvoiceDefaultPaymentDesc = "Payment received" : d.SubmitChanges()
        End Using
        Dim c As New MyCompanyInfo(0)
        Assert.Equal(6S, c.fldPeriodEndingWeekDay.Value)
        Assert.Equal(1, c.fldPayPeriodID.Value)
        Assert.Equal("Payment received", c.fldInvoiceDefaultPaymentDesc)
    End Sub

    <Fact>
    Public Sub ValidateTimeTakesGoodTextAndKeepsTheOldTimeOnBadText()
        Dim tc As New TimeCard
        ' Assigning text sets StartTime through the string property; 2:30 PM reads as 14:30.
        tc.StartTimeString = "2:30 PM"
        Assert.Equal(New TimeSpan(14, 30, 0), tc.StartTime.TimeOfDay)
        ' Unparsable text leaves the earlier time in place instead of clearing it or throwing.
        tc.StartTimeString = "not a time"
        Assert.Equal(New TimeSpan(14, 30, 0), tc.StartTime.TimeOfDay)
    End Sub
End Class
