Partial Class CreateProject
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateProject))
        Me.Tabs = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.ProjectAlias = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtFYE = New System.Windows.Forms.TextBox
        Me.ReceivedDate = New System.Windows.Forms.DateTimePicker
        Me.ActivityListValue = New System.Windows.Forms.TextBox
        Me.PopupValue = New System.Windows.Forms.TextBox
        Me.ActivityListUnits = New System.Windows.Forms.ComboBox
        Me.PopupUnits = New System.Windows.Forms.ComboBox
        Me.chkMarkReceived = New System.Windows.Forms.CheckBox
        Me.chkActivityListOn = New System.Windows.Forms.CheckBox
        Me.chkPopupOn = New System.Windows.Forms.CheckBox
        Me.ProjectYear = New System.Windows.Forms.DateTimePicker
        Me.WorkCodeCombo = New System.Windows.Forms.ComboBox
        Me.ProjectManagerCombo = New System.Windows.Forms.ComboBox
        Me.ProjectDescCombo = New System.Windows.Forms.ComboBox
        Me.Extention2DueDate = New System.Windows.Forms.DateTimePicker
        Me.Extention1DueDate = New System.Windows.Forms.DateTimePicker
        Me.DueDate = New System.Windows.Forms.DateTimePicker
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.EstimateTaskListUnits = New System.Windows.Forms.ComboBox
        Me.EstimatePopupUnits = New System.Windows.Forms.ComboBox
        Me.EstimateTaskListValue = New System.Windows.Forms.TextBox
        Me.EstimatePopupValue = New System.Windows.Forms.TextBox
        Me.Estimate4thQuarterDueDate = New System.Windows.Forms.DateTimePicker
        Me.Estimate3rdQuarterDueDate = New System.Windows.Forms.DateTimePicker
        Me.Estimate2ndQuarterDueDate = New System.Windows.Forms.DateTimePicker
        Me.Estimate1stQuarterDueDate = New System.Windows.Forms.DateTimePicker
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.EstimateTaskListOn = New System.Windows.Forms.CheckBox
        Me.EstimatePopupOn = New System.Windows.Forms.CheckBox
        Me.EstimatesCheck = New System.Windows.Forms.CheckBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label22 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.InitialAssignmentActualTime = New System.Windows.Forms.TextBox
        Me.InitialAssignmentEstimatedTime = New System.Windows.Forms.TextBox
        Me.ScanCopy = New System.Windows.Forms.CheckBox
        Me.InitialAssignmentNotes = New LinqLayer.SpellCheckTextBox
        Me.InitialAssignmentLocation = New System.Windows.Forms.ComboBox
        Me.InitialAssignmentEmployee = New System.Windows.Forms.ComboBox
        Me.InitialAssignment = New System.Windows.Forms.ComboBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Label29 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.ProjectStatusUnprocessedTaskListValue = New System.Windows.Forms.TextBox
        Me.ProjectStatusUnprocessedPopupValue = New System.Windows.Forms.TextBox
        Me.ProjectStatusUnprocessedTaskListUnits = New System.Windows.Forms.ComboBox
        Me.ProjectStatusUnprocessedPopupUnit = New System.Windows.Forms.ComboBox
        Me.ProjectStatusUnprocessedTaskListOn = New System.Windows.Forms.CheckBox
        Me.ProjectStatusUnprocessedPopupOn = New System.Windows.Forms.CheckBox
        Me.ProjectStatusNotUnprocessedTaskListOn = New System.Windows.Forms.CheckBox
        Me.ProjectStatusNotUnprocessedPopupOn = New System.Windows.Forms.CheckBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.ActivityListRedPriceStaff = New System.Windows.Forms.ComboBox
        Me.PopupReminderRedPriceStaff = New System.Windows.Forms.ComboBox
        Me.ActivityListYellowPriceStaff = New System.Windows.Forms.ComboBox
        Me.PopupReminderYellowPriceStaff = New System.Windows.Forms.ComboBox
        Me.ActivityListYellowCostStaff = New System.Windows.Forms.ComboBox
        Me.PopupReminderRedCostStaff = New System.Windows.Forms.ComboBox
        Me.ActivityListRedCostStaff = New System.Windows.Forms.ComboBox
        Me.PopupReminderYellowCostStaff = New System.Windows.Forms.ComboBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.PopupReminderRedPrice = New System.Windows.Forms.TextBox
        Me.ActivityListRedPrice = New System.Windows.Forms.TextBox
        Me.ActivityListRedDelivery = New System.Windows.Forms.TextBox
        Me.PopupReminderRedDelivery = New System.Windows.Forms.TextBox
        Me.PopupReminderYellowHours = New System.Windows.Forms.TextBox
        Me.PopupReminderYellowDelivery = New System.Windows.Forms.TextBox
        Me.ActivityListRedCost = New System.Windows.Forms.TextBox
        Me.PopupReminderRedCost = New System.Windows.Forms.TextBox
        Me.ActivityListRedHours = New System.Windows.Forms.TextBox
        Me.PopupReminderRedHours = New System.Windows.Forms.TextBox
        Me.ActivityListYellowPrice = New System.Windows.Forms.TextBox
        Me.PopupReminderYellowPrice = New System.Windows.Forms.TextBox
        Me.ActivityListYellowDelivery = New System.Windows.Forms.TextBox
        Me.ActivityListYellowCost = New System.Windows.Forms.TextBox
        Me.ActivityListYellowHours = New System.Windows.Forms.TextBox
        Me.PopupReminderYellowCost = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.ActivityListRed = New System.Windows.Forms.CheckBox
        Me.PopupReminderRed = New System.Windows.Forms.CheckBox
        Me.ActivityListYellow = New System.Windows.Forms.CheckBox
        Me.PopupReminderYellow = New System.Windows.Forms.CheckBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.ProjectDescLabel = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.CancelButton = New System.Windows.Forms.Button
        Me.CreateButton = New System.Windows.Forms.Button
        Me.Tabs.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tabs
        '
        Me.Tabs.Controls.Add(Me.TabPage1)
        Me.Tabs.Controls.Add(Me.TabPage2)
        Me.Tabs.Controls.Add(Me.TabPage3)
        Me.Tabs.Controls.Add(Me.TabPage4)
        Me.Tabs.Controls.Add(Me.TabPage5)
        Me.Tabs.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabs.Location = New System.Drawing.Point(22, 51)
        Me.Tabs.Name = "Tabs"
        Me.Tabs.SelectedIndex = 0
        Me.Tabs.Size = New System.Drawing.Size(551, 257)
        Me.Tabs.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.Tabs.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ProjectAlias)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txtFYE)
        Me.TabPage1.Controls.Add(Me.ReceivedDate)
        Me.TabPage1.Controls.Add(Me.ActivityListValue)
        Me.TabPage1.Controls.Add(Me.PopupValue)
        Me.TabPage1.Controls.Add(Me.ActivityListUnits)
        Me.TabPage1.Controls.Add(Me.PopupUnits)
        Me.TabPage1.Controls.Add(Me.chkMarkReceived)
        Me.TabPage1.Controls.Add(Me.chkActivityListOn)
        Me.TabPage1.Controls.Add(Me.chkPopupOn)
        Me.TabPage1.Controls.Add(Me.ProjectYear)
        Me.TabPage1.Controls.Add(Me.WorkCodeCombo)
        Me.TabPage1.Controls.Add(Me.ProjectManagerCombo)
        Me.TabPage1.Controls.Add(Me.ProjectDescCombo)
        Me.TabPage1.Controls.Add(Me.Extention2DueDate)
        Me.TabPage1.Controls.Add(Me.Extention1DueDate)
        Me.TabPage1.Controls.Add(Me.DueDate)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(543, 231)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Project Details"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ProjectAlias
        '
        Me.ProjectAlias.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ProjectAlias.Location = New System.Drawing.Point(78, 117)
        Me.ProjectAlias.Name = "ProjectAlias"
        Me.ProjectAlias.Size = New System.Drawing.Size(399, 21)
        Me.ProjectAlias.TabIndex = 30
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(338, 66)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(87, 13)
        Me.Label13.TabIndex = 29
        Me.Label13.Text = "2nd Extension"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(342, 43)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(83, 13)
        Me.Label12.TabIndex = 28
        Me.Label12.Text = "1st Extension"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(364, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(61, 13)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = "Due Date"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(360, 169)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(103, 13)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "Before Due Date"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(360, 147)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(103, 13)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "Before Due Date"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(279, 202)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Received:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(180, 46)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(27, 13)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "FYE"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(42, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 13)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Alias"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(5, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Work Code"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(4, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Project Mgr"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(43, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Year"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(5, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Description"
        '
        'txtFYE
        '
        Me.txtFYE.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.txtFYE.Location = New System.Drawing.Point(212, 43)
        Me.txtFYE.Name = "txtFYE"
        Me.txtFYE.Size = New System.Drawing.Size(49, 21)
        Me.txtFYE.TabIndex = 17
        '
        'ReceivedDate
        '
        Me.ReceivedDate.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ReceivedDate.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.ReceivedDate.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.ReceivedDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.ReceivedDate.Location = New System.Drawing.Point(344, 198)
        Me.ReceivedDate.Name = "ReceivedDate"
        Me.ReceivedDate.Size = New System.Drawing.Size(93, 21)
        Me.ReceivedDate.TabIndex = 16
        '
        'ActivityListValue
        '
        Me.ActivityListValue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ActivityListValue.Location = New System.Drawing.Point(214, 167)
        Me.ActivityListValue.Name = "ActivityListValue"
        Me.ActivityListValue.Size = New System.Drawing.Size(49, 21)
        Me.ActivityListValue.TabIndex = 15
        '
        'PopupValue
        '
        Me.PopupValue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.PopupValue.Location = New System.Drawing.Point(214, 144)
        Me.PopupValue.Name = "PopupValue"
        Me.PopupValue.Size = New System.Drawing.Size(49, 21)
        Me.PopupValue.TabIndex = 14
        '
        'ActivityListUnits
        '
        Me.ActivityListUnits.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ActivityListUnits.FormattingEnabled = True
        Me.ActivityListUnits.Location = New System.Drawing.Point(265, 167)
        Me.ActivityListUnits.Name = "ActivityListUnits"
        Me.ActivityListUnits.Size = New System.Drawing.Size(89, 21)
        Me.ActivityListUnits.TabIndex = 13
        '
        'PopupUnits
        '
        Me.PopupUnits.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.PopupUnits.FormattingEnabled = True
        Me.PopupUnits.Location = New System.Drawing.Point(265, 144)
        Me.PopupUnits.Name = "PopupUnits"
        Me.PopupUnits.Size = New System.Drawing.Size(89, 21)
        Me.PopupUnits.TabIndex = 12
        '
        'chkMarkReceived
        '
        Me.chkMarkReceived.AutoSize = True
        Me.chkMarkReceived.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.chkMarkReceived.Location = New System.Drawing.Point(78, 202)
        Me.chkMarkReceived.Name = "chkMarkReceived"
        Me.chkMarkReceived.Size = New System.Drawing.Size(193, 17)
        Me.chkMarkReceived.TabIndex = 11
        Me.chkMarkReceived.Text = "Mark Project Received Today"
        Me.chkMarkReceived.UseVisualStyleBackColor = True
        '
        'chkActivityListOn
        '
        Me.chkActivityListOn.AutoSize = True
        Me.chkActivityListOn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.chkActivityListOn.Location = New System.Drawing.Point(78, 170)
        Me.chkActivityListOn.Name = "chkActivityListOn"
        Me.chkActivityListOn.Size = New System.Drawing.Size(132, 17)
        Me.chkActivityListOn.TabIndex = 10
        Me.chkActivityListOn.Text = "Add to Activity List"
        Me.chkActivityListOn.UseVisualStyleBackColor = True
        '
        'chkPopupOn
        '
        Me.chkPopupOn.AutoSize = True
        Me.chkPopupOn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.chkPopupOn.Location = New System.Drawing.Point(78, 147)
        Me.chkPopupOn.Name = "chkPopupOn"
        Me.chkPopupOn.Size = New System.Drawing.Size(120, 17)
        Me.chkPopupOn.TabIndex = 9
        Me.chkPopupOn.Text = "Popup Reminder"
        Me.chkPopupOn.UseVisualStyleBackColor = True
        '
        'ProjectYear
        '
        Me.ProjectYear.CustomFormat = "yyyy"
        Me.ProjectYear.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.ProjectYear.Location = New System.Drawing.Point(78, 42)
        Me.ProjectYear.Name = "ProjectYear"
        Me.ProjectYear.ShowUpDown = True
        Me.ProjectYear.Size = New System.Drawing.Size(63, 21)
        Me.ProjectYear.TabIndex = 8
        '
        'WorkCodeCombo
        '
        Me.WorkCodeCombo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.WorkCodeCombo.FormattingEnabled = True
        Me.WorkCodeCombo.Location = New System.Drawing.Point(78, 92)
        Me.WorkCodeCombo.Name = "WorkCodeCombo"
        Me.WorkCodeCombo.Size = New System.Drawing.Size(247, 21)
        Me.WorkCodeCombo.TabIndex = 6
        '
        'ProjectManagerCombo
        '
        Me.ProjectManagerCombo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ProjectManagerCombo.FormattingEnabled = True
        Me.ProjectManagerCombo.Location = New System.Drawing.Point(78, 67)
        Me.ProjectManagerCombo.Name = "ProjectManagerCombo"
        Me.ProjectManagerCombo.Size = New System.Drawing.Size(247, 21)
        Me.ProjectManagerCombo.TabIndex = 5
        '
        'ProjectDescCombo
        '
        Me.ProjectDescCombo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.ProjectDescCombo.FormattingEnabled = True
        Me.ProjectDescCombo.Location = New System.Drawing.Point(78, 18)
        Me.ProjectDescCombo.Name = "ProjectDescCombo"
        Me.ProjectDescCombo.Size = New System.Drawing.Size(247, 21)
        Me.ProjectDescCombo.TabIndex = 3
        '
        'Extention2DueDate
        '
        Me.Extention2DueDate.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.Extention2DueDate.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Extention2DueDate.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.Extention2DueDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Extention2DueDate.Location = New System.Drawing.Point(428, 63)
        Me.Extention2DueDate.Name = "Extention2DueDate"
        Me.Extention2DueDate.Size = New System.Drawing.Size(91, 21)
        Me.Extention2DueDate.TabIndex = 2
        '
        'Extention1DueDate
        '
        Me.Extention1DueDate.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.Extention1DueDate.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Extention1DueDate.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.Extention1DueDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Extention1DueDate.Location = New System.Drawing.Point(428, 39)
        Me.Extention1DueDate.Name = "Extention1DueDate"
        Me.Extention1DueDate.Size = New System.Drawing.Size(91, 21)
        Me.Extention1DueDate.TabIndex = 1
        '
        'DueDate
        '
        Me.DueDate.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.DueDate.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.DueDate.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.DueDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DueDate.Location = New System.Drawing.Point(428, 16)
        Me.DueDate.Name = "DueDate"
        Me.DueDate.Size = New System.Drawing.Size(91, 21)
        Me.DueDate.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(543, 231)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Estimates"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(24, 14)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(117, 13)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Estimate Options"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.EstimateTaskListUnits)
        Me.Panel1.Controls.Add(Me.EstimatePopupUnits)
        Me.Panel1.Controls.Add(Me.EstimateTaskListValue)
        Me.Panel1.Controls.Add(Me.EstimatePopupValue)
        Me.Panel1.Controls.Add(Me.Estimate4thQuarterDueDate)
        Me.Panel1.Controls.Add(Me.Estimate3rdQuarterDueDate)
        Me.Panel1.Controls.Add(Me.Estimate2ndQuarterDueDate)
        Me.Panel1.Controls.Add(Me.Estimate1stQuarterDueDate)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.EstimateTaskListOn)
        Me.Panel1.Controls.Add(Me.EstimatePopupOn)
        Me.Panel1.Controls.Add(Me.EstimatesCheck)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(20, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(498, 181)
        Me.Panel1.TabIndex = 0
        '
        'EstimateTaskListUnits
        '
        Me.EstimateTaskListUnits.FormattingEnabled = True
        Me.EstimateTaskListUnits.Location = New System.Drawing.Point(196, 150)
        Me.EstimateTaskListUnits.Name = "EstimateTaskListUnits"
        Me.EstimateTaskListUnits.Size = New System.Drawing.Size(97, 21)
        Me.EstimateTaskListUnits.TabIndex = 19
        '
        'EstimatePopupUnits
        '
        Me.EstimatePopupUnits.FormattingEnabled = True
        Me.EstimatePopupUnits.Location = New System.Drawing.Point(196, 128)
        Me.EstimatePopupUnits.Name = "EstimatePopupUnits"
        Me.EstimatePopupUnits.Size = New System.Drawing.Size(97, 21)
        Me.EstimatePopupUnits.TabIndex = 18
        '
        'EstimateTaskListValue
        '
        Me.EstimateTaskListValue.Location = New System.Drawing.Point(159, 150)
        Me.EstimateTaskListValue.Name = "EstimateTaskListValue"
        Me.EstimateTaskListValue.Size = New System.Drawing.Size(31, 21)
        Me.EstimateTaskListValue.TabIndex = 17
        '
        'EstimatePopupValue
        '
        Me.EstimatePopupValue.Location = New System.Drawing.Point(159, 128)
        Me.EstimatePopupValue.Name = "EstimatePopupValue"
        Me.EstimatePopupValue.Size = New System.Drawing.Size(31, 21)
        Me.EstimatePopupValue.TabIndex = 16
        '
        'Estimate4thQuarterDueDate
        '
        Me.Estimate4thQuarterDueDate.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.Estimate4thQuarterDueDate.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Estimate4thQuarterDueDate.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.Estimate4thQuarterDueDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Estimate4thQuarterDueDate.Location = New System.Drawing.Point(285, 91)
        Me.Estimate4thQuarterDueDate.Name = "Estimate4thQuarterDueDate"
        Me.Estimate4thQuarterDueDate.Size = New System.Drawing.Size(89, 21)
        Me.Estimate4thQuarterDueDate.TabIndex = 15
        '
        'Estimate3rdQuarterDueDate
        '
        Me.Estimate3rdQuarterDueDate.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.Estimate3rdQuarterDueDate.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Estimate3rdQuarterDueDate.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.Estimate3rdQuarterDueDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Estimate3rdQuarterDueDate.Location = New System.Drawing.Point(285, 62)
        Me.Estimate3rdQuarterDueDate.Name = "Estimate3rdQuarterDueDate"
        Me.Estimate3rdQuarterDueDate.Size = New System.Drawing.Size(89, 21)
        Me.Estimate3rdQuarterDueDate.TabIndex = 14
        '
        'Estimate2ndQuarterDueDate
        '
        Me.Estimate2ndQuarterDueDate.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.Estimate2ndQuarterDueDate.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Estimate2ndQuarterDueDate.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.Estimate2ndQuarterDueDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Estimate2ndQuarterDueDate.Location = New System.Drawing.Point(111, 91)
        Me.Estimate2ndQuarterDueDate.Name = "Estimate2ndQuarterDueDate"
        Me.Estimate2ndQuarterDueDate.Size = New System.Drawing.Size(89, 21)
        Me.Estimate2ndQuarterDueDate.TabIndex = 13
        '
        'Estimate1stQuarterDueDate
        '
        Me.Estimate1stQuarterDueDate.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.Estimate1stQuarterDueDate.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Estimate1stQuarterDueDate.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.Estimate1stQuarterDueDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Estimate1stQuarterDueDate.Location = New System.Drawing.Point(111, 62)
        Me.Estimate1stQuarterDueDate.Name = "Estimate1stQuarterDueDate"
        Me.Estimate1stQuarterDueDate.Size = New System.Drawing.Size(89, 21)
        Me.Estimate1stQuarterDueDate.TabIndex = 12
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(297, 153)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(129, 13)
        Me.Label21.TabIndex = 11
        Me.Label21.Text = "Before Estimate Date"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(296, 131)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(129, 13)
        Me.Label20.TabIndex = 10
        Me.Label20.Text = "Before Estimate Date"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(209, 95)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(73, 13)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "4th Quarter"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(22, 95)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(76, 13)
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "2nd Quarter"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(209, 67)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(74, 13)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "3rd Quarter"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(22, 67)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 13)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "1st Quarter"
        '
        'EstimateTaskListOn
        '
        Me.EstimateTaskListOn.AutoSize = True
        Me.EstimateTaskListOn.Location = New System.Drawing.Point(25, 153)
        Me.EstimateTaskListOn.Name = "EstimateTaskListOn"
        Me.EstimateTaskListOn.Size = New System.Drawing.Size(132, 17)
        Me.EstimateTaskListOn.TabIndex = 5
        Me.EstimateTaskListOn.Text = "Add to Activity List"
        Me.EstimateTaskListOn.UseVisualStyleBackColor = True
        '
        'EstimatePopupOn
        '
        Me.EstimatePopupOn.AutoSize = True
        Me.EstimatePopupOn.Location = New System.Drawing.Point(25, 130)
        Me.EstimatePopupOn.Name = "EstimatePopupOn"
        Me.EstimatePopupOn.Size = New System.Drawing.Size(110, 17)
        Me.EstimatePopupOn.TabIndex = 4
        Me.EstimatePopupOn.Text = "Set Reminders"
        Me.EstimatePopupOn.UseVisualStyleBackColor = True
        '
        'EstimatesCheck
        '
        Me.EstimatesCheck.AutoSize = True
        Me.EstimatesCheck.Location = New System.Drawing.Point(19, 11)
        Me.EstimatesCheck.Name = "EstimatesCheck"
        Me.EstimatesCheck.Size = New System.Drawing.Size(182, 17)
        Me.EstimatesCheck.TabIndex = 3
        Me.EstimatesCheck.Text = "Enable Estimate Processing"
        Me.EstimatesCheck.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(15, 41)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(134, 13)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Estimate Due Dates"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.Panel2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(543, 231)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Initial Assignment"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(19, 14)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(126, 13)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "Initial Assignment"
        '
        'Panel2
        '
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.InitialAssignmentActualTime)
        Me.Panel2.Controls.Add(Me.InitialAssignmentEstimatedTime)
        Me.Panel2.Controls.Add(Me.ScanCopy)
        Me.Panel2.Controls.Add(Me.InitialAssignmentNotes)
        Me.Panel2.Controls.Add(Me.InitialAssignmentLocation)
        Me.Panel2.Controls.Add(Me.InitialAssignmentEmployee)
        Me.Panel2.Controls.Add(Me.InitialAssignment)
        Me.Panel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(17, 31)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(510, 188)
        Me.Panel2.TabIndex = 0
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(328, 57)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(74, 13)
        Me.Label28.TabIndex = 12
        Me.Label28.Text = "Actual Time"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(307, 34)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(95, 13)
        Me.Label27.TabIndex = 11
        Me.Label27.Text = "Estimated Time"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(45, 86)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(33, 13)
        Me.Label26.TabIndex = 10
        Me.Label26.Text = "Note"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(24, 61)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(54, 13)
        Me.Label25.TabIndex = 9
        Me.Label25.Text = "Location"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(44, 38)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(34, 13)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "Staff"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 17)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(73, 13)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "Assignment"
        '
        'InitialAssignmentActualTime
        '
        Me.InitialAssignmentActualTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.InitialAssignmentActualTime.Location = New System.Drawing.Point(406, 53)
        Me.InitialAssignmentActualTime.Name = "InitialAssignmentActualTime"
        Me.InitialAssignmentActualTime.Size = New System.Drawing.Size(39, 21)
        Me.InitialAssignmentActualTime.TabIndex = 6
        '
        'InitialAssignmentEstimatedTime
        '
        Me.InitialAssignmentEstimatedTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.InitialAssignmentEstimatedTime.Location = New System.Drawing.Point(406, 30)
        Me.InitialAssignmentEstimatedTime.Name = "InitialAssignmentEstimatedTime"
        Me.InitialAssignmentEstimatedTime.Size = New System.Drawing.Size(39, 21)
        Me.InitialAssignmentEstimatedTime.TabIndex = 5
        '
        'ScanCopy
        '
        Me.ScanCopy.AutoSize = True
        Me.ScanCopy.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ScanCopy.Location = New System.Drawing.Point(356, 12)
        Me.ScanCopy.Name = "ScanCopy"
        Me.ScanCopy.Size = New System.Drawing.Size(89, 17)
        Me.ScanCopy.TabIndex = 4
        Me.ScanCopy.Text = "Scan/Copy"
        Me.ScanCopy.UseVisualStyleBackColor = True
        '
        'InitialAssignmentNotes
        '
        Me.InitialAssignmentNotes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.InitialAssignmentNotes.Location = New System.Drawing.Point(81, 83)
        Me.InitialAssignmentNotes.Name = "InitialAssignmentNotes"
        Me.InitialAssignmentNotes.Size = New System.Drawing.Size(364, 102)
        Me.InitialAssignmentNotes.SpellCheck = True
        Me.InitialAssignmentNotes.TabIndex = 3
        Me.InitialAssignmentNotes.Text = ""
        '
        'InitialAssignmentLocation
        '
        Me.InitialAssignmentLocation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.InitialAssignmentLocation.FormattingEnabled = True
        Me.InitialAssignmentLocation.Location = New System.Drawing.Point(81, 58)
        Me.InitialAssignmentLocation.Name = "InitialAssignmentLocation"
        Me.InitialAssignmentLocation.Size = New System.Drawing.Size(121, 21)
        Me.InitialAssignmentLocation.TabIndex = 2
        '
        'InitialAssignmentEmployee
        '
        Me.InitialAssignmentEmployee.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.InitialAssignmentEmployee.FormattingEnabled = True
        Me.InitialAssignmentEmployee.Location = New System.Drawing.Point(81, 35)
        Me.InitialAssignmentEmployee.Name = "InitialAssignmentEmployee"
        Me.InitialAssignmentEmployee.Size = New System.Drawing.Size(121, 21)
        Me.InitialAssignmentEmployee.TabIndex = 1
        '
        'InitialAssignment
        '
        Me.InitialAssignment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.InitialAssignment.FormattingEnabled = True
        Me.InitialAssignment.Location = New System.Drawing.Point(81, 12)
        Me.InitialAssignment.Name = "InitialAssignment"
        Me.InitialAssignment.Size = New System.Drawing.Size(121, 21)
        Me.InitialAssignment.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label29)
        Me.TabPage4.Controls.Add(Me.Panel3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(543, 231)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Assignment Reminders"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(21, 24)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(121, 13)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "Status Reminders"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label33)
        Me.Panel3.Controls.Add(Me.Label32)
        Me.Panel3.Controls.Add(Me.ProjectStatusUnprocessedTaskListValue)
        Me.Panel3.Controls.Add(Me.ProjectStatusUnprocessedPopupValue)
        Me.Panel3.Controls.Add(Me.ProjectStatusUnprocessedTaskListUnits)
        Me.Panel3.Controls.Add(Me.ProjectStatusUnprocessedPopupUnit)
        Me.Panel3.Controls.Add(Me.ProjectStatusUnprocessedTaskListOn)
        Me.Panel3.Controls.Add(Me.ProjectStatusUnprocessedPopupOn)
        Me.Panel3.Controls.Add(Me.ProjectStatusNotUnprocessedTaskListOn)
        Me.Panel3.Controls.Add(Me.ProjectStatusNotUnprocessedPopupOn)
        Me.Panel3.Controls.Add(Me.Label31)
        Me.Panel3.Controls.Add(Me.Label30)
        Me.Panel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Panel3.Location = New System.Drawing.Point(18, 40)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(507, 181)
        Me.Panel3.TabIndex = 0
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(312, 130)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(103, 13)
        Me.Label33.TabIndex = 13
        Me.Label33.Text = "Before Due Date"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(312, 107)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(103, 13)
        Me.Label32.TabIndex = 12
        Me.Label32.Text = "Before Due Date"
        '
        'ProjectStatusUnprocessedTaskListValue
        '
        Me.ProjectStatusUnprocessedTaskListValue.Location = New System.Drawing.Point(184, 127)
        Me.ProjectStatusUnprocessedTaskListValue.Name = "ProjectStatusUnprocessedTaskListValue"
        Me.ProjectStatusUnprocessedTaskListValue.Size = New System.Drawing.Size(39, 21)
        Me.ProjectStatusUnprocessedTaskListValue.TabIndex = 11
        '
        'ProjectStatusUnprocessedPopupValue
        '
        Me.ProjectStatusUnprocessedPopupValue.Location = New System.Drawing.Point(184, 104)
        Me.ProjectStatusUnprocessedPopupValue.Name = "ProjectStatusUnprocessedPopupValue"
        Me.ProjectStatusUnprocessedPopupValue.Size = New System.Drawing.Size(39, 21)
        Me.ProjectStatusUnprocessedPopupValue.TabIndex = 10
        '
        'ProjectStatusUnprocessedTaskListUnits
        '
        Me.ProjectStatusUnprocessedTaskListUnits.FormattingEnabled = True
        Me.ProjectStatusUnprocessedTaskListUnits.Location = New System.Drawing.Point(227, 127)
        Me.ProjectStatusUnprocessedTaskListUnits.Name = "ProjectStatusUnprocessedTaskListUnits"
        Me.ProjectStatusUnprocessedTaskListUnits.Size = New System.Drawing.Size(79, 21)
        Me.ProjectStatusUnprocessedTaskListUnits.TabIndex = 9
        '
        'ProjectStatusUnprocessedPopupUnit
        '
        Me.ProjectStatusUnprocessedPopupUnit.FormattingEnabled = True
        Me.ProjectStatusUnprocessedPopupUnit.Location = New System.Drawing.Point(227, 104)
        Me.ProjectStatusUnprocessedPopupUnit.Name = "ProjectStatusUnprocessedPopupUnit"
        Me.ProjectStatusUnprocessedPopupUnit.Size = New System.Drawing.Size(79, 21)
        Me.ProjectStatusUnprocessedPopupUnit.TabIndex = 8
        '
        'ProjectStatusUnprocessedTaskListOn
        '
        Me.ProjectStatusUnprocessedTaskListOn.AutoSize = True
        Me.ProjectStatusUnprocessedTaskListOn.Location = New System.Drawing.Point(50, 129)
        Me.ProjectStatusUnprocessedTaskListOn.Name = "ProjectStatusUnprocessedTaskListOn"
        Me.ProjectStatusUnprocessedTaskListOn.Size = New System.Drawing.Size(132, 17)
        Me.ProjectStatusUnprocessedTaskListOn.TabIndex = 7
        Me.ProjectStatusUnprocessedTaskListOn.Text = "Add to Activity List"
        Me.ProjectStatusUnprocessedTaskListOn.UseVisualStyleBackColor = True
        '
        'ProjectStatusUnprocessedPopupOn
        '
        Me.ProjectStatusUnprocessedPopupOn.AutoSize = True
        Me.ProjectStatusUnprocessedPopupOn.Location = New System.Drawing.Point(50, 106)
        Me.ProjectStatusUnprocessedPopupOn.Name = "ProjectStatusUnprocessedPopupOn"
        Me.ProjectStatusUnprocessedPopupOn.Size = New System.Drawing.Size(104, 17)
        Me.ProjectStatusUnprocessedPopupOn.TabIndex = 6
        Me.ProjectStatusUnprocessedPopupOn.Text = "Set Reminder"
        Me.ProjectStatusUnprocessedPopupOn.UseVisualStyleBackColor = True
        '
        'ProjectStatusNotUnprocessedTaskListOn
        '
        Me.ProjectStatusNotUnprocessedTaskListOn.AutoSize = True
        Me.ProjectStatusNotUnprocessedTaskListOn.Location = New System.Drawing.Point(50, 54)
        Me.ProjectStatusNotUnprocessedTaskListOn.Name = "ProjectStatusNotUnprocessedTaskListOn"
        Me.ProjectStatusNotUnprocessedTaskListOn.Size = New System.Drawing.Size(143, 17)
        Me.ProjectStatusNotUnprocessedTaskListOn.TabIndex = 5
        Me.ProjectStatusNotUnprocessedTaskListOn.Text = "Place on Activity List"
        Me.ProjectStatusNotUnprocessedTaskListOn.UseVisualStyleBackColor = True
        '
        'ProjectStatusNotUnprocessedPopupOn
        '
        Me.ProjectStatusNotUnprocessedPopupOn.AutoSize = True
        Me.ProjectStatusNotUnprocessedPopupOn.Location = New System.Drawing.Point(50, 36)
        Me.ProjectStatusNotUnprocessedPopupOn.Name = "ProjectStatusNotUnprocessedPopupOn"
        Me.ProjectStatusNotUnprocessedPopupOn.Size = New System.Drawing.Size(104, 17)
        Me.ProjectStatusNotUnprocessedPopupOn.TabIndex = 4
        Me.ProjectStatusNotUnprocessedPopupOn.Text = "Set Reminder"
        Me.ProjectStatusNotUnprocessedPopupOn.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(19, 84)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(241, 13)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "If this project remains unprocessed"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(19, 16)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(324, 13)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "When this project has been given an assignment"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.ActivityListRedPriceStaff)
        Me.TabPage5.Controls.Add(Me.PopupReminderRedPriceStaff)
        Me.TabPage5.Controls.Add(Me.ActivityListYellowPriceStaff)
        Me.TabPage5.Controls.Add(Me.PopupReminderYellowPriceStaff)
        Me.TabPage5.Controls.Add(Me.ActivityListYellowCostStaff)
        Me.TabPage5.Controls.Add(Me.PopupReminderRedCostStaff)
        Me.TabPage5.Controls.Add(Me.ActivityListRedCostStaff)
        Me.TabPage5.Controls.Add(Me.PopupReminderYellowCostStaff)
        Me.TabPage5.Controls.Add(Me.Label59)
        Me.TabPage5.Controls.Add(Me.Label58)
        Me.TabPage5.Controls.Add(Me.Label57)
        Me.TabPage5.Controls.Add(Me.Label56)
        Me.TabPage5.Controls.Add(Me.Label55)
        Me.TabPage5.Controls.Add(Me.Label54)
        Me.TabPage5.Controls.Add(Me.Label53)
        Me.TabPage5.Controls.Add(Me.Label52)
        Me.TabPage5.Controls.Add(Me.Label51)
        Me.TabPage5.Controls.Add(Me.Label50)
        Me.TabPage5.Controls.Add(Me.Label49)
        Me.TabPage5.Controls.Add(Me.Label48)
        Me.TabPage5.Controls.Add(Me.PopupReminderRedPrice)
        Me.TabPage5.Controls.Add(Me.ActivityListRedPrice)
        Me.TabPage5.Controls.Add(Me.ActivityListRedDelivery)
        Me.TabPage5.Controls.Add(Me.PopupReminderRedDelivery)
        Me.TabPage5.Controls.Add(Me.PopupReminderYellowHours)
        Me.TabPage5.Controls.Add(Me.PopupReminderYellowDelivery)
        Me.TabPage5.Controls.Add(Me.ActivityListRedCost)
        Me.TabPage5.Controls.Add(Me.PopupReminderRedCost)
        Me.TabPage5.Controls.Add(Me.ActivityListRedHours)
        Me.TabPage5.Controls.Add(Me.PopupReminderRedHours)
        Me.TabPage5.Controls.Add(Me.ActivityListYellowPrice)
        Me.TabPage5.Controls.Add(Me.PopupReminderYellowPrice)
        Me.TabPage5.Controls.Add(Me.ActivityListYellowDelivery)
        Me.TabPage5.Controls.Add(Me.ActivityListYellowCost)
        Me.TabPage5.Controls.Add(Me.ActivityListYellowHours)
        Me.TabPage5.Controls.Add(Me.PopupReminderYellowCost)
        Me.TabPage5.Controls.Add(Me.Label47)
        Me.TabPage5.Controls.Add(Me.Label46)
        Me.TabPage5.Controls.Add(Me.Label45)
        Me.TabPage5.Controls.Add(Me.Label44)
        Me.TabPage5.Controls.Add(Me.Label43)
        Me.TabPage5.Controls.Add(Me.Label42)
        Me.TabPage5.Controls.Add(Me.Label41)
        Me.TabPage5.Controls.Add(Me.Label40)
        Me.TabPage5.Controls.Add(Me.Label39)
        Me.TabPage5.Controls.Add(Me.Label38)
        Me.TabPage5.Controls.Add(Me.Label37)
        Me.TabPage5.Controls.Add(Me.Label36)
        Me.TabPage5.Controls.Add(Me.ActivityListRed)
        Me.TabPage5.Controls.Add(Me.PopupReminderRed)
        Me.TabPage5.Controls.Add(Me.ActivityListYellow)
        Me.TabPage5.Controls.Add(Me.PopupReminderYellow)
        Me.TabPage5.Controls.Add(Me.Label35)
        Me.TabPage5.Controls.Add(Me.Label34)
        Me.TabPage5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(543, 231)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Progress"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'ActivityListRedPriceStaff
        '
        Me.ActivityListRedPriceStaff.FormattingEnabled = True
        Me.ActivityListRedPriceStaff.Location = New System.Drawing.Point(433, 184)
        Me.ActivityListRedPriceStaff.Name = "ActivityListRedPriceStaff"
        Me.ActivityListRedPriceStaff.Size = New System.Drawing.Size(97, 21)
        Me.ActivityListRedPriceStaff.TabIndex = 53
        '
        'PopupReminderRedPriceStaff
        '
        Me.PopupReminderRedPriceStaff.FormattingEnabled = True
        Me.PopupReminderRedPriceStaff.Location = New System.Drawing.Point(433, 160)
        Me.PopupReminderRedPriceStaff.Name = "PopupReminderRedPriceStaff"
        Me.PopupReminderRedPriceStaff.Size = New System.Drawing.Size(97, 21)
        Me.PopupReminderRedPriceStaff.TabIndex = 52
        '
        'ActivityListYellowPriceStaff
        '
        Me.ActivityListYellowPriceStaff.FormattingEnabled = True
        Me.ActivityListYellowPriceStaff.Location = New System.Drawing.Point(433, 82)
        Me.ActivityListYellowPriceStaff.Name = "ActivityListYellowPriceStaff"
        Me.ActivityListYellowPriceStaff.Size = New System.Drawing.Size(97, 21)
        Me.ActivityListYellowPriceStaff.TabIndex = 51
        '
        'PopupReminderYellowPriceStaff
        '
        Me.PopupReminderYellowPriceStaff.FormattingEnabled = True
        Me.PopupReminderYellowPriceStaff.Location = New System.Drawing.Point(433, 59)
        Me.PopupReminderYellowPriceStaff.Name = "PopupReminderYellowPriceStaff"
        Me.PopupReminderYellowPriceStaff.Size = New System.Drawing.Size(97, 21)
        Me.PopupReminderYellowPriceStaff.TabIndex = 50
        '
        'ActivityListYellowCostStaff
        '
        Me.ActivityListYellowCostStaff.FormattingEnabled = True
        Me.ActivityListYellowCostStaff.Location = New System.Drawing.Point(282, 82)
        Me.ActivityListYellowCostStaff.Name = "ActivityListYellowCostStaff"
        Me.ActivityListYellowCostStaff.Size = New System.Drawing.Size(95, 21)
        Me.ActivityListYellowCostStaff.TabIndex = 49
        '
        'PopupReminderRedCostStaff
        '
        Me.PopupReminderRedCostStaff.FormattingEnabled = True
        Me.PopupReminderRedCostStaff.Location = New System.Drawing.Point(282, 160)
        Me.PopupReminderRedCostStaff.Name = "PopupReminderRedCostStaff"
        Me.PopupReminderRedCostStaff.Size = New System.Drawing.Size(95, 21)
        Me.PopupReminderRedCostStaff.TabIndex = 48
        '
        'ActivityListRedCostStaff
        '
        Me.ActivityListRedCostStaff.FormattingEnabled = True
        Me.ActivityListRedCostStaff.Location = New System.Drawing.Point(282, 184)
        Me.ActivityListRedCostStaff.Name = "ActivityListRedCostStaff"
        Me.ActivityListRedCostStaff.Size = New System.Drawing.Size(95, 21)
        Me.ActivityListRedCostStaff.TabIndex = 47
        '
        'PopupReminderYellowCostStaff
        '
        Me.PopupReminderYellowCostStaff.FormattingEnabled = True
        Me.PopupReminderYellowCostStaff.Location = New System.Drawing.Point(282, 59)
        Me.PopupReminderYellowCostStaff.Name = "PopupReminderYellowCostStaff"
        Me.PopupReminderYellowCostStaff.Size = New System.Drawing.Size(95, 21)
        Me.PopupReminderYellowCostStaff.TabIndex = 46
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(411, 62)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(19, 13)
        Me.Label59.TabIndex = 45
        Me.Label59.Text = "%"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(411, 85)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(19, 13)
        Me.Label58.TabIndex = 44
        Me.Label58.Text = "%"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(411, 163)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(19, 13)
        Me.Label57.TabIndex = 43
        Me.Label57.Text = "%"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(412, 187)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(19, 13)
        Me.Label56.TabIndex = 42
        Me.Label56.Text = "%"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(176, 187)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(19, 13)
        Me.Label55.TabIndex = 41
        Me.Label55.Text = "%"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(176, 85)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(19, 13)
        Me.Label54.TabIndex = 40
        Me.Label54.Text = "%"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(176, 163)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(19, 13)
        Me.Label53.TabIndex = 39
        Me.Label53.Text = "%"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(225, 186)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(19, 13)
        Me.Label52.TabIndex = 38
        Me.Label52.Text = "%"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(225, 62)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(19, 13)
        Me.Label51.TabIndex = 37
        Me.Label51.Text = "%"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(225, 85)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(19, 13)
        Me.Label50.TabIndex = 36
        Me.Label50.Text = "%"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(225, 163)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(19, 13)
        Me.Label49.TabIndex = 35
        Me.Label49.Text = "%"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(176, 62)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(19, 13)
        Me.Label48.TabIndex = 34
        Me.Label48.Text = "%"
        '
        'PopupReminderRedPrice
        '
        Me.PopupReminderRedPrice.Location = New System.Drawing.Point(383, 160)
        Me.PopupReminderRedPrice.Name = "PopupReminderRedPrice"
        Me.PopupReminderRedPrice.Size = New System.Drawing.Size(30, 21)
        Me.PopupReminderRedPrice.TabIndex = 33
        '
        'ActivityListRedPrice
        '
        Me.ActivityListRedPrice.Location = New System.Drawing.Point(383, 184)
        Me.ActivityListRedPrice.Name = "ActivityListRedPrice"
        Me.ActivityListRedPrice.Size = New System.Drawing.Size(30, 21)
        Me.ActivityListRedPrice.TabIndex = 32
        '
        'ActivityListRedDelivery
        '
        Me.ActivityListRedDelivery.Location = New System.Drawing.Point(246, 184)
        Me.ActivityListRedDelivery.Name = "ActivityListRedDelivery"
        Me.ActivityListRedDelivery.Size = New System.Drawing.Size(30, 21)
        Me.ActivityListRedDelivery.TabIndex = 31
        '
        'PopupReminderRedDelivery
        '
        Me.PopupReminderRedDelivery.Location = New System.Drawing.Point(246, 160)
        Me.PopupReminderRedDelivery.Name = "PopupReminderRedDelivery"
        Me.PopupReminderRedDelivery.Size = New System.Drawing.Size(30, 21)
        Me.PopupReminderRedDelivery.TabIndex = 30
        '
        'PopupReminderYellowHours
        '
        Me.PopupReminderYellowHours.Location = New System.Drawing.Point(147, 59)
        Me.PopupReminderYellowHours.Name = "PopupReminderYellowHours"
        Me.PopupReminderYellowHours.Size = New System.Drawing.Size(30, 21)
        Me.PopupReminderYellowHours.TabIndex = 29
        '
        'PopupReminderYellowDelivery
        '
        Me.PopupReminderYellowDelivery.Location = New System.Drawing.Point(246, 59)
        Me.PopupReminderYellowDelivery.Name = "PopupReminderYellowDelivery"
        Me.PopupReminderYellowDelivery.Size = New System.Drawing.Size(30, 21)
        Me.PopupReminderYellowDelivery.TabIndex = 28
        '
        'ActivityListRedCost
        '
        Me.ActivityListRedCost.Location = New System.Drawing.Point(196, 184)
        Me.ActivityListRedCost.Name = "ActivityListRedCost"
        Me.ActivityListRedCost.Size = New System.Drawing.Size(30, 21)
        Me.ActivityListRedCost.TabIndex = 27
        '
        'PopupReminderRedCost
        '
        Me.PopupReminderRedCost.Location = New System.Drawing.Point(196, 160)
        Me.PopupReminderRedCost.Name = "PopupReminderRedCost"
        Me.PopupReminderRedCost.Size = New System.Drawing.Size(30, 21)
        Me.PopupReminderRedCost.TabIndex = 26
        '
        'ActivityListRedHours
        '
        Me.ActivityListRedHours.Location = New System.Drawing.Point(147, 184)
        Me.ActivityListRedHours.Name = "ActivityListRedHours"
        Me.ActivityListRedHours.Size = New System.Drawing.Size(30, 21)
        Me.ActivityListRedHours.TabIndex = 25
        '
        'PopupReminderRedHours
        '
        Me.PopupReminderRedHours.Location = New System.Drawing.Point(147, 160)
        Me.PopupReminderRedHours.Name = "PopupReminderRedHours"
        Me.PopupReminderRedHours.Size = New System.Drawing.Size(30, 21)
        Me.PopupReminderRedHours.TabIndex = 24
        '
        'ActivityListYellowPrice
        '
        Me.ActivityListYellowPrice.Location = New System.Drawing.Point(383, 82)
        Me.ActivityListYellowPrice.Name = "ActivityListYellowPrice"
        Me.ActivityListYellowPrice.Size = New System.Drawing.Size(30, 21)
        Me.ActivityListYellowPrice.TabIndex = 23
        '
        'PopupReminderYellowPrice
        '
        Me.PopupReminderYellowPrice.Location = New System.Drawing.Point(383, 59)
        Me.PopupReminderYellowPrice.Name = "PopupReminderYellowPrice"
        Me.PopupReminderYellowPrice.Size = New System.Drawing.Size(30, 21)
        Me.PopupReminderYellowPrice.TabIndex = 22
        '
        'ActivityListYellowDelivery
        '
        Me.ActivityListYellowDelivery.Location = New System.Drawing.Point(246, 82)
        Me.ActivityListYellowDelivery.Name = "ActivityListYellowDelivery"
        Me.ActivityListYellowDelivery.Size = New System.Drawing.Size(30, 21)
        Me.ActivityListYellowDelivery.TabIndex = 21
        '
        'ActivityListYellowCost
        '
        Me.ActivityListYellowCost.Location = New System.Drawing.Point(196, 82)
        Me.ActivityListYellowCost.Name = "ActivityListYellowCost"
        Me.ActivityListYellowCost.Size = New System.Drawing.Size(30, 21)
        Me.ActivityListYellowCost.TabIndex = 20
        '
        'ActivityListYellowHours
        '
        Me.ActivityListYellowHours.Location = New System.Drawing.Point(147, 82)
        Me.ActivityListYellowHours.Name = "ActivityListYellowHours"
        Me.ActivityListYellowHours.Size = New System.Drawing.Size(30, 21)
        Me.ActivityListYellowHours.TabIndex = 19
        '
        'PopupReminderYellowCost
        '
        Me.PopupReminderYellowCost.Location = New System.Drawing.Point(196, 59)
        Me.PopupReminderYellowCost.Name = "PopupReminderYellowCost"
        Me.PopupReminderYellowCost.Size = New System.Drawing.Size(30, 21)
        Me.PopupReminderYellowCost.TabIndex = 18
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label47.Location = New System.Drawing.Point(434, 143)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(76, 13)
        Me.Label47.TabIndex = 17
        Me.Label47.Text = "Assigned To"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(378, 143)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(35, 13)
        Me.Label46.TabIndex = 16
        Me.Label46.Text = "Price"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(281, 143)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(76, 13)
        Me.Label45.TabIndex = 15
        Me.Label45.Text = "Assigned To"
        '
        'Label44
        '
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(243, 128)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(37, 28)
        Me.Label44.TabIndex = 14
        Me.Label44.Text = "Days Left"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(193, 143)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(33, 13)
        Me.Label43.TabIndex = 13
        Me.Label43.Text = "Cost"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(434, 40)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(76, 13)
        Me.Label42.TabIndex = 12
        Me.Label42.Text = "Assigned To"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(144, 143)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(40, 13)
        Me.Label41.TabIndex = 11
        Me.Label41.Text = "Hours"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(378, 40)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(35, 13)
        Me.Label40.TabIndex = 10
        Me.Label40.Text = "Price"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(281, 40)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(76, 13)
        Me.Label39.TabIndex = 9
        Me.Label39.Text = "Assigned To"
        '
        'Label38
        '
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(243, 25)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(37, 28)
        Me.Label38.TabIndex = 8
        Me.Label38.Text = "Days Left"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(193, 40)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(33, 13)
        Me.Label37.TabIndex = 7
        Me.Label37.Text = "Cost"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(144, 40)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(40, 13)
        Me.Label36.TabIndex = 6
        Me.Label36.Text = "Hours"
        '
        'ActivityListRed
        '
        Me.ActivityListRed.AutoSize = True
        Me.ActivityListRed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.ActivityListRed.Location = New System.Drawing.Point(11, 186)
        Me.ActivityListRed.Name = "ActivityListRed"
        Me.ActivityListRed.Size = New System.Drawing.Size(132, 17)
        Me.ActivityListRed.TabIndex = 5
        Me.ActivityListRed.Text = "Add to Activity List"
        Me.ActivityListRed.UseVisualStyleBackColor = True
        '
        'PopupReminderRed
        '
        Me.PopupReminderRed.AutoSize = True
        Me.PopupReminderRed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.PopupReminderRed.Location = New System.Drawing.Point(11, 162)
        Me.PopupReminderRed.Name = "PopupReminderRed"
        Me.PopupReminderRed.Size = New System.Drawing.Size(120, 17)
        Me.PopupReminderRed.TabIndex = 4
        Me.PopupReminderRed.Text = "Popup Reminder"
        Me.PopupReminderRed.UseVisualStyleBackColor = True
        '
        'ActivityListYellow
        '
        Me.ActivityListYellow.AutoSize = True
        Me.ActivityListYellow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.ActivityListYellow.Location = New System.Drawing.Point(11, 84)
        Me.ActivityListYellow.Name = "ActivityListYellow"
        Me.ActivityListYellow.Size = New System.Drawing.Size(132, 17)
        Me.ActivityListYellow.TabIndex = 3
        Me.ActivityListYellow.Text = "Add to Activity List"
        Me.ActivityListYellow.UseVisualStyleBackColor = True
        '
        'PopupReminderYellow
        '
        Me.PopupReminderYellow.AutoSize = True
        Me.PopupReminderYellow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.PopupReminderYellow.Location = New System.Drawing.Point(11, 61)
        Me.PopupReminderYellow.Name = "PopupReminderYellow"
        Me.PopupReminderYellow.Size = New System.Drawing.Size(120, 17)
        Me.PopupReminderYellow.TabIndex = 2
        Me.PopupReminderYellow.Text = "Popup Reminder"
        Me.PopupReminderYellow.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(8, 135)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(67, 13)
        Me.Label35.TabIndex = 1
        Me.Label35.Text = "Red Alert"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(8, 32)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(85, 13)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "Yellow Alert"
        '
        'ProjectDescLabel
        '
        Me.ProjectDescLabel.BackColor = System.Drawing.Color.Transparent
        Me.ProjectDescLabel.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProjectDescLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.ProjectDescLabel.Location = New System.Drawing.Point(0, 2)
        Me.ProjectDescLabel.Name = "ProjectDescLabel"
        Me.ProjectDescLabel.Size = New System.Drawing.Size(475, 24)
        Me.ProjectDescLabel.TabIndex = 1
        Me.ProjectDescLabel.Text = "Project Name"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(4, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "CompanyName"
        '
        'CancelButton
        '
        Me.CancelButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.CancelButton.Location = New System.Drawing.Point(413, 314)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(75, 23)
        Me.CancelButton.TabIndex = 3
        Me.CancelButton.Text = "Cancel"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'CreateButton
        '
        Me.CreateButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.CreateButton.Location = New System.Drawing.Point(494, 314)
        Me.CreateButton.Name = "CreateButton"
        Me.CreateButton.Size = New System.Drawing.Size(75, 23)
        Me.CreateButton.TabIndex = 4
        Me.CreateButton.Text = "Create"
        Me.CreateButton.UseVisualStyleBackColor = True
        '
        'CreateProject
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(598, 349)
        Me.Controls.Add(Me.CreateButton)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ProjectDescLabel)
        Me.Controls.Add(Me.Tabs)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CreateProject"
        Me.Text = "CreateProject"
        Me.Tabs.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
