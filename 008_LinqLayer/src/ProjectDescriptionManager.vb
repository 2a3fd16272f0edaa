' Fills itself at construction by wrapping rows of valTblProjectDescriptions, queried through a
' data context, as ProjectDescription objects: all rows, or only those matching a given
' fldProjectDescID.
Option Explicit On

Public Class ProjectDescriptionManager
    Inherits List(Of ProjectDescription)

    Private db As OfficeToolsDataContext

    Public Sub New()
        db = New OfficeToolsDataContext(Utility.GetSQLConnectionString) ' Conn
        Dim DescsQuery = From d In db.valTblProjectDescriptions Select d

        For Each D In DescsQuery
            Dim Temp As New ProjectDescription(D)
            Add(Temp)
        Next
    End Sub
    Public Sub New(ByVal ProjectDescID As Integer)
        db = New OfficeToolsDataContext(Utility.GetSQLConnectionString) ' Conn
        ' The query runs only when the loop enumerates it, and an unmatched ID leaves the list
        ' empty.
        Dim DescsQuery = From d In db.valTblProjectDescriptions Where d.fldProjectDescID = ProjectDescID Select d

        For Each D In DescsQuery
            Dim Temp As New ProjectDescription(D)
            Add(Temp)
        Next
    End Sub

End Class
