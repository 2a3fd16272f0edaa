' Wraps one valTblScheduleColor row as a location with an ID, description, color and current flag,
' read and written through properties. The color is stored in the row as a packed ARGB integer: it
' is converted with ToArgb on write and rebuilt with Color.FromArgb on read.
Imports System.Data.Linq

Public Class Location
    Private _LocationTable As valTblScheduleColor

    ''' <summary>
    ''' create a new location
    ''' </summary>
    Public Sub New()
        _LocationTable = New valTblScheduleColor
    End Sub

    Public Sub New(ByVal LocTable As valTblScheduleColor)
        _LocationTable = LocTable
    End Sub

    Public Property LocationTable() As valTblScheduleColor
        Get
            Return _LocationTable
        End Get
        Set(ByVal value As valTblScheduleColor)
            _LocationTable = value
        End Set
    End Property

    Public Property LocationID() As Integer
        Get
            Return nz(_LocationTable.fldScheduleColorID, 0)
        End Get
        Set(ByVal value As Integer)
            _LocationTable.fldScheduleColorID = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return nz(_LocationTable.fldScheduleColorDescription, "")
        End Get
        Set(ByVal value As String)
            _LocationTable.fldScheduleColorDescription = value
        End Set
    End Property

    Public Property LocationColor() As Color
        Get
            ' The value passed alongside the stored number is white with alpha 0, which packs to
            ' &H00FFFFFF (16777215). Because ToArgb keeps alpha, a color's transparency survives a
            ' write and read back.
            Return Color.FromArgb(nz(_LocationTable.fldScheduleColorNumber, Color.FromArgb(0, Color.White).ToArgb))
        End Get
        Set(ByVal value As Color)
            _LocationTable.fldScheduleColorNumber = value.ToArgb
        End Set
    End Property

    Public Property Current() As Boolean
        Get
            ' The result is converted to Boolean on return, so any nonzero value reads as True.
            Return nz(_LocationTable.fldCurrent, 0)
        End Get
        Set(ByVal value As Boolean)
            _LocationTable.fldCurrent = value
        End Set
    End Property

End Class
