''' <summary>
''' The Employee rows with the given ID, over tblEmployees.
''' </summary>
Public Class EmployeeManager
    Inherits List(Of Employee)

    Private db As OfficeToolsDataContext

    Public Sub New(ByVal EmployeeID As Integer)
        db = New OfficeToolsDataContext(Utility.GetSQLConnectionString)
        For Each e As tblEmployee In From x In db.tblEmployees Where x.fldEmployeeID = EmployeeID
            Add(New Employee(e))
        Next
    End Sub
End Class
