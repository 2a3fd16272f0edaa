Imports System.Data
Imports System.Data.SqlClient
Imports System.Reflection
Imports Microsoft.Win32

''' <summary>
''' Test plumbing: registry and rows of this run, the Timer program's own controls and components,
''' a message pump, and an answerer for the modal message boxes the program shows.
''' </summary>
Friend Module Kit

    Friend ReadOnly Stamp As String = (Date.Now.Ticks \ 10000 Mod 100000000).ToString
    Friend EmployeeID As Integer
    Friend ReadOnly OfficePort As Integer = 20000 + CInt(Date.Now.Ticks \ 10000 Mod 20000)
    Friend ReadOnly SendPort As Integer = OfficePort + 20000

    ''' <summary>Registry values and an employee of its own (with its PortConfig row), once per run.</summary>
    Sub New()
        Dim key = Registry.CurrentUser.CreateSubKey("Software\Dormetro\SecAttr")
        key.SetValue("SQLServer", "127.0.0.1,14330")
        key.SetValue("Instance", "STANDIN")
        key.SetValue("Database", "OfficeToolsPro")
        key.SetValue("SQLUser", "sa")
        key.SetValue("SQLPass", "standin")
        EmployeeID = CInt(Sql("INSERT INTO tblEmployees (fldCompanyID, fldCurrent, fldFirstName, fldLastName) VALUES (0, 1, 'Timer', @p0); SELECT SCOPE_IDENTITY()", Stamp))
        key.SetValue("EmployeeID", EmployeeID.ToString)
        Sql("INSERT INTO PortConfig (EmployeeID, otReceivePort, emSendPort) VALUES (@p0, @p1, @p2)", EmployeeID, OfficePort, SendPort)
    End Sub

    Friend Function Table(text As String, ParamArray values() As Object) As DataTable
        Using cn As New SqlConnection("Data Source=127.0.0.1,14330;Initial Catalog=OfficeToolsPro;User ID=sa;Password=standin"), cmd As New SqlCommand(text, cn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Dim dt As New DataTable
            cn.Open()
            dt.Load(cmd.ExecuteReader())
            Return dt
        End Using
    End Function

    Friend Function Sql(text As String, ParamArray values() As Object) As Object
        Dim dt = Table(text, values)
        Return If(dt.Rows.Count > 0, dt.Rows(0)(0), Nothing)
    End Function

    Friend Function NewContact(name As String) As Integer
        Return CInt(Sql("INSERT INTO tblContacts (fldCompanyID, fldCompanyName, fldCurrent) VALUES (0, @p0, 1); SELECT SCOPE_IDENTITY()", name & " " & Stamp))
    End Function

    Friend Function NewWorkCode(desc As String) As Integer
        Return CInt(Sql("INSERT INTO valTblWorkCodes (fldWorkCodeDesc, fldWorkCodeNumeric, fldWorkCodeNumericSort, fldCurrent, fldUnitPrice) VALUES (@p0, '9', '9', 1, 100); SELECT SCOPE_IDENTITY()", desc & " " & Stamp))
    End Function

    Friend Function NewProject(contactID As Integer, desc As String, completed As Boolean) As Integer
        Dim descID = CInt(Sql("INSERT INTO valTblProjectDescriptions (fldProjectDescription, fldCurrent) VALUES (@p0, 1); SELECT SCOPE_IDENTITY()", desc))
        Return CInt(Sql("INSERT INTO tblProject (fldProjectContactID, fldProjectDescriptionID, fldProjectYear, fldProjectCompleted) VALUES (@p0, @p1, 2026, @p2); SELECT SCOPE_IDENTITY()", contactID, descID, completed))
    End Function

    ''' <summary>Company setting in the row tblMyCompanyInfo keeps for company 0.</summary>
    Friend Sub Setting(column As String, value As Boolean)
        Sql("UPDATE tblMyCompanyInfo SET " & column & " = @p0 WHERE fldCompanyID = 0", value)
    End Sub

    Friend Function Cards(contactID As Integer) As DataTable
        Return Table("SELECT * FROM tblTimeCard WHERE fldTimeCardContactID = @p0 ORDER BY fldTimeCardID", contactID)
    End Function

    ''' <summary>Command line as My.Application.CommandLineArgs gives it to GetValues.</summary>
    Friend Sub Args(ParamArray values() As String)
        Dim app = GetType(TimerForm).Assembly.GetType("Timer.My.MyProject").GetProperty("Application", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        GetType(ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(app, New ObjectModel.ReadOnlyCollection(Of String)(values))
    End Sub

    ''' <summary>Shows a TimerForm and lets its load timers run (GetValues and the port set-up).</summary>
    Friend Function OpenTimer(ParamArray values() As String) As TimerForm
        Args(values)
        Dim f As New TimerForm
        f.Show()
        Pump(1600)
        Return f
    End Function

    Friend Function Ctl(Of T As Control)(parent As Control, name As String) As T
        Return DirectCast(parent.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>A designer member that is no control (menu items, tray icon, timers).</summary>
    Friend Function Part(Of T)(owner As Object, name As String) As T
        Return DirectCast(owner.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(owner), T)
    End Function

    Friend Sub Pump(ms As Integer, Optional until As Func(Of Boolean) = Nothing)
        Dim endAt = Date.Now.AddMilliseconds(ms)
        Do While Date.Now < endAt AndAlso (until Is Nothing OrElse Not until())
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Selects the work code and contact (and project, if given) in the form's combos.</summary>
    Friend Sub Choose(f As TimerForm, contactID As Integer, workCodeID As Integer, Optional projectID As Integer = 0)
        Ctl(Of ComboBox)(f, "cboContact").SelectedValue = contactID
        Ctl(Of ComboBox)(f, "cboWorkCode").SelectedValue = workCodeID
        If projectID <> 0 Then
            f.GetProjects()
            Ctl(Of ComboBox)(f, "cboProject").SelectedValue = projectID
        End If
    End Sub

    ''' <summary>One start/pause pair on the timer button, with the notes typed while it runs.</summary>
    Friend Sub Segment(f As TimerForm, Optional notes As String = "")
        Ctl(Of Button)(f, "TimerButton").PerformClick()
        Ctl(Of RichTextBox)(f, "txtNotes").Text = notes
        Ctl(Of Button)(f, "TimerButton").PerformClick()
    End Sub

    Friend ReadOnly Messages As New List(Of String)
    Private ReadOnly Answers As New Queue(Of String)
    <ThreadStatic> Private Answerer As System.Windows.Forms.Timer

    ''' <summary>
    ''' Queues the buttons ("Yes", "No", "OK") to press on the next message boxes. The boxes are
    ''' modal, so a timer on this thread finds each one, records its text and presses the button.
    ''' </summary>
    Friend Sub Answer(ParamArray buttons() As String)
        Array.ForEach(buttons, AddressOf Answers.Enqueue)
        If Answerer Is Nothing Then
            Answerer = New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler Answerer.Tick, AddressOf PressAnswer
            Answerer.Start()
        End If
    End Sub

    Private Sub PressAnswer(sender As Object, e As EventArgs)
        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name = "MessageBoxForm" AndAlso x.Visible).ToList()
            Messages.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
            Dim wanted = If(Answers.Count > 0, Answers.Dequeue(), "OK")
            Dim buttons = box.Controls.OfType(Of Button)().ToList()
            Dim b = buttons.FirstOrDefault(Function(x) x.Text.Replace("&", "") = wanted)
            If b Is Nothing Then b = buttons.First()
            b.PerformClick()
        Next
    End Sub

End Module
