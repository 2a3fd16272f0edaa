Imports System.Data.Linq
Public Class ScheduleManager
    Inherits List(Of Schedule)

    Private db As OfficeToolsDataContext

    Public Sub New()
        db = New OfficeToolsDataContext(GetSQLConnectionString())
        Dim x = From a In db.tblSchedules Select a
        For Each xx In x
            Me.Add(New Schedule(xx))
        Next
    End Sub
    Public Sub New(ByVal EmployeeID As Integer)
        db = New OfficeToolsDataContext(GetSQLConnectionString())
        Dim x = From a In db.tblSchedules Where a.fldScheduleEmployeeID = EmployeeID
        For Each xx In x
            Me.Add(New Schedule(xx))
        Next
    End Sub
    Public Sub New(ByVal ContactID As Integer, ByVal Completed As Boolean)
        db = New OfficeToolsDataContext(GetSQLConnectionString())
        If Completed Then
            Dim x = From a In db.tblSchedules Where a.fldScheduleContactID = ContactID
            For Each xx In x
                Me.Add(New Schedule(xx))
            Next
        Else
            Dim x = From a In db.tblSchedules Where a.fldScheduleContactID = ContactID And a.fldScheduleCompleted = False
            For Each xx In x
                Me.Add(New Schedule(xx))
            Next
        End If
    End Sub
    Public Sub New(ByVal EmployeeID As Integer, ByVal ContactID As Integer)
        db = New OfficeToolsDataContext(GetSQLConnectionString())
        Dim x = From a In db.tblSchedules Where a.fldScheduleEmployeeID = EmployeeID And a.fldScheduleContactID = ContactID
        For Each xx In x
            Me.Add(New Schedule(xx))
        Next
    End Sub
    Public Sub New(ByVal EmployeeID As Integer, ByVal StartDate As Date, ByVal EndDate As Date)
        db = New OfficeToolsDataContext(GetSQLConnectionString())
        Dim x = From a In db.tblSchedules
                Where
                a.fldScheduleEmployeeID = EmployeeID And a.fldScheduleDate >= StartDate And a.fldScheduleDate <= EndDate
        For Each xx In x
            Me.Add(New Schedule(xx))
        Next
    End Sub
    Public Sub New(ByVal EmployeeID As Integer, ByVal ContactID As Integer, ByVal StartDate As Date, ByVal EndDate As Date)
        db = New OfficeToolsDataContext(GetSQLConnectionString())
        Dim x = From a In db.tblSchedules
                Where
                a.fldScheduleEmployeeID = EmployeeID And a.fldScheduleDate >= StartDate And a.fldScheduleDate <= EndDate And a.fldScheduleContactID = ContactID
        For Each xx In x
            Me.Add(New Schedule(xx))
        Next
    End Sub

    Public Sub Save()
        For Each z In Me
            If nz(z.ScheduleID, 0) = 0 Then
                db.tblSchedules.InsertOnSubmit(z.ScheduleTable)
            End If
            db.SubmitChanges()
            If (z.Popup Or z.ReminderOn) And z.HasChanged Then
                CreateActivityListEvent(z)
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
    Public Function AddNew() As Schedule
        Dim a As New Schedule
        a.ScheduleTable = New tblSchedule
        Me.Add(a)
        Return a

    End Function
    Public Sub Delete(ByVal appt As Schedule)
        If appt.ScheduleID <> 0 Then
            db.tblSchedules.DeleteOnSubmit(appt.ScheduleTable)
            db.SubmitChanges()
        End If
        Me.Remove(appt)
    End Sub
End Class
