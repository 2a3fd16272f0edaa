' Fills the list from current-event rows, either for one exact date or for one employee filtered
' by done flag and list date.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq

Partial Public Class ActivityManager
    Inherits List(Of Activity)

    Public Sub New(ByVal dtDate As DateTime)
        db = New OfficeToolsDataContext(Utility.GetSQLConnectionString)
        ' The query runs only when the loop enumerates it; the whole DateTime, time part included,
        ' must match.
        Dim cur = From a In db.tblCurrentEvents _
                    Where a.fldDate = dtDate

        For Each r In cur
            Dim act As New Activity(r)
            Me.Add(act)
        Next

    End Sub


    Public Sub New(ByVal EmployeeID As Integer, ByVal Current As Boolean, ByVal dtDate As DateTime)
        db = New OfficeToolsDataContext(Utility.GetSQLConnectionString)
        ' Current is compared with fldDone, so True selects done rows.
        Dim cur = From a In db.tblCurrentEvents _
                    Where a.fldEmployeeID = EmployeeID And a.fldDone = Current _
                    And a.fldActivityListDate <= dtDate

        For Each r In cur
            Dim act As New Activity(r)
            Me.Add(act)
        Next

    End Sub

End Class
