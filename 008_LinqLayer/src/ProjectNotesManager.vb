''' <summary>
''' The notes of one project, over tblProjectNotes.
''' </summary>
Public Class ProjectNotesManager
    Inherits List(Of tblProjectNote)

    Private db As OfficeToolsDataContext

    Public Sub New(ByVal ProjectID As Integer)
        db = New OfficeToolsDataContext(Utility.GetSQLConnectionString)
        ' The list holds this project's notes as read at construction. Copy writes through the
        ' same context, but it does not update this list.
        AddRange(From n In db.tblProjectNotes Where n.fldProjectNoteProjectID = ProjectID)
    End Sub

    ''' <summary>
    ''' Adds to toProjectID a copy of each note of fromProjectID.
    ''' </summary>
    Public Sub Copy(ByVal fromProjectID As Integer, ByVal toProjectID As Integer)
        ' ToList reads every source note before any insert is queued. Each copy keeps the text,
        ' print flag, date, time, employee and estimate but gets toProjectID; properties not set
        ' here keep their defaults.
        For Each n As tblProjectNote In (From x In db.tblProjectNotes Where x.fldProjectNoteProjectID = fromProjectID).ToList
            db.tblProjectNotes.InsertOnSubmit(New tblProjectNote With {.fldProjectNoteProjectID = toProjectID, _
                .fldProjectNoteText = n.fldProjectNoteText, .fldProjectNotePrint = n.fldProjectNotePrint, _
                .fldProjectNoteDate = n.fldProjectNoteDate, .fldProjectNoteTime = n.fldProjectNoteTime, _
                .fldProjectNoteEmployeeID = n.fldProjectNoteEmployeeID, .fldProjectNoteEstimate = n.fldProjectNoteEstimate})
        Next
        ' A single SubmitChanges writes all copies at once. If fromProjectID equals toProjectID,
        ' the project's notes are doubled.
        db.SubmitChanges()
    End Sub
End Class
