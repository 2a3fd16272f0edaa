''' <summary>
''' Every holiday in valTblHolidays, and the day tests made against them.
''' </summary>
Public Class HolidayManager
    Inherits List(Of Holidays)

    ''' <summary>
    ''' Holds the data context opened by the constructor; the holiday list is filled from it once
    ''' and is not refreshed afterwards.
    ''' </summary>
    Private db As OfficeToolsDataContext

    Public Sub New()
        db = New OfficeToolsDataContext(Utility.GetSQLConnectionString)
        For Each h As valTblHoliday In db.valTblHolidays
            Add(New Holidays(h))
        Next
    End Sub

    Public Function IsHoliday(ByVal day As Date) As Boolean
        ' Holidays whose stored date is null are skipped, and only the date parts are compared, so
        ' any time of day on a holiday date counts.
        Return Exists(Function(h) h.HolidayTable.fldHolidayDate.HasValue AndAlso h.HolidayDate.Date = day.Date)
    End Function

    Public Function IsWeekend(ByVal day As Date) As Boolean
        Return day.DayOfWeek = DayOfWeek.Saturday OrElse day.DayOfWeek = DayOfWeek.Sunday
    End Function
End Class
