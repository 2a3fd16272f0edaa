' Builds a list of Activity objects from the tblCurrentEvents rows read through a LINQ to SQL
' context, taking either every row or only one employee's rows.
Imports System.Data.Linq
Partial Public Class ActivityManager
    Inherits List(Of LinqLayer.Activity)

    Private db As OfficeToolsDataContext

    Public Sub New()
        db = New OfficeToolsDataContext(Utility.GetSQLConnectionString())
        Dim queryActivities = From a In db.tblCurrentEvents Select a
        For Each a In queryActivities
            Dim activity As New Activity(a)
            Me.Add(activity)
        Next
    End Sub

    Public Sub New(ByVal EmployeeID As Integer)
        db = New OfficeToolsDataContext(Utility.GetSQLConnectionString())
        ' The filter is sent to the database, which runs the query only when the For Each
        ' enumerates it.
        Dim queryActivities = From a In db.tblCurrentEvents Where a.fldEmployeeID = EmployeeID
        For Each a In queryActivities
            Dim activity As New Activity(a)
            Me.Add(activity)
        Next
    End Sub

End Class
