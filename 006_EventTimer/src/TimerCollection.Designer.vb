<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TimerCollection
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TimerCollection))
        Me.DeleteButton = New System.Windows.Forms.Button()
        Me.PostAllButton = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerTree = New System.Windows.Forms.TreeView()
        Me.DeleteAllButton = New System.Windows.Forms.Button()
        Me.CloseTimer = New System.Windows.Forms.Timer(Me.components)
        Me.FadeInTimer = New System.Windows.Forms.Timer(Me.components)
        Me.FadeOutTimer = New System.Windows.Forms.Timer(Me.components)
        Me.RestartButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'DeleteButton
        '
        Me.DeleteButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DeleteButton.Location = New System.Drawing.Point(102, 126)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.Size = New System.Drawing.Size(87, 23)
        Me.DeleteButton.TabIndex = 1
        Me.DeleteButton.Text = "Delete"
        Me.DeleteButton.UseVisualStyleBackColor = True
        '
        'PostAllButton
        '
        Me.PostAllButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PostAllButton.Location = New System.Drawing.Point(472, 126)
        Me.PostAllButton.Name = "PostAllButton"
        Me.PostAllButton.Size = New System.Drawing.Size(87, 23)
        Me.PostAllButton.TabIndex = 4
        Me.PostAllButton.Text = "Post"
        Me.PostAllButton.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1
        '
        'TimerTree
        '
        Me.TimerTree.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TimerTree.BackColor = System.Drawing.Color.White
        Me.TimerTree.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TimerTree.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimerTree.ForeColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.TimerTree.FullRowSelect = True
        Me.TimerTree.Location = New System.Drawing.Point(0, 0)
        Me.TimerTree.Name = "TimerTree"
        Me.TimerTree.ShowNodeToolTips = True
        Me.TimerTree.ShowPlusMinus = False
        Me.TimerTree.ShowRootLines = False
        Me.TimerTree.Size = New System.Drawing.Size(573, 120)
        Me.TimerTree.TabIndex = 5
        Me.TimerTree.TabStop = False
        '
        'DeleteAllButton
        '
        Me.DeleteAllButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DeleteAllButton.Location = New System.Drawing.Point(195, 126)
        Me.DeleteAllButton.Name = "DeleteAllButton"
        Me.DeleteAllButton.Size = New System.Drawing.Size(87, 23)
        Me.DeleteAllButton.TabIndex = 2
        Me.DeleteAllButton.Text = "Delete All"
        Me.DeleteAllButton.UseVisualStyleBackColor = True
        '
        'CloseTimer
        '
        Me.CloseTimer.Interval = 2000
        '
        'FadeInTimer
        '
        '
        'FadeOutTimer
        '
        '
        'RestartButton
        '
        Me.RestartButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RestartButton.Location = New System.Drawing.Point(9, 126)
        Me.RestartButton.Name = "RestartButton"
        Me.RestartButton.Size = New System.Drawing.Size(87, 23)
        Me.RestartButton.TabIndex = 7
        Me.RestartButton.Text = "Restart"
        Me.RestartButton.UseVisualStyleBackColor = True
        '
        'TimerCollection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(573, 155)
        Me.Controls.Add(Me.RestartButton)
        Me.Controls.Add(Me.DeleteAllButton)
        Me.Controls.Add(Me.TimerTree)
        Me.Controls.Add(Me.PostAllButton)
        Me.Controls.Add(Me.DeleteButton)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimumSize = New System.Drawing.Size(581, 181)
        Me.Name = "TimerCollection"
        Me.Opacity = 0R
        Me.Text = "TimerCollection"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DeleteButton As System.Windows.Forms.Button
    Friend WithEvents PostAllButton As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TimerTree As System.Windows.Forms.TreeView
    Friend WithEvents DeleteAllButton As System.Windows.Forms.Button
    Friend WithEvents CloseTimer As System.Windows.Forms.Timer
    Friend WithEvents FadeInTimer As System.Windows.Forms.Timer
    Friend WithEvents FadeOutTimer As System.Windows.Forms.Timer
    Friend WithEvents RestartButton As System.Windows.Forms.Button
End Class
