''' <summary>
''' Moves time, cost and budget figures between time cards, project staff assignments and projects
''' through a LINQ to SQL data context that each method creates from Utility.GetSQLConnectionString.
''' PushTimeCardTimeToStaff rolls time card hours into each staff row's actual hours and dollars.
''' PushStaffActualToProject then rolls those staff actuals, plus expenses, into the project row, so
''' the first should run before the second for current totals. PushBudgetToNewProject stores an old
''' project's actuals as a new project's last-year figures. The three Copy methods carry budgets,
''' staff budget rows and rate rows from an old project ID to a new one, and every method writes
''' through SubmitChanges.
''' </summary>
Public Class ProjectBudgetInfo
#Region "Functions:  Push TimeCard time to project staff"

    ''' <summary>
    ''' Results are keyed by employee: each employee with time cards on the project gets one staff
    ''' row, created when missing, and then staff rows for employees without time cards are zeroed.
    ''' Two SubmitChanges calls separate these phases.
    ''' </summary>
    Public Sub PushTimeCardTimeToStaff(ByVal ProjectID As Integer)
        'Description:   Function works with project budget page's push time card button.
        '               time card time is summarized and loaded into staff actual table
        '               for 29000 jobs

        'Date Created:  11/13/2007

        'Used by:       Division by division project budget page

        Dim dbOBJ As New OfficeToolsDataContext(Utility.GetSQLConnectionString())

        ' Groups the project's time cards per employee; fldTimeSum is the employee's total hours
        ' across all cards, and the rate and work code come from the first card in each group.
        Dim ts = From tc In dbOBJ.tblTimeCards _
                Where tc.fldTimeCardProjectID = ProjectID _
                Group tc By tc.fldTimeCardEmployeeID Into fldTimeSum = Sum(tc.fldTimeCardTotalTime), StaffRate = First(CBool(tc.fldTimeCardStaffRate)), WorkCodeID = First(CBool(tc.fldTimeCardWorkCodeID))

        'Modified Date: 03/02/2010

        Dim rateOfStaff As tblProjectAssignStaff
        Dim newrateRec As Boolean = False
        Dim tsUpdate As Boolean = False
        Dim aStaff As tblProjectAssignStaff

        ' This query is deferred, so each Count and For Each runs it again. The zeroing loop after
        ' the first SubmitChanges therefore also sees the rows inserted before that submit.
        Dim projStaff = (From ps In dbOBJ.tblProjectAssignStaffs Where ps.fldProjectID = ProjectID)

        ' Finds this employee's staff row by a linear scan. A match is updated in place and is
        ' already tracked by the context, while no match creates a new row flagged for insertion.
        For Each t In ts
            rateOfStaff = Nothing
            If projStaff.Count > 0 Then
                For Each s In projStaff
                    If s.fldEmployeeID = t.fldTimeCardEmployeeID Then
                        rateOfStaff = s
                        newrateRec = False
                        Exit For
                    End If
                Next
                If rateOfStaff Is Nothing Then
                    rateOfStaff = New tblProjectAssignStaff
                    rateOfStaff.fldEmployeeID = t.fldTimeCardEmployeeID
                    rateOfStaff.fldProjectID = ProjectID
                    newrateRec = True
                End If
            Else
                rateOfStaff = New tblProjectAssignStaff
                rateOfStaff.fldEmployeeID = t.fldTimeCardEmployeeID
                rateOfStaff.fldProjectID = ProjectID
                newrateRec = True
            End If

            ' Actual dollars are hours times a rate: the card's staff rate when present and
            ' nonzero, otherwise the rate Utility.FindStaffRate returns for the work code,
            ' employee and project. For example, 12.5 hours at a rate of 40 gives 500.
            rateOfStaff.fldStaffActualHours = t.fldTimeSum
            If t.StaffRate Is Nothing Then
                rateOfStaff.fldStaffActualDollars = CType((Utility.FindStaffRate(CInt(t.WorkCodeID.fldTimeCardWorkCodeID), CInt(t.fldTimeCardEmployeeID), ProjectID) * (t.fldTimeSum)), Decimal?)
            Else

                If t.StaffRate.fldTimeCardStaffRate = 0 Then
                    rateOfStaff.fldStaffActualDollars = CType((Utility.FindStaffRate(CInt(t.WorkCodeID.fldTimeCardWorkCodeID), CInt(t.fldTimeCardEmployeeID), ProjectID) * (t.fldTimeSum)), Decimal?)
                Else
                    rateOfStaff.fldStaffActualDollars = CType((t.fldTimeSum) * (t.StaffRate.fldTimeCardStaffRate), Decimal?)
                End If
            End If

            ' Only new rows need InsertOnSubmit; existing rows were loaded through the context, so
            ' SubmitChanges saves their changed fields without it.
            If newrateRec = True Then
                dbOBJ.tblProjectAssignStaffs.InsertOnSubmit(rateOfStaff)
            End If

        Next

        ' Submitting here writes the new rows before the zeroing pass, so the re-run staff query
        ' includes them; each of them matches a time card employee and keeps its values.
        Call dbOBJ.SubmitChanges()

        '30.Set actual hours and dollars to zero where staff not worked on the project 
        '10/26/2009
        '******************************
        For Each aStaff In projStaff
            ' An employee with no grouped time cards gets zero hours and dollars, so actuals from
            ' earlier pushes do not linger. With staff for employees 5 and 7 and time cards only
            ' for 5, employee 7 is zeroed. tsUpdate is reset after each match so the next staff
            ' row starts unmatched.
            If ts.Count > 0 Then
                For Each s In ts
                    If s.fldTimeCardEmployeeID = aStaff.fldEmployeeID Then
                        tsUpdate = True
                        Exit For
                    End If
                Next
                If Not tsUpdate Then
                    aStaff.fldStaffActualHours = 0.0
                    aStaff.fldStaffActualDollars = 0
                Else
                    tsUpdate = False
                End If
            Else
                aStaff.fldStaffActualHours = 0.0
                aStaff.fldStaffActualDollars = 0
            End If
        Next
        Call dbOBJ.SubmitChanges()
    End Sub
#End Region

    ''' <summary>
    ''' Sets the project's actual hours to the staff actual hour total, its actual dollars to the
    ''' staff actual dollar total plus expenses on non-billable time cards, and its actual retail
    ''' dollars to the billable value of its time cards.
    ''' </summary>
    Public Sub PushStaffActualToProject(ByVal ProjectID As Integer)
        'Description:   Function works with project budget page's push staff actual button.
        '               push staff actual dollars into project actual to total dollars

        'Date Created:  11/13/2007

        'Used by:       Division by division project budget page

        Dim dbOBJ As New OfficeToolsDataContext(Utility.GetSQLConnectionString())

        ' Grouping by the filtered project ID yields at most one group, so the outer loop runs
        ' once. When the project has no staff rows it does not run at all, and the project is left
        ' unchanged.
        Dim staffTotals = From z In dbOBJ.tblProjectAssignStaffs _
                Where z.fldProjectID = ProjectID _
                Group z By z.fldProjectID Into fldBudgetDollarsSum = Sum(z.fldStaffBudgetDollars), fldBudgetHoursSum = Sum(z.fldStaffBudgetHours), fldActualHoursSum = Sum(z.fldStaffActualHours), fldActualDollarsSum = Sum(z.fldStaffActualDollars)

        ' Billable expenses are summed per time card for all projects. nonBillableCardExpense
        ' narrows them to this project's non-billable time cards and adds them into one total.
        Dim billableExpenseByCard = From ep In dbOBJ.tblTimeCardExpenses _
                 Where ep.fldTCExpenseBillable = True _
                 Group ep By ep.fldTCExpenseTimeCardID Into fldTCExpenseAmount = Sum(ep.fldTCExpenseAmount)

        Dim nonBillableCardExpense = From u In dbOBJ.tblTimeCards _
                 Join eq In billableExpenseByCard On u.fldTimeCardID Equals eq.fldTCExpenseTimeCardID _
                 Where u.fldTimeCardBillable = False And u.fldTimeCardProjectID = ProjectID _
                 Group By u.fldTimeCardProjectID Into SumOffldTCExpenseAmount = Sum(eq.fldTCExpenseAmount)

        'Modified 3.30.2011
        If ProjectID = Nothing Then
            ' For an Integer, Nothing is 0, so project ID 0 ends here; the queries above are
            ' deferred and have not run yet.
            Exit Sub
        End If

        Dim p = From p1 In dbOBJ.tblProjects Where p1.fldProjectID = ProjectID

        For Each s In staffTotals
            If p.Count > 0 Then
                For Each p1 In p
                    p1.fldProjectActualHours = s.fldActualHoursSum
                    ' Only the first expense group is used, and there is at most one because the
                    ' grouping key is the single project ID. For example, 1000 in staff dollars
                    ' plus 150 in expenses gives 1150.
                    If nonBillableCardExpense.Count > 0 Then
                        For Each expenseSum In nonBillableCardExpense
                            p1.fldProjectActualDollars = s.fldActualDollarsSum + expenseSum.SumOffldTCExpenseAmount
                            Exit For
                        Next
                    Else
                        p1.fldProjectActualDollars = s.fldActualDollarsSum
                    End If

                    'Update ActualRetailDollars
                    Dim total = (From t In dbOBJ.tblTimeCards Where t.fldTimeCardProjectID = ProjectID)
                    ' Retail dollars sum billable rate times billable time over every time card on
                    ' the project; 10 hours at 50 and 4 hours at 75 give 800.
                    Dim dollars As Double = 0
                    For Each row In total
                        dollars += CDbl(row.fldTimeCardBillableRate * row.fldTimeCardBillableTime)
                    Next

                    p1.fldActualRetailDollars = CType(dollars, Decimal?)
                    ' Saves once for each matching project row.
                    Call dbOBJ.SubmitChanges()
                Next
            End If
        Next
    End Sub

