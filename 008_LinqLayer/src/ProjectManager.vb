''' <summary>
''' The Project rows with the given ID, over tblProject.
''' </summary>
Public Class ProjectManager
    Inherits List(Of Project)

    Private db As OfficeToolsDataContext

    Public Sub New(ByVal ProjectID As Integer)
        db = New OfficeToolsDataContext(Utility.GetSQLConnectionString)
        For Each p As tblProject In From x In db.tblProjects Where x.fldProjectID = ProjectID
            Add(New Project(p))
        Next
    End Sub
End Class
