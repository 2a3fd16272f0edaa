' Wraps one valTblHoliday row behind typed properties, each of which reads or writes the matching
' fld column of the wrapped row directly. The constructors either create a fresh row or take one
' supplied by the caller. Changes made through the properties land on that row, and changes made
' to the row elsewhere show through the properties.
Imports System.Data.Linq

Public Class Holidays
    ''' <summary>
    ''' The row every property below reads and writes; none of them check it for Nothing, so it must
    ''' be set before any property is used.
    ''' </summary>
    Private _HolidayTable As valTblHoliday

    ''' <summary>
    ''' Assigning a different row makes every property read and write that row instead.
    ''' </summary>
    Public Property HolidayTable() As valTblHoliday
        Get
            Return _HolidayTable
        End Get
        Set(ByVal value As valTblHoliday)
            _HolidayTable = value
        End Set
    End Property

    Public Property HolidayID() As Integer
        Get
            Return HolidayTable.fldHolidayID
        End Get
        Set(ByVal value As Integer)
            HolidayTable.fldHolidayID = value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return HolidayTable.fldHolidayName
        End Get
        Set(ByVal value As String)
            HolidayTable.fldHolidayName = value
        End Set
    End Property

    Public Property HolidayDate() As Date
        Get
            ' The full date and the separate month, week and day columns are stored independently;
            ' setting one does not update the others.
            Return HolidayTable.fldHolidayDate
        End Get
        Set(ByVal value As Date)
            HolidayTable.fldHolidayDate = value
        End Set
    End Property

    Public Property HolidayMonth() As Integer
        Get
            Return HolidayTable.fldHolidayMonth
        End Get
        Set(ByVal value As Integer)
            HolidayTable.fldHolidayMonth = value
        End Set
    End Property

    Public Property HolidayWeek() As Integer
        Get
            Return HolidayTable.fldHolidayWeek
        End Get
        Set(ByVal value As Integer)
            HolidayTable.fldHolidayWeek = value
        End Set
    End Property

    Public Property HolidayDay() As Integer
        Get
            Return HolidayTable.fldHolidayDay
        End Get
        Set(ByVal value As Integer)
            HolidayTable.fldHolidayDay = value
        End Set
    End Property

    Public Property HolidayType() As Integer
        Get
            Return HolidayTable.fldHolidayType
        End Get
        Set(ByVal value As Integer)
            HolidayTable.fldHolidayType = value
        End Set
    End Property

    Public Property ShowHoliday() As Boolean
        Get
            Return HolidayTable.fldHolidayShow
        End Get
        Set(ByVal value As Boolean)
            HolidayTable.fldHolidayShow = value
        End Set
    End Property

    Public Property HolidayCategory() As Integer
        Get
            Return HolidayTable.fldHolidayCategory
        End Get
        Set(ByVal value As Integer)
            HolidayTable.fldHolidayCategory = value
        End Set
    End Property

    ''' <summary>
    ''' create a new Holiday
    ''' </summary>
    Public Sub New()
        ' Gives the wrapper an empty row so the properties can be used at once.
        HolidayTable = New valTblHoliday
    End Sub

    Public Sub New(ByVal HolidaysTable As valTblHoliday)
        ' Keeps the row passed in; passing Nothing leaves every property without a row to use.
        HolidayTable = HolidaysTable
    End Sub
End Class
