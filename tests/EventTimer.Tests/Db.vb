Imports System.Data.SqlClient
Imports Microsoft.Win32

''' <summary>
''' The tests' own rows, made through the SQL Server stand-in as the program reaches it: one
''' employee with its ports, one contact, work code, project description and project.
''' </summary>
Module Db
    ''' <summary>
    ''' Time-of-day tag down to milliseconds: 14:05:09.123 gives "ET140509123". It is appended to
    ''' names so this run's rows can be told apart.
    ''' </summary>
    Public ReadOnly Tag As String = "ET" & Date.Now.ToString("HHmmssfff")
    ''' <summary>
    ''' Filled by Setup, then read by every Jobs test.
    ''' </summary>
    Public EmployeeID, ContactID, WorkCodeID, DescID, ProjectID, StatusDescID, NextDescID As Integer
    ''' <summary>
    ''' Milliseconds 0 to 999 map to even ports 27000 to 28998; millisecond 500 gives 28000, with
    ''' the send port one above at 28001.
    ''' </summary>
    Public ReceivePort As Integer = 27000 + Date.Now.Millisecond * 2
    ''' <summary>
    ''' Each Jobs instance calls Setup, but Ready makes the rows and registry values get written
    ''' only once per process.
    ''' </summary>
    Private Ready As Boolean

    Sub Setup()
        If Ready Then Return
        ' The registry values point the program under test at the same database that Scalar and
        ' Row connect to.
        Dim k = Registry.CurrentUser.CreateSubKey("Software\Dormetro\SecAttr")
        k.SetValue("SQLServer", "127.0.0.1,14330") : k.SetValue("Instance", "STANDIN")
        k.SetValue("Database", "OfficeToolsPro") : k.SetValue("SQLUser", "sa") : k.SetValue("SQLPass", "standin")
        ' The employee is made first so its ID can be written to the registry and used by the port
        ' row and the projects.
        EmployeeID = Insert("INSERT INTO tblEmployees (fldFirstName, fldLastName, FullName, fldCompanyID, fldCurrent) VALUES ('Eve', @p0, @p1, 0, 1)", Tag, "Eve " & Tag)
        k.SetValue("EmployeeID", EmployeeID.ToString)
        ' Exec is used because no identity is needed from the port row.
        Exec("INSERT INTO PortConfig (EmployeeID, otReceivePort, emSendPort) VALUES (@p0, @p1, @p2)", EmployeeID, ReceivePort, ReceivePort + 1)
        ContactID = Insert("INSERT INTO tblContacts (fldCompanyName, fldCompanyID, fldCurrent) VALUES (@p0, 0, 1)", "Acme " & Tag)
        WorkCodeID = Insert("INSERT INTO valTblWorkCodes (fldWorkCodeDesc, fldWorkCodeNumeric, fldUnitPrice, fldCurrent) VALUES (@p0, '100', 80, 1)", "Audit " & Tag)
        ' This description uses status groups; its statuses are linked at 426.
        DescID = Insert("INSERT INTO valTblProjectDescriptions (fldProjectDescription, fldProjectStatusOptionsSource, fldProjectUseStatusGroups) VALUES (@p0, 1, 1)", "Tax " & Tag)
        ' Status 1 is the one the assignment groups leave out; a fresh database gives it to the first row.
        Exec("INSERT INTO valTblProjectStatuses (fldProjectStatusDesc, fldCurrent, fldSortOrder) SELECT 'Received', 1, 0 WHERE NOT EXISTS (SELECT 1 FROM valTblProjectStatuses)")
        ' Sort order 1 makes Prepare the first assignment; Review, with sort order 2, is the next
        ' one that PostNewStatus posts.
        StatusDescID = Insert("INSERT INTO valTblProjectStatuses (fldProjectStatusDesc, fldCurrent, fldSortOrder) VALUES (@p0, 1, 1)", "Prepare " & Tag)
        NextDescID = Insert("INSERT INTO valTblProjectStatuses (fldProjectStatusDesc, fldCurrent, fldSortOrder) VALUES (@p0, 1, 2)", "Review " & Tag)
        ' One statement adds both links and reuses @p0 for the description in each row.
        Exec("INSERT INTO tblProjectDescriptionStatusRelationships (fldProjectDescriptionID, fldProjectStatusID, fldSortOrder) VALUES (@p0, @p1, 1), (@p0, @p2, 2)", DescID, StatusDescID, NextDescID)
        ' A shared project for the tests that don't make one of their own.
        ProjectID = NewProject()
        Ready = True
    End Sub

    Function NewProject() As Integer
        ' Each call makes another open project for this year, with the test contact, description
        ' and employee.
        Return Insert("INSERT INTO tblProject (fldProjectContactID, fldProjectDescriptionID, fldProjectYear, fldProjectEmployeeID, fldProjectCompleted) VALUES (@p0, @p1, @p2, @p3, 0)", ContactID, DescID, Date.Today.Year, EmployeeID)
    End Function

    ''' <summary>An open assignment of the project for the tests' employee.</summary>
    Function NewAssignment(project As Integer) As Integer
        ' An assignment is a Prepare status row, not completed, for the tests' employee; the
        ' relation row then ties it to the project.
        Dim id = Insert("INSERT INTO tblProjectStatus (fldStatusDescriptionID, fldStatusEmployeeID, fldStatusCompleted) VALUES (@p0, @p1, 0)", StatusDescID, EmployeeID)
        Exec("INSERT INTO tblProjectStatusRelation (fldProjectID, fldProjectStatusID) VALUES (@p0, @p1)", project, id)
        Return id
    End Function

    Function Insert(sql As String, ParamArray values() As Object) As Integer
        ' The identity select runs in the same batch as the insert, so ExecuteScalar returns the
        ' new row's ID.
        Return CInt(Scalar(sql & "; SELECT CAST(SCOPE_IDENTITY() AS int)", values))
    End Function

    Sub Exec(sql As String, ParamArray values() As Object)
        ' ExecuteScalar's result is discarded; it is used only to run the statement.
        Scalar(sql, values)
    End Sub

    Function Scalar(sql As String, ParamArray values() As Object) As Object
        Using cn As New SqlConnection("Data Source=127.0.0.1,14330;Initial Catalog=OfficeToolsPro;User ID=sa;Password=standin"), cmd As New SqlCommand(sql, cn)
            For i = 0 To values.Length - 1
                ' Parameters are positional: values(0) is @p0, values(1) is @p1, and so on. The
                ' SQL may use one of them several times.
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Function Row(sql As String, ParamArray values() As Object) As DataRow
        Dim t As New DataTable
        Using cn As New SqlConnection("Data Source=127.0.0.1,14330;Initial Catalog=OfficeToolsPro;User ID=sa;Password=standin"), cmd As New SqlCommand(sql, cn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Dim a As New SqlDataAdapter(cmd) : a.Fill(t)
        End Using
        ' Rows(0) throws when the query matched no row, so a missing row fails the test here.
        Return t.Rows(0)
    End Function
End Module