#Region "Functions:  Push previous year's data to the following year "
    ''' <summary>
    ''' Copies the old project's actual hours, cost and retail fee into the new project's last-year
    ''' fields and records the old ID; the row updated is the last one matched by NewProjectID.
    ''' </summary>
    Public Sub PushBudgetToNewProject(ByVal OldProjectID As Integer, ByVal NewProjectID As Integer)
        'Date Created:  11/13/2007

        'Used by:       Division by division project budget page

        Dim dbOBJ As New OfficeToolsDataContext(Utility.GetSQLConnectionString())

        Dim d = From d1 In dbOBJ.tblProjects _
                Where d1.fldProjectID = OldProjectID _
                Select d1.fldProjectActualHours, d1.fldProjectActualDollars, d1.fldActualRetailDollars, d1.fldProjectCustDate, d1.fldPromisedDate

        Dim e = From c In dbOBJ.tblProjects Where c.fldProjectID = NewProjectID

        Dim newProject As tblProject
        Dim promisedDate As Date
        Dim custDate As Date

        For Each c In e
            newProject = c
        Next

        For Each row In d
            ' Actual hours are rounded to an Integer for the last-year hours field.
            newProject.fldLastYearHours = CType(row.fldProjectActualHours, Integer?)
            newProject.fldLastYearCost = row.fldProjectActualDollars
            newProject.fldLastYearFee = row.fldActualRetailDollars
            ' This is the number of days from the promised date to the customer date. It is
            ' negative when the customer date is earlier, and left unset when either date is.
            If row.fldPromisedDate.HasValue And row.fldProjectCustDate.HasValue Then
                promisedDate = CDate(row.fldPromisedDate)
                custDate = CDate(row.fldProjectCustDate)
                ' A customer date three days after the promised date gives 3.
                newProject.fldLastYearDeliveryDifference = CInt(DateDiff(DateInterval.Day, promisedDate, custDate))
            End If
            newProject.fldLastYearProjectID = OldProjectID
        Next
        Call dbOBJ.SubmitChanges()

    End Sub
