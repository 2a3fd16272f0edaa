Imports System.Data.Linq
Public Class ScheduleManager
    Inherits List(Of Schedule)

    ''' <summary>
    ''' The one data context shared by every constructor, Save and Delete; rows loaded here are
    ''' tracked by it, so SubmitChanges in Save writes edits to them without an explicit update
    ''' call.
    ''' </summary>
    Private db As OfficeToolsDataContext

    Public Sub New()
        db = New OfficeToolsDataContext(GetSQLConnectionString())
        ' The query runs only when the For Each enumerates it, and each row is wrapped in a
        ' Schedule and added to this list.
        Dim scheduleQuery = From a In db.tblSchedules Select a
        For Each row In scheduleQuery
            Me.Add(New Schedule(row))
        Next
    End Sub
    Public Sub New(ByVal EmployeeID As Integer)
        db = New OfficeToolsDataContext(GetSQLConnectionString())
        Dim scheduleQuery = From a In db.tblSchedules Where a.fldScheduleEmployeeID = EmployeeID
        For Each row In scheduleQuery
            Me.Add(New Schedule(row))
        Next
    End Sub
    ''' <summary>
    ''' When Completed is True, every schedule for the contact is loaded, finished or not; when it
    ''' is False, only rows whose completed flag is False are loaded.
    ''' </summary>
    Public Sub New(ByVal ContactID As Integer, ByVal Completed As Boolean)
        db = New OfficeToolsDataContext(GetSQLConnectionString())
        If Completed Then
            Dim scheduleQuery = From a In db.tblSchedules Where a.fldScheduleContactID = ContactID
            For Each row In scheduleQuery
                Me.Add(New Schedule(row))
            Next
        Else
            Dim scheduleQuery = From a In db.tblSchedules Where a.fldScheduleContactID = ContactID And a.fldScheduleCompleted = False
            For Each row In scheduleQuery
                Me.Add(New Schedule(row))
            Next
        End If
    End Sub
    Public Sub New(ByVal EmployeeID As Integer, ByVal ContactID As Integer)
        db = New OfficeToolsDataContext(GetSQLConnectionString())
        Dim scheduleQuery = From a In db.tblSchedules Where a.fldScheduleEmployeeID = EmployeeID And a.fldScheduleContactID = ContactID
        For Each row In scheduleQuery
            Me.Add(New Schedule(row))
        Next
    End Sub
    ''' <summary>
    ''' Both date bounds are inclusive. If fldScheduleDate carries a time, an EndDate at midnight
    ''' leaves out later entries on that day.
    ''' </summary>
    Public Sub New(ByVal EmployeeID As Integer, ByVal StartDate As Date, ByVal EndDate As Date)
        db = New OfficeToolsDataContext(GetSQLConnectionString())
        Dim scheduleQuery = From a In db.tblSchedules
                Where
                a.fldScheduleEmployeeID = EmployeeID And a.fldScheduleDate >= StartDate And a.fldScheduleDate <= EndDate
        For Each row In scheduleQuery
            Me.Add(New Schedule(row))
        Next
    End Sub
    Public Sub New(ByVal EmployeeID As Integer, ByVal ContactID As Integer, ByVal StartDate As Date, ByVal EndDate As Date)
        db = New OfficeToolsDataContext(GetSQLConnectionString())
        Dim scheduleQuery = From a In db.tblSchedules
                Where
                a.fldScheduleEmployeeID = EmployeeID And a.fldScheduleDate >= StartDate And a.fldScheduleDate <= EndDate And a.fldScheduleContactID = ContactID
        For Each row In scheduleQuery
            Me.Add(New Schedule(row))
        Next
    End Sub

    ''' <summary>
    ''' A ScheduleID of 0, or null through nz, means the item is new and is queued for insert.
    ''' SubmitChanges runs once per item, so items before a failing one are already committed.
    ''' </summary>
    Public Sub Save()
        For Each appt In Me
            If nz(appt.ScheduleID, 0) = 0 Then
                db.tblSchedules.InsertOnSubmit(appt.ScheduleTable)
            End If
            db.SubmitChanges()
            ' The activity list event is created only for a changed item that has a popup or
            ' reminder set, and only after its row is submitted.
            If (appt.Popup Or appt.ReminderOn) And appt.HasChanged Then
                CreateActivityListEvent(appt)
            End If
        Next
    End Sub
    Public Sub Save(ByVal Appointment As Schedule)
        If nz(Appointment.ScheduleID, 0) = 0 Then
            db.tblSchedules.InsertOnSubmit(Appointment.ScheduleTable)
        End If
        db.SubmitChanges()
        If (Appointment.Popup Or Appointment.ReminderOn) And Appointment.HasChanged Then
            CreateActivityListEvent(Appointment)
        End If
    End Sub
    ''' <summary>
    ''' The new Schedule exists only in this list until Save inserts it, since its ScheduleID is
    ''' still 0.
    ''' </summary>
    Public Function AddNew() As Schedule
        Dim a As New Schedule
        a.ScheduleTable = New tblSchedule
        Me.Add(a)
        Return a

    End Function
    Public Sub Delete(ByVal appt As Schedule)
        ' An item with ScheduleID 0 was never stored, so it is only removed from the list.
        If appt.ScheduleID <> 0 Then
            db.tblSchedules.DeleteOnSubmit(appt.ScheduleTable)
            db.SubmitChanges()
        End If
        Me.Remove(appt)
    End Sub
End Class
