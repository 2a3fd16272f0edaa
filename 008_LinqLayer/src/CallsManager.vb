' Loads rows from tblCalls into a list of Calls and keeps one data context so that Save and Delete
' write changes back through it. The constructors load all calls, one contact's calls, or one
' contact's uncompleted calls. AddNew appends an unsaved call.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq

Public Class CallsManager
    Inherits List(Of Calls)
    ''' <summary>
    ''' Save and Delete use this context, so loaded rows stay tracked and their edits are written by
    ''' SubmitChanges.
    ''' </summary>
    Dim db As OfficeToolsDataContext
    Public Sub New()
        db = New OfficeToolsDataContext(GetSQLConnectionString)
        Dim cdlist As IQueryable(Of tblCall) = _
                    From c In db.tblCalls _
                    Select c
        Dim tmpCall As Calls
        For Each cd As tblCall In cdlist
            tmpCall = New Calls(cd)
            Me.Add(tmpCall)
        Next
    End Sub
    Public Sub New(ByVal ContactID As Integer)
        db = New OfficeToolsDataContext(GetSQLConnectionString)
        Dim cdlist As IQueryable(Of tblCall) = _
                    From c In db.tblCalls _
                    Where c.fldContactID = ContactID
        Dim tmpCall As Calls
        For Each cd As tblCall In cdlist
            tmpCall = New Calls(cd)
            Me.Add(tmpCall)
        Next
    End Sub
    Public Sub New(ByVal ContactID As Integer, ByVal Completed As Boolean)
        db = New OfficeToolsDataContext(GetSQLConnectionString)
        ' When Completed is True, every call of the contact is loaded. Only False narrows the
        ' query to rows whose fldCompleted is False.
        If Completed Then
            Dim cdlist As IQueryable(Of tblCall) = _
                        From c In db.tblCalls _
                        Where c.fldContactID = ContactID
            Dim tmpCall As Calls
            For Each cd As tblCall In cdlist
                tmpCall = New Calls(cd)
                Me.Add(tmpCall)
            Next
        Else
            Dim cdlist As IQueryable(Of tblCall) = _
                        From c In db.tblCalls _
                        Where c.fldContactID = ContactID _
                        And c.fldCompleted = Completed
            Dim tmpCall As Calls
            For Each cd As tblCall In cdlist
                tmpCall = New Calls(cd)
                Me.Add(tmpCall)
            Next
        End If
    End Sub
    Public Function AddNew() As Calls
        Dim tmpCall As New Calls
        Me.Add(tmpCall)
        Return tmpCall
    End Function
    Public Sub Save()
        For Each c As Calls In Me
            ' A CallID of 0 marks a call with no row yet, so its row is queued for insert. Other
            ' calls are already tracked.
            If c.CallID = 0 Then
                db.tblCalls.InsertOnSubmit(c.CallsTable)
            End If
            ' Changes are submitted once per call, so each call is written before its activity
            ' event is created.
            db.SubmitChanges()
            If (c.Popup Or c.ReminderDateTime <> NullDate) And c.CallHasChanged Then
                CreateActivityListEvent(c)
            End If
        Next
    End Sub
    Public Sub Save(ByVal c As Calls)
        If c.CallID = 0 Then
            db.tblCalls.InsertOnSubmit(c.CallsTable)
        End If
        db.SubmitChanges()
        ' An activity event is created only for a changed call that has a popup or a reminder.
        If (c.Popup Or c.ReminderDateTime <> NullDate) And c.CallHasChanged Then
            CreateActivityListEvent(c)
        End If
    End Sub
    Public Sub Delete(ByVal c As Calls)
        ' An unsaved call has no row to delete, so it is only removed from the list.
        If c.CallID <> 0 Then
            db.tblCalls.DeleteOnSubmit(c.CallsTable)
            db.SubmitChanges()
        End If
        Me.Remove(c)
    End Sub
End Class