#End Region

#Region "Functions:  Push previous year's data to the following year "
    ''' <summary>
    ''' Overwrites the new project's budget hours, budget dollars and estimated retail dollars with
    ''' the old project's values; its other fields stay as they are.
    ''' </summary>
    Sub CopyProjectBudget(ByVal OldProjectID As Integer, ByVal NewProjectID As Integer)

        Dim dbOBJ As New OfficeToolsDataContext(Utility.GetSQLConnectionString())

        Dim d = From d1 In dbOBJ.tblProjects _
                Where d1.fldProjectID = OldProjectID _
                Select d1.fldProjectBudgetHours, d1.fldProjectBudgetDollars, d1.fldEstimateRetailDollars

        Dim e = From c In dbOBJ.tblProjects Where c.fldProjectID = NewProjectID

        Dim newProject As New tblProject

        For Each c In e
            newProject = c
        Next

        For Each row In d
            newProject.fldProjectBudgetHours = row.fldProjectBudgetHours
            newProject.fldProjectBudgetDollars = row.fldProjectBudgetDollars
            newProject.fldEstimateRetailDollars = row.fldEstimateRetailDollars

            Call dbOBJ.SubmitChanges()
        Next

    End Sub

    ''' <summary>
    ''' Inserts a copy of each of the old project's staff rows under the new project ID, carrying
    ''' budget, estimate, employee and rate but not actual hours or dollars. Nothing checks for
    ''' existing rows, so calling it twice adds a second set.
    ''' </summary>
    Sub CopyProjectStaffBudget(ByVal OldProjectID As Integer, ByVal NewProjectID As Integer)

        Dim dbOBJ As New OfficeToolsDataContext(Utility.GetSQLConnectionString())

        Dim d = From p1 In dbOBJ.tblProjectAssignStaffs _
                Where p1.fldProjectID = OldProjectID _
                Select p1.fldStaffBudgetHours, p1.fldStaffBudgetDollars, p1.fldEstimateRetailDollars, fldEmployeeID = p1.fldEmployeeID, p1.fldStaffRate

        Dim StaffRecord As New tblProjectAssignStaff

        For Each row In d
            ' Each row gets its own new object, so each InsertOnSubmit adds a separate record.
            StaffRecord = New tblProjectAssignStaff
            StaffRecord.fldProjectID = NewProjectID
            StaffRecord.fldStaffBudgetHours = row.fldStaffBudgetHours
            StaffRecord.fldStaffBudgetDollars = row.fldStaffBudgetDollars
            StaffRecord.fldEstimateRetailDollars = row.fldEstimateRetailDollars
            StaffRecord.fldEmployeeID = row.fldEmployeeID
            StaffRecord.fldStaffRate = row.fldStaffRate

            dbOBJ.tblProjectAssignStaffs.InsertOnSubmit(StaffRecord)
            ' Each inserted row is submitted on its own, so a failure partway leaves the earlier
            ' rows saved.
            Call dbOBJ.SubmitChanges()
        Next

    End Sub

    ''' <summary>
    ''' Duplicates the old project's rate rows for each employee and work code under the new project
    ''' ID, keeping staff and client rates; as with the staff copy, repeated calls add repeated
    ''' rows.
    ''' </summary>
    Sub CopyProjectStaffRates(ByVal OldProjectID As Integer, ByVal NewProjectID As Integer)

        Dim dbOBJ As New OfficeToolsDataContext(Utility.GetSQLConnectionString())

        Dim d = From r1 In dbOBJ.tblProjectRates _
               Where r1.fldProjectID = OldProjectID _
               Select fldEmployeeID = r1.fldEmployeeID, fldWorkCodeID = r1.fldWorkCodeID, r1.fldStaffRate, r1.fldClientRate, fldProjectID = r1.fldProjectID

        Dim ratesRecord As New tblProjectRate

        For Each row In d
            ratesRecord = New tblProjectRate
            ' The fldProjectID selected from the old row is not used; NewProjectID takes its
            ' place.
            ratesRecord.fldProjectID = NewProjectID
            ratesRecord.fldEmployeeID = row.fldEmployeeID
            ratesRecord.fldWorkCodeID = row.fldWorkCodeID
            ratesRecord.fldStaffRate = row.fldStaffRate
            ratesRecord.fldClientRate = row.fldClientRate

            dbOBJ.tblProjectRates.InsertOnSubmit(ratesRecord)
            Call dbOBJ.SubmitChanges()
        Next

    End Sub

#End Region

End Class
