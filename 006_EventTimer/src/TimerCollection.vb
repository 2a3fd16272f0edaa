' Pop-up form that lists the owner form's collected time cards in a tree and lets the user delete,
' restart or post them. Each card becomes a top-level node named by its index in tcList, with one
' child named that index plus "sub". The handlers map a selected node back to a card by that name,
' so the tree must be rebuilt through PopulateForm after every list change. Deletions are mirrored
' into the owner's TimeCardList and time counters, and the form fades in, fades out and
' auto-closes when the mouse stays away.
Imports System.Windows.Forms
Imports BusinessLayer

Public Class TimerCollection
    ''' <summary>
    ''' Holds the list passed to the constructor, not a copy, so removals and clears here change
    ''' that caller's list.
    ''' </summary>
    Public tcList As List(Of TimeCard)
    Private myParentForm As TimerForm
    Public Sub New(ByVal timeCardList As List(Of TimeCard), ByVal owner As TimerForm)
        InitializeComponent()
        Me.ShowInTaskbar = False
        tcList = timeCardList
        myParentForm = owner
        ' FadeInTimer_Tick makes the form visible and raises Opacity in steps of 0.2 until it
        ' reaches 1.
        FadeInTimer.Enabled = True
    End Sub

#Region "Button Events"
    Private Sub DeleteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton.Click
        If TimerTree.SelectedNode Is Nothing Then Exit Sub
        Dim tc As TimeCard
        ' Child nodes carry the "sub" suffix, so the card is looked up through the parent. The
        ' index-string name is converted to an Integer for List.Item.
        If TimerTree.SelectedNode.Name.Contains("sub") Then
            tc = tcList.Item(TimerTree.SelectedNode.Parent.Name)
        Else
            tc = tcList.Item(TimerTree.SelectedNode.Name)
        End If
        ' Only the Hours, Minutes and Seconds components are subtracted, not the totals. A card
        ' from 9:15 to 10:45 removes 1 hour and 30 minutes from the owner's counters.
        Dim span As TimeSpan = tc.EndTime.Subtract(tc.StartTime)
        myParentForm.m_hours -= span.Hours
        myParentForm.m_minutes -= span.Minutes
        myParentForm.m_seconds -= span.Seconds
        tcList.Remove(tc)
        myParentForm.TimeCardList.Remove(tc)
        TimerTree.Nodes.Remove(TimerTree.SelectedNode)
        ' Rebuilding renumbers the remaining nodes so their names match the shifted indexes in
        ' tcList.
        Me.PopulateForm()
        myParentForm.SetTotalLabel()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer runs once, because it disables itself before filling and showing the form.
        Timer1.Enabled = False
        Me.PopulateForm()
        Me.Show()
    End Sub

    Private Sub DeleteAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteAllButton.Click
        myParentForm.TimeCardList.Clear()
        myParentForm.m_hours = 0
        myParentForm.m_minutes = 0
        myParentForm.m_seconds = 0
        tcList.Clear()
        Me.PopulateForm()
        myParentForm.SetTotalLabel()
    End Sub

    Private Sub TimerCollection_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The first close request is cancelled and turned into a fade-out. When FadeOutTimer
        ' reaches zero opacity it calls Close again, and because the timer is then enabled, that
        ' close goes through. The size is saved on both passes.
        If Not FadeOutTimer.Enabled Then
            e.Cancel = True
            FadeOutTimer.Enabled = True
        End If
        My.Settings.CollectionFormHeight = Me.Height
        My.Settings.CollectionFormWidth = Me.Width
        My.Settings.Save()
    End Sub

    Private Sub TimerCollection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form opens at the mouse position, using the size saved at the last close.
        Me.Top = Cursor.Position.Y
        Me.Left = Cursor.Position.X
        Me.Width = My.Settings.CollectionFormWidth
        Me.Height = My.Settings.CollectionFormHeight
    End Sub

    Private Sub CloseTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseTimer.Tick
        ' Leaving the form or the tree enables this delay, and entering the form, the tree or any
        ' button disables it. The fade-out therefore starts only after the pointer has stayed away
        ' for one interval.
        CloseTimer.Enabled = False
        FadeOutTimer.Enabled = True
    End Sub

