<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PostNewStatus
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PostNewStatus))
        Me.Label1 = New System.Windows.Forms.Label
        Me.StaffLabel = New System.Windows.Forms.Label
        Me.CompleteProject = New System.Windows.Forms.CheckBox
        Me.CompleteAssignment = New System.Windows.Forms.CheckBox
        Me.ProjectDescLabel = New System.Windows.Forms.Label
        Me.AssignmentDescLabel = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.AssignmentCombo = New System.Windows.Forms.ComboBox
        Me.EmployeeCombo = New System.Windows.Forms.ComboBox
        Me.LocationCombo = New System.Windows.Forms.ComboBox
        Me.PriorityCombo = New System.Windows.Forms.ComboBox
        Me.CancelButton = New System.Windows.Forms.Button
        Me.OKButton = New System.Windows.Forms.Button
        Me.AssignmentSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EmployeeSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LocationSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PrioritySource = New System.Windows.Forms.BindingSource(Me.components)
        Me.txtDate = New System.Windows.Forms.DateTimePicker
        Me.txtTime = New System.Windows.Forms.DateTimePicker
        Me.txtEstimateTime = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ScanCopyCheck = New System.Windows.Forms.CheckBox
        Me.txtNotes = New LinqLayer.SpellCheckTextBox
        CType(Me.AssignmentSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmployeeSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LocationSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrioritySource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(2, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(416, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Complete Current Assignment"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StaffLabel
        '
        Me.StaffLabel.BackColor = System.Drawing.Color.Transparent
        Me.StaffLabel.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StaffLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.StaffLabel.Location = New System.Drawing.Point(-1, 46)
        Me.StaffLabel.Name = "StaffLabel"
        Me.StaffLabel.Size = New System.Drawing.Size(421, 23)
        Me.StaffLabel.TabIndex = 1
        Me.StaffLabel.Text = "For"
        Me.StaffLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CompleteProject
        '
        Me.CompleteProject.AutoSize = True
        Me.CompleteProject.BackColor = System.Drawing.Color.Transparent
        Me.CompleteProject.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CompleteProject.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CompleteProject.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.CompleteProject.Location = New System.Drawing.Point(34, 89)
        Me.CompleteProject.Name = "CompleteProject"
        Me.CompleteProject.Size = New System.Drawing.Size(125, 17)
        Me.CompleteProject.TabIndex = 2
        Me.CompleteProject.Text = "Complete Project"
        Me.CompleteProject.UseVisualStyleBackColor = False
        '
        'CompleteAssignment
        '
        Me.CompleteAssignment.AutoSize = True
        Me.CompleteAssignment.BackColor = System.Drawing.Color.Transparent
        Me.CompleteAssignment.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CompleteAssignment.Enabled = False
        Me.CompleteAssignment.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CompleteAssignment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.CompleteAssignment.Location = New System.Drawing.Point(8, 120)
        Me.CompleteAssignment.Name = "CompleteAssignment"
        Me.CompleteAssignment.Size = New System.Drawing.Size(151, 17)
        Me.CompleteAssignment.TabIndex = 3
        Me.CompleteAssignment.Text = "Complete Assignment"
        Me.CompleteAssignment.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CompleteAssignment.UseVisualStyleBackColor = False
        '
        'ProjectDescLabel
        '
        Me.ProjectDescLabel.BackColor = System.Drawing.Color.Transparent
        Me.ProjectDescLabel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProjectDescLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.ProjectDescLabel.Location = New System.Drawing.Point(165, 86)
        Me.ProjectDescLabel.Name = "ProjectDescLabel"
        Me.ProjectDescLabel.Size = New System.Drawing.Size(217, 32)
        Me.ProjectDescLabel.TabIndex = 4
        Me.ProjectDescLabel.Text = "Project Description"
        Me.ProjectDescLabel.UseMnemonic = False
        '
        'AssignmentDescLabel
        '
        Me.AssignmentDescLabel.BackColor = System.Drawing.Color.Transparent
        Me.AssignmentDescLabel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AssignmentDescLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.AssignmentDescLabel.Location = New System.Drawing.Point(165, 120)
        Me.AssignmentDescLabel.Name = "AssignmentDescLabel"
        Me.AssignmentDescLabel.Size = New System.Drawing.Size(217, 28)
        Me.AssignmentDescLabel.TabIndex = 5
        Me.AssignmentDescLabel.Text = "Assignment Description"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(1, 160)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(418, 33)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "New Assignment"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AssignmentCombo
        '
        Me.AssignmentCombo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AssignmentCombo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.AssignmentCombo.FormattingEnabled = True
        Me.AssignmentCombo.Location = New System.Drawing.Point(14, 222)
        Me.AssignmentCombo.Name = "AssignmentCombo"
        Me.AssignmentCombo.Size = New System.Drawing.Size(269, 21)
        Me.AssignmentCombo.TabIndex = 9
        '
        'EmployeeCombo
        '
        Me.EmployeeCombo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmployeeCombo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.EmployeeCombo.FormattingEnabled = True
        Me.EmployeeCombo.Location = New System.Drawing.Point(14, 243)
        Me.EmployeeCombo.Name = "EmployeeCombo"
        Me.EmployeeCombo.Size = New System.Drawing.Size(269, 21)
        Me.EmployeeCombo.TabIndex = 10
        '
        'LocationCombo
        '
        Me.LocationCombo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LocationCombo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.LocationCombo.FormattingEnabled = True
        Me.LocationCombo.Location = New System.Drawing.Point(14, 264)
        Me.LocationCombo.Name = "LocationCombo"
        Me.LocationCombo.Size = New System.Drawing.Size(269, 21)
        Me.LocationCombo.TabIndex = 11
        '
        'PriorityCombo
        '
        Me.PriorityCombo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PriorityCombo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.PriorityCombo.FormattingEnabled = True
        Me.PriorityCombo.Location = New System.Drawing.Point(303, 264)
        Me.PriorityCombo.Name = "PriorityCombo"
        Me.PriorityCombo.Size = New System.Drawing.Size(69, 21)
        Me.PriorityCombo.TabIndex = 13
        '
        'CancelButton
        '
        Me.CancelButton.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancelButton.Location = New System.Drawing.Point(181, 384)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(87, 23)
        Me.CancelButton.TabIndex = 14
        Me.CancelButton.Text = "Cancel"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'OKButton
        '
        Me.OKButton.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OKButton.Location = New System.Drawing.Point(275, 384)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(87, 23)
        Me.OKButton.TabIndex = 15
        Me.OKButton.Text = "Ok"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'AssignmentSource
        '
        '
        'EmployeeSource
        '
        '
        'LocationSource
        '
        '
        'PrioritySource
        '
        '
        'txtDate
        '
        Me.txtDate.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.txtDate.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.txtDate.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.txtDate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDate.Location = New System.Drawing.Point(14, 196)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(111, 21)
        Me.txtDate.TabIndex = 16
        '
        'txtTime
        '
        Me.txtTime.CalendarForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.txtTime.CustomFormat = "h:mm tt"
        Me.txtTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtTime.Location = New System.Drawing.Point(139, 197)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.ShowUpDown = True
        Me.txtTime.Size = New System.Drawing.Size(97, 21)
        Me.txtTime.TabIndex = 17
        '
        'txtEstimateTime
        '
        Me.txtEstimateTime.Location = New System.Drawing.Point(14, 366)
        Me.txtEstimateTime.Name = "txtEstimateTime"
        Me.txtEstimateTime.Size = New System.Drawing.Size(40, 21)
        Me.txtEstimateTime.TabIndex = 18
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(55, 371)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Estimated Hours"
        '
        'ScanCopyCheck
        '
        Me.ScanCopyCheck.AutoSize = True
        Me.ScanCopyCheck.BackColor = System.Drawing.Color.Transparent
        Me.ScanCopyCheck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.ScanCopyCheck.Location = New System.Drawing.Point(207, 364)
        Me.ScanCopyCheck.Name = "ScanCopyCheck"
        Me.ScanCopyCheck.Size = New System.Drawing.Size(164, 17)
        Me.ScanCopyCheck.TabIndex = 20
        Me.ScanCopyCheck.Text = "Add to scan/copy report"
        Me.ScanCopyCheck.UseVisualStyleBackColor = False
        '
        'txtNotes
        '
        Me.txtNotes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.txtNotes.Location = New System.Drawing.Point(14, 291)
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(359, 69)
        Me.txtNotes.SpellCheck = False
        Me.txtNotes.TabIndex = 12
        Me.txtNotes.Text = ""
        '
        'PostNewStatus
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(385, 417)
        Me.Controls.Add(Me.ScanCopyCheck)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtEstimateTime)
        Me.Controls.Add(Me.txtTime)
        Me.Controls.Add(Me.txtDate)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.PriorityCombo)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.LocationCombo)
        Me.Controls.Add(Me.EmployeeCombo)
        Me.Controls.Add(Me.AssignmentCombo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.AssignmentDescLabel)
        Me.Controls.Add(Me.ProjectDescLabel)
        Me.Controls.Add(Me.CompleteAssignment)
        Me.Controls.Add(Me.CompleteProject)
        Me.Controls.Add(Me.StaffLabel)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PostNewStatus"
        Me.ShowInTaskbar = False
        Me.Text = "CompleteAssignment"
        CType(Me.AssignmentSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmployeeSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LocationSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrioritySource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StaffLabel As System.Windows.Forms.Label
    Friend WithEvents CompleteProject As System.Windows.Forms.CheckBox
    Friend WithEvents CompleteAssignment As System.Windows.Forms.CheckBox
    Friend WithEvents ProjectDescLabel As System.Windows.Forms.Label
    Friend WithEvents AssignmentDescLabel As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents AssignmentCombo As System.Windows.Forms.ComboBox
    Friend WithEvents EmployeeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents LocationCombo As System.Windows.Forms.ComboBox
    Friend WithEvents txtNotes As LinqLayer.SpellCheckTextBox
    Friend WithEvents PriorityCombo As System.Windows.Forms.ComboBox
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents AssignmentSource As System.Windows.Forms.BindingSource
    Friend WithEvents EmployeeSource As System.Windows.Forms.BindingSource
    Friend WithEvents LocationSource As System.Windows.Forms.BindingSource
    Friend WithEvents PrioritySource As System.Windows.Forms.BindingSource
    Friend WithEvents txtDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtEstimateTime As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ScanCopyCheck As System.Windows.Forms.CheckBox
End Class
