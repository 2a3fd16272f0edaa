''' <summary>
''' Shows a parent TimerForm's recorded time cards in a two-level tree and lets the user delete,
''' post or restart them. PopulateForm rebuilds the tree from tcList, naming each top node with the
''' card's index in tcList and its child with that index plus "sub". The button handlers turn that
''' name back into an index, so the tree is rebuilt after every change to tcList. Each action also
''' updates the parent's TimeCardList and totals. Visibility runs on three timers: FadeInTimer
''' starts in the constructor, CloseTimer is armed when the mouse leaves, and FadeOutTimer lowers
''' opacity until the form closes.
''' </summary>
Public Class TimerCollection
    ''' <summary>
    ''' Owning form, which holds the running totals and does the posting, restarting and timer
    ''' counting.
    ''' </summary>
    Private myParentForm As TimerForm
    ''' <summary>
    ''' Cards the tree is built from; node names are positions in this list.
    ''' </summary>
    Public tcList As List(Of TimeCard)

#Region "Form Event Handlers"
    ''' <summary>
    ''' Finds the selected card from either node level and takes its duration's hour, minute and
    ''' second parts off the parent's running totals. A card from 9:00:00 to 10:45:30 gives 1, 45
    ''' and 30.
    ''' </summary>
    Private Sub DeleteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton.Click
        If TimerTree.SelectedNode Is Nothing Then Exit Sub
        Dim tc As TimeCard
        Dim total As TimeSpan

        ' Child nodes are named index plus "sub", so the index is read from the parent node's
        ' name.
        If TimerTree.SelectedNode.Name.Contains("sub") Then
            tc = tcList(CInt(TimerTree.SelectedNode.Parent.Name))
        Else
            tc = tcList(CInt(TimerTree.SelectedNode.Name))
        End If

        total = tc.EndTime.Subtract(tc.StartTime)

        With myParentForm
            .m_hours -= total.Hours
            .m_minutes -= total.Minutes
            .m_seconds -= total.Seconds
            ' The card leaves the list before PopulateForm so the rebuilt node names match the new
            ' positions.
            tcList.Remove(tc)
            .TimeCardList.Remove(tc)
            TimerTree.Nodes.Remove(TimerTree.SelectedNode)
            PopulateForm()
            .SetTotalLabel()
        End With

    End Sub

    ''' <summary>
    ''' Disabling itself first makes this a one-shot: each time Timer1 is enabled, the tree is
    ''' filled and the form shown once.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        PopulateForm()
        Me.Show()
    End Sub

    ''' <summary>
    ''' Empties both lists and zeroes the parent's totals, then rebuilds an empty tree.
    ''' </summary>
    Private Sub DeleteAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteAllButton.Click
        With myParentForm
            .TimeCardList.Clear()
            .m_hours = 0
            .m_minutes = 0
            .m_seconds = 0
        End With

        tcList.Clear()
        PopulateForm()
        myParentForm.SetTotalLabel()
    End Sub

    Private Sub PostButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PostButton.Click
        If TimerTree.SelectedNode Is Nothing Then
            MsgBox("Please select the TimeCard you want to post.", MsgBoxStyle.Information, myParentForm.APP_TITLE)
            Exit Sub
        End If

        Dim tc As TimeCard = Nothing
        If TimerTree.SelectedNode.Name.Contains("sub") Then
            tc = tcList(CInt(TimerTree.SelectedNode.Parent.Name))
        Else
            tc = tcList(CInt(TimerTree.SelectedNode.Name))
        End If

        ' The parent posts the card, then the card is dropped from both lists so it is not listed
        ' again.
        Me.myParentForm.CreateTimeCard(tc)
        tcList.Remove(tc)
        myParentForm.TimeCardList.Remove(tc)
        PopulateForm()
        myParentForm.RefreshOfficeTools()
        myParentForm.SetTotalLabel()
    End Sub

    ''' <summary>
    ''' The first close request is cancelled and starts the fade. FadeOutTimer_Tick calls Close
    ''' again at opacity 0, and that call goes through because the fade timer is then enabled. The
    ''' size is saved on both calls.
    ''' </summary>
    Private Sub TimerCollection_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyClass.FormClosing
        If Not FadeOutTimer.Enabled Then
            e.Cancel = True
            FadeOutTimer.Enabled = True
        End If

        My.Settings.CollectionFormHeight = Me.Height
        My.Settings.CollectionFormWidth = Me.Width
        My.Settings.Save()

    End Sub

    Private Sub TimerCollection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyClass.Load
        ' Position the form to the current mouse x,y (taskbar notification)
        Me.Top = Cursor.Position.Y
        Me.Left = Cursor.Position.X

        ' Restores the size saved in FormClosing.
        Me.Width = My.Settings.CollectionFormWidth
        Me.Height = My.Settings.CollectionFormHeight
    End Sub