#Region "MouseEvents"
    Private Sub TimerCollection_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        Me.CloseTimer.Enabled = False
    End Sub

    Private Sub TimerCollection_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        Me.CloseTimer.Enabled = True
    End Sub

    Private Sub DeleteAllButton_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteAllButton.MouseEnter
        Me.CloseTimer.Enabled = False
    End Sub

    Private Sub DeleteButton_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton.MouseEnter
        Me.CloseTimer.Enabled = False
    End Sub

    Private Sub PostAllButton_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PostAllButton.MouseEnter
        Me.CloseTimer.Enabled = False
    End Sub

    Private Sub TimerTree_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TimerTree.MouseDoubleClick
        ' Restart is offered only while the owner's Timer1 is stopped, and a double-click acts
        ' only on a child node. The card is then found from the parent's index name.
        If Not myParentForm.Timer1.Enabled = True Then
            If Not TimerTree.SelectedNode Is Nothing AndAlso Not TimerTree.SelectedNode.Parent Is Nothing Then
                Dim pnode As TreeNode = TimerTree.SelectedNode.Parent
                CloseTimer.Enabled = False
                If MsgBox(String.Format("Would you like to restart the timer '{0}'?", pnode.Text), MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Restart Timer?") = vbYes Then
                    Dim tc As TimeCard = tcList.Item(pnode.Name)
                    myParentForm.RestartTimer(tc, sender, e)
                End If
            End If
        End If
    End Sub

    Private Sub TimerTree_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerTree.MouseEnter
        Me.CloseTimer.Enabled = False
    End Sub
#End Region


    Private Sub FadeOutTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FadeOutTimer.Tick
        If Me.Opacity = 0 Then
            Me.Close()
        Else
            ' Each tick lowers Opacity by 0.2 until it reads 0, and then Close runs again.
            Me.Opacity -= 0.2
        End If
    End Sub

    Private Sub FadeInTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FadeInTimer.Tick
        If Not Me.Visible Then
            Me.Visible = True
        End If
        If Me.Opacity < 1 Then
            Me.Opacity += 0.2
        Else
            FadeInTimer.Enabled = False
        End If
    End Sub

    Private Sub TimerTree_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerTree.MouseLeave
        Me.CloseTimer.Enabled = True
    End Sub

    Private Sub PostAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PostAllButton.Click
        ' Time is posted before the question, so answering No still leaves it posted. Answering
        ' Yes also creates time cards, completes the event and empties both lists.
        myParentForm.PostTimeToEvent()

        If MsgBox("Would you also like to complete and create a timecard for this " & myParentForm.GetEventType(myParentForm.EventTypeID) & "?" & vbCrLf & _
                  "Choosing no will only post time to this " & myParentForm.GetEventType(myParentForm.EventTypeID) & ".", MsgBoxStyle.YesNo + MsgBoxStyle.Question, myParentForm.APP_TITLE) = MsgBoxResult.Yes Then
            myParentForm.CreateTimeCards()
            myParentForm.CompleteEvent()
            Me.tcList.Clear()
            myParentForm.TimeCardList.Clear()
            Me.PopulateForm()
            myParentForm.SetTotalLabel()
            myParentForm.RefreshOfficeTools()
        End If


    End Sub
    Private Sub TimerCollection_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.CloseTimer.Enabled = False
    End Sub

    Private Sub RestartButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestartButton.Click
        If Not myParentForm.Timer1.Enabled = True Then
            If Not TimerTree.SelectedNode Is Nothing Then
                Dim pnode As TreeNode
                ' Unlike the double-click, this accepts either a card node or its child.
                If Not TimerTree.SelectedNode.Parent Is Nothing Then
                    pnode = TimerTree.SelectedNode.Parent
                Else
                    pnode = TimerTree.SelectedNode
                End If
                CloseTimer.Enabled = False
                Dim tc As TimeCard = tcList.Item(pnode.Name)
                myParentForm.RestartTimer(tc, sender, e)
            End If
        Else
            MsgBox("The current timer must be stopped before you can restart a timer.", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "Timer Conflict")
        End If
    End Sub

    Private Sub RestartButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RestartButton.MouseEnter
        Me.CloseTimer.Enabled = False
    End Sub
#End Region

    Public Sub PopulateForm()
        TimerTree.Nodes.Clear()
        For Each tc As TimeCard In tcList
            Dim tn As TreeNode = New TreeNode
            ' The node name is the card's list index, which the handlers parse back into a card.
            ' If the same TimeCard object occurs twice, IndexOf returns the first index for both.
            tn.Name = tcList.IndexOf(tc)
            tn.Text = tc.ClientName & " - " & tc.WorkCodeDesc
            tn.ToolTipText = tc.Notes
            Dim stn As New TreeNode
            stn.Name = tn.Name & "sub"
            stn.ToolTipText = tc.Notes
            ' TotalTime is rounded to two places for display, so 1.3333 hours shows as 1.33.
            stn.Text = "Start: " & tc.StartTime.ToShortTimeString & " End: " & tc.EndTime.ToShortTimeString & " " & Math.Round(tc.TotalTime, 2) & " Hours"
            tn.Nodes.Add(stn)
            Me.TimerTree.Nodes.Add(tn)
        Next
        For Each node As TreeNode In Me.TimerTree.Nodes
            ' Each parent built above has exactly one child, so every node is expanded.
            If node.Nodes.Count > 0 Then
                node.ExpandAll()
            End If
        Next
        myParentForm.UpdateTimerCount()
    End Sub

End Class
