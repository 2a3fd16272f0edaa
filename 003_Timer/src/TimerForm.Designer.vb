<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TimerForm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TimerForm))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.PostButton = New System.Windows.Forms.Button()
        Me.cboProject = New System.Windows.Forms.ComboBox()
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.StartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CreateTimeCardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboWorkCode = New System.Windows.Forms.ComboBox()
        Me.TimerButton = New System.Windows.Forms.Button()
        Me.ContactSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ProjectSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.WorkCodeSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BackgroundPanel = New System.Windows.Forms.Panel()
        Me.lblSeconds = New System.Windows.Forms.Label()
        Me.lblDelimiter = New System.Windows.Forms.Label()
        Me.lblMinutes = New System.Windows.Forms.Label()
        Me.lblHours = New System.Windows.Forms.Label()
        Me.cboContact = New System.Windows.Forms.ComboBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ocxSend = New AxMSWinsockLib.AxWinsock()
        Me.TimerDisplay = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TotalsLabel = New System.Windows.Forms.Label()
        Me.TimerCountLabel = New System.Windows.Forms.Label()
        Me.LoadTimer = New System.Windows.Forms.Timer(Me.components)
        Me.txtNotes = New LinqLayer.SpellCheckTextBox()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.ContactSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProjectSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WorkCodeSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BackgroundPanel.SuspendLayout()
        CType(Me.ocxSend, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TimerDisplay.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'CloseButton
        '
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.CloseButton.Location = New System.Drawing.Point(33, 255)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(75, 23)
        Me.CloseButton.TabIndex = 6
        Me.CloseButton.Text = "Cancel"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'PostButton
        '
        Me.PostButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PostButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.PostButton.Location = New System.Drawing.Point(114, 255)
        Me.PostButton.Name = "PostButton"
        Me.PostButton.Size = New System.Drawing.Size(116, 23)
        Me.PostButton.TabIndex = 7
        Me.PostButton.Text = "Create TimeCard"
        Me.PostButton.UseVisualStyleBackColor = True
        '
        'cboProject
        '
        Me.cboProject.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cboProject.DropDownWidth = 300
        Me.cboProject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProject.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.cboProject.FormattingEnabled = True
        Me.cboProject.Location = New System.Drawing.Point(32, 135)
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(199, 21)
        Me.cboProject.TabIndex = 3
        '
        'NotifyIcon
        '
        Me.NotifyIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon.BalloonTipText = "Text"
        Me.NotifyIcon.BalloonTipTitle = "Title"
        Me.NotifyIcon.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon.Icon = CType(resources.GetObject("NotifyIcon.Icon"), System.Drawing.Icon)
        Me.NotifyIcon.Text = "Office Tools Professional Timer"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.ContextMenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartToolStripMenuItem, Me.StopToolStripMenuItem, Me.ToolStripMenuItem2, Me.CreateTimeCardToolStripMenuItem, Me.RestoreToolStripMenuItem, Me.ToolStripMenuItem3, Me.ExitToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(181, 126)
        '
        'StartToolStripMenuItem
        '
        Me.StartToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.StartToolStripMenuItem.Image = Global.Timer.My.Resources.Resources.MenuPlay
        Me.StartToolStripMenuItem.Name = "StartToolStripMenuItem"
        Me.StartToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.StartToolStripMenuItem.Text = "Start"
        '
        'StopToolStripMenuItem
        '
        Me.StopToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.StopToolStripMenuItem.Image = Global.Timer.My.Resources.Resources.MenuPause
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        Me.StopToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.StopToolStripMenuItem.Text = "Pause"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(177, 6)
        '
        'CreateTimeCardToolStripMenuItem
        '
        Me.CreateTimeCardToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.CreateTimeCardToolStripMenuItem.Name = "CreateTimeCardToolStripMenuItem"
        Me.CreateTimeCardToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.CreateTimeCardToolStripMenuItem.Text = "Create TimeCard"
        '
        'RestoreToolStripMenuItem
        '
        Me.RestoreToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.RestoreToolStripMenuItem.Name = "RestoreToolStripMenuItem"
        Me.RestoreToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.RestoreToolStripMenuItem.Text = "Restore"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(177, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(32, -1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(199, 36)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Timer"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboWorkCode
        '
        Me.cboWorkCode.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboWorkCode.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cboWorkCode.DropDownWidth = 300
        Me.cboWorkCode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWorkCode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.cboWorkCode.FormattingEnabled = True
        Me.cboWorkCode.Location = New System.Drawing.Point(32, 153)
        Me.cboWorkCode.Name = "cboWorkCode"
        Me.cboWorkCode.Size = New System.Drawing.Size(199, 21)
        Me.cboWorkCode.TabIndex = 4
        '
        'TimerButton
        '
        Me.TimerButton.AutoSize = True
        Me.TimerButton.BackColor = System.Drawing.Color.Transparent
        Me.TimerButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TimerButton.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.TimerButton.FlatAppearance.BorderSize = 0
        Me.TimerButton.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.TimerButton.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.TimerButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TimerButton.Image = Global.Timer.My.Resources.Resources.play_active
        Me.TimerButton.Location = New System.Drawing.Point(4, 48)
        Me.TimerButton.Name = "TimerButton"
        Me.TimerButton.Size = New System.Drawing.Size(56, 56)
        Me.TimerButton.TabIndex = 1
        Me.TimerButton.UseVisualStyleBackColor = False
        '
        'BackgroundPanel
        '
        Me.BackgroundPanel.BackColor = System.Drawing.Color.Transparent
        Me.BackgroundPanel.BackgroundImage = Global.Timer.My.Resources.Resources.gray_backgroud
        Me.BackgroundPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BackgroundPanel.Controls.Add(Me.lblSeconds)
        Me.BackgroundPanel.Controls.Add(Me.lblDelimiter)
        Me.BackgroundPanel.Controls.Add(Me.lblMinutes)
        Me.BackgroundPanel.Controls.Add(Me.lblHours)
        Me.BackgroundPanel.Location = New System.Drawing.Point(65, 47)
        Me.BackgroundPanel.Name = "BackgroundPanel"
        Me.BackgroundPanel.Size = New System.Drawing.Size(165, 61)
        Me.BackgroundPanel.TabIndex = 15
        '
        'lblSeconds
        '
        Me.lblSeconds.BackColor = System.Drawing.Color.Transparent
        Me.lblSeconds.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSeconds.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeconds.ForeColor = System.Drawing.Color.White
        Me.lblSeconds.Location = New System.Drawing.Point(137, 26)
        Me.lblSeconds.Name = "lblSeconds"
        Me.lblSeconds.Size = New System.Drawing.Size(25, 24)
        Me.lblSeconds.TabIndex = 20
        Me.lblSeconds.Text = "00"
        Me.lblSeconds.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblSeconds.Visible = False
        '
        'lblDelimiter
        '
        Me.lblDelimiter.BackColor = System.Drawing.Color.Transparent
        Me.lblDelimiter.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDelimiter.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDelimiter.ForeColor = System.Drawing.Color.White
        Me.lblDelimiter.Location = New System.Drawing.Point(74, 0)
        Me.lblDelimiter.Name = "lblDelimiter"
        Me.lblDelimiter.Size = New System.Drawing.Size(19, 47)
        Me.lblDelimiter.TabIndex = 19
        Me.lblDelimiter.Text = ":"
        Me.lblDelimiter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblMinutes
        '
        Me.lblMinutes.BackColor = System.Drawing.Color.Transparent
        Me.lblMinutes.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMinutes.Font = New System.Drawing.Font("Arial", 33.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinutes.ForeColor = System.Drawing.Color.White
        Me.lblMinutes.Location = New System.Drawing.Point(82, -3)
        Me.lblMinutes.Name = "lblMinutes"
        Me.lblMinutes.Size = New System.Drawing.Size(80, 61)
        Me.lblMinutes.TabIndex = 18
        Me.lblMinutes.Text = "00"
        Me.lblMinutes.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblHours
        '
        Me.lblHours.BackColor = System.Drawing.Color.Transparent
        Me.lblHours.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHours.Font = New System.Drawing.Font("Arial", 33.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHours.ForeColor = System.Drawing.Color.White
        Me.lblHours.Location = New System.Drawing.Point(7, -3)
        Me.lblHours.Name = "lblHours"
        Me.lblHours.Size = New System.Drawing.Size(80, 61)
        Me.lblHours.TabIndex = 17
        Me.lblHours.Text = "00"
        Me.lblHours.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'cboContact
        '
        Me.cboContact.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboContact.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cboContact.DropDownWidth = 300
        Me.cboContact.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboContact.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.cboContact.FormattingEnabled = True
        Me.cboContact.Location = New System.Drawing.Point(32, 117)
        Me.cboContact.Name = "cboContact"
        Me.cboContact.Size = New System.Drawing.Size(199, 21)
        Me.cboContact.TabIndex = 2
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 1000
        '
        'ocxSend
        '
        Me.ocxSend.Enabled = True
        Me.ocxSend.Location = New System.Drawing.Point(4, 7)
        Me.ocxSend.Name = "ocxSend"
        Me.ocxSend.OcxState = CType(resources.GetObject("ocxSend.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ocxSend.Size = New System.Drawing.Size(28, 28)
        Me.ocxSend.TabIndex = 17
        '
        'TimerDisplay
        '
        Me.TimerDisplay.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.TimerDisplay.Name = "TimerDisplay"
        Me.TimerDisplay.Size = New System.Drawing.Size(118, 26)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(117, 22)
        Me.ToolStripMenuItem1.Text = "Timer1"
        '
        'TotalsLabel
        '
        Me.TotalsLabel.AutoSize = True
        Me.TotalsLabel.BackColor = System.Drawing.Color.Transparent
        Me.TotalsLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalsLabel.Location = New System.Drawing.Point(178, 283)
        Me.TotalsLabel.Name = "TotalsLabel"
        Me.TotalsLabel.Size = New System.Drawing.Size(38, 13)
        Me.TotalsLabel.TabIndex = 18
        Me.TotalsLabel.Text = "00:00"
        '
        'TimerCountLabel
        '
        Me.TimerCountLabel.AutoSize = True
        Me.TimerCountLabel.BackColor = System.Drawing.Color.Transparent
        Me.TimerCountLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TimerCountLabel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimerCountLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.TimerCountLabel.Location = New System.Drawing.Point(35, 283)
        Me.TimerCountLabel.Name = "TimerCountLabel"
        Me.TimerCountLabel.Size = New System.Drawing.Size(83, 13)
        Me.TimerCountLabel.TabIndex = 16
        Me.TimerCountLabel.Text = "Label Count"
        '
        'LoadTimer
        '
        Me.LoadTimer.Enabled = True
        Me.LoadTimer.Interval = 500
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsTab = True
        Me.txtNotes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNotes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.txtNotes.Location = New System.Drawing.Point(32, 182)
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(198, 67)
        Me.txtNotes.SpellCheck = False
        Me.txtNotes.TabIndex = 20
        Me.txtNotes.Text = ""
        '
        'TimerForm
        '
        Me.AcceptButton = Me.TimerButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(263, 302)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.TotalsLabel)
        Me.Controls.Add(Me.TimerCountLabel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboWorkCode)
        Me.Controls.Add(Me.ocxSend)
        Me.Controls.Add(Me.TimerButton)
        Me.Controls.Add(Me.cboProject)
        Me.Controls.Add(Me.PostButton)
        Me.Controls.Add(Me.cboContact)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.BackgroundPanel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "TimerForm"
        Me.Text = "Office Tools Professional"
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.ContactSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProjectSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WorkCodeSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BackgroundPanel.ResumeLayout(False)
        CType(Me.ocxSend, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TimerDisplay.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents PostButton As System.Windows.Forms.Button
    Friend WithEvents cboProject As System.Windows.Forms.ComboBox
    Friend WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboWorkCode As System.Windows.Forms.ComboBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents StartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContactSource As System.Windows.Forms.BindingSource
    Friend WithEvents ProjectSource As System.Windows.Forms.BindingSource
    Friend WithEvents WorkCodeSource As System.Windows.Forms.BindingSource
    Friend WithEvents CreateTimeCardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerButton As System.Windows.Forms.Button
    Friend WithEvents BackgroundPanel As System.Windows.Forms.Panel
    Friend WithEvents lblDelimiter As System.Windows.Forms.Label
    Friend WithEvents lblMinutes As System.Windows.Forms.Label
    Friend WithEvents lblHours As System.Windows.Forms.Label
    Friend WithEvents RestoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cboContact As System.Windows.Forms.ComboBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents TimerDisplay As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TotalsLabel As System.Windows.Forms.Label
    Public WithEvents ocxSend As AxMSWinsockLib.AxWinsock
    Friend WithEvents TimerCountLabel As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LoadTimer As System.Windows.Forms.Timer
    Friend WithEvents txtNotes As LinqLayer.SpellCheckTextBox
    Friend WithEvents lblSeconds As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