#Region "Fade and Close Timers"

    ''' <summary>
    ''' Armed when the mouse leaves the form or tree; on its first tick it stops itself and starts
    ''' the fade-out.
    ''' </summary>
    Private Sub CloseTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseTimer.Tick
        CloseTimer.Enabled = False
        FadeOutTimer.Enabled = True
    End Sub

    Private Sub TimerCollection_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        CloseTimer.Enabled = False
    End Sub

    Private Sub TimerCollection_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        CloseTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Moving the pointer from the form onto a child control raises the form's MouseLeave. Each
    ''' control's MouseEnter therefore cancels the close countdown that MouseLeave started.
    ''' </summary>
    Private Sub DeleteAllButton_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteAllButton.MouseEnter
        Me.CloseTimer.Enabled = False
    End Sub

    Private Sub DeleteButton_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton.MouseEnter
        CloseTimer.Enabled = False
    End Sub

    Private Sub PostAllButton_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PostAllButton.MouseEnter
        CloseTimer.Enabled = False
    End Sub

    Private Sub PostButton_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PostButton.MouseEnter
        CloseTimer.Enabled = False
    End Sub

    ''' <summary>
    ''' Acts only on child nodes, and only while the parent's Timer1 is stopped. It asks for
    ''' confirmation before restarting the card named by the parent node.
    ''' </summary>
    Private Sub TimerTree_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TimerTree.MouseDoubleClick
        ' if no timer in progress
        If Not myParentForm.Timer1.Enabled Then
            ' if node is selected
            If Not TimerTree.SelectedNode Is Nothing Then
                ' if node is sub
                If Not TimerTree.SelectedNode.Parent Is Nothing Then
                    Dim tn As TreeNode
                    tn = TimerTree.SelectedNode.Parent
                    ' Stops the close countdown so the form does not fade while the question is
                    ' open.
                    Me.CloseTimer.Enabled = False
                    Dim result As MsgBoxResult = MsgBox(String.Format("Would you like to restart the timer '{0}'?", tn.Text), MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Restart Timer?")
                    If result = MsgBoxResult.Yes Then
                        Dim tc As TimeCard
                        tc = tcList(CInt(tn.Name))
                        Me.myParentForm.RestartTimer(tc, sender, e)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub TimerTree_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerTree.MouseEnter
        Me.CloseTimer.Enabled = False
    End Sub

    ''' <summary>
    ''' Lowers opacity by 0.2 per tick and closes once it reads 0. Close then passes FormClosing
    ''' because this timer is enabled.
    ''' </summary>
    Private Sub FadeOutTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FadeOutTimer.Tick
        If Me.Opacity = 0 Then
            Me.Close()
        Else
            Me.Opacity -= 0.2
        End If
    End Sub

    ''' <summary>
    ''' The first tick makes the form visible. Opacity then rises 0.2 per tick until it reaches 1,
    ''' and the timer stops.
    ''' </summary>
    Private Sub FadeInTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FadeInTimer.Tick
        If Not Me.Visible Then Me.Visible = True

        If Me.Opacity < 1 Then
            Me.Opacity += 0.2
        Else
            FadeInTimer.Enabled = False
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Leaving the tree re-arms the close countdown.
    ''' </summary>
    Private Sub TimerTree_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerTree.MouseLeave
        CloseTimer.Enabled = True
    End Sub

#End Region


    Public Sub New(ByVal timeCardList As List(Of TimeCard), ByVal owner As TimerForm)
        InitializeComponent()
        Me.ShowInTaskbar = False
        ' Keeps a reference to the caller's list, so changes made here are seen by whoever passed
        ' it in.
        tcList = timeCardList
        myParentForm = owner
        ' The fade-in starts at construction, so the form appears through FadeInTimer_Tick.
        FadeInTimer.Enabled = True
    End Sub

    Private Sub PostAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PostAllButton.Click
        ' The parent posts every card first; both lists are then emptied and the views refreshed.
        myParentForm.CreateTimeCards()
        tcList.Clear()
        myParentForm.TimeCardList.Clear()
        PopulateForm()
        myParentForm.SetTotalLabel()
        myParentForm.RefreshOfficeTools()
    End Sub

    ' Populate the form with timecards
    Public Sub PopulateForm()
        ' Rebuilds from scratch so node names always equal current positions in tcList.
        TimerTree.Nodes.Clear()
        Dim tn, tnSub As TreeNode
        For Each tc As TimeCard In tcList
            tn = New TreeNode
            ' The position in tcList becomes the node name that the handlers read back with CInt.
            tn.Name = CStr(tcList.IndexOf(tc))
            tn.Text = tc.ClientName & " - " & tc.WorkCodeDesc
            tn.ToolTipText = tc.Notes

            tnSub = New TreeNode
            tnSub.Name = tn.Name & "sub"
            tnSub.ToolTipText = tc.Notes
            ' Hours are rounded to two places, so a TotalTime of 1.4567 shows as 1.46.
            tnSub.Text = "Start: " & tc.StartTime.ToShortTimeString & " End: " & tc.EndTime.ToShortTimeString & " " & Math.Round(tc.TotalTime, 2) & " Hours"
            tn.Nodes.Add(tnSub)
            TimerTree.Nodes.Add(tn)
        Next

        ' Expanding shows each card's time line without a click.
        For Each node As TreeNode In TimerTree.Nodes
            If node.Nodes.Count > 0 Then node.ExpandAll()
        Next

        ' Lets the parent refresh its count after every rebuild.
        myParentForm.UpdateTimerCount()
    End Sub

    Private Sub PostNameButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PostNameButton.Click
        If TimerTree.SelectedNode Is Nothing Then
            MsgBox("Please select the client you want to post TimeCards for.", MsgBoxStyle.Information, myParentForm.APP_TITLE)
            Exit Sub
        End If

        Dim tc As TimeCard = Nothing
        If TimerTree.SelectedNode.Name.Contains("sub") Then
            tc = tcList(CInt(TimerTree.SelectedNode.Parent.Name))
        Else
            tc = tcList(CInt(TimerTree.SelectedNode.Name))
        End If

        ' Posts every card sharing the selected card's client ID through the parent. This handler
        ' does not change tcList itself before the rebuild.
        Me.myParentForm.PostTimersSameName(tc.Client.clientID)
        PopulateForm()
        myParentForm.SetTotalLabel()
        myParentForm.RefreshOfficeTools()
    End Sub

    Private Sub PostNameButton_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PostNameButton.MouseEnter
        CloseTimer.Enabled = False
    End Sub

    Private Sub TimerCollection_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyClass.Resize
        ' Resizing stops the close countdown so dragging an edge does not start a fade.
        Me.CloseTimer.Enabled = False
    End Sub

    ''' <summary>
    ''' Works from either node level by moving up to the card's top node. It is refused while the
    ''' parent's Timer1 is running.
    ''' </summary>
    Private Sub RestartButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestartButton.Click
        If Not myParentForm.Timer1.Enabled Then
            If TimerTree.SelectedNode IsNot Nothing Then
                Dim treeNode As TreeNode
                If TimerTree.SelectedNode.Parent IsNot Nothing Then
                    treeNode = TimerTree.SelectedNode.Parent
                Else
                    treeNode = TimerTree.SelectedNode
                End If
                Me.CloseTimer.Enabled = False
                ' Determine the timecard to restart based on the node's index in the list
                Dim tc As TimeCard
                tc = tcList(CInt(treeNode.Name))
                myParentForm.RestartTimer(tc, sender, e)
            End If
        Else
            ' A timer is already running.
            MsgBox("The current timer must be stopped before you can restart a timer.", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "Timer Conflict")
        End If
    End Sub

    Private Sub RestartButton_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestartButton.MouseEnter
        CloseTimer.Enabled = False
    End Sub

End Class
