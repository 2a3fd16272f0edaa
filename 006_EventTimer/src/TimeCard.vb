' Holds one block of tracked time: the client, work code and optional project it is billed to,
' start and end times, notes and source identifiers. Setting EndTime also recomputes TotalTime
' from the current StartTime, so StartTime must be assigned first. The read-only description
' properties read through to the linked business objects.
Imports BusinessLayer

Public Class TimeCard
    Private _Client As Client
    Private _WorkCode As WorkCode
    Private _Project As Project
    Private _StartTime As Date
    Private _EndTime As Date
    Private _Notes As String = String.Empty
    ''' <summary>
    ''' Hours stored as a Single. It is normally filled by the EndTime setter; a value set directly
    ''' is overwritten by the next EndTime assignment.
    ''' </summary>
    Private _TotalTime As Single = 0
    Private _Source As Integer = 0
    Private _SourceID As Integer = 0
    Private _EventNotes As String = String.Empty

    Public Property Client() As Client
        Get
            Return _Client
        End Get
        Set(ByVal value As Client)
            _Client = value
        End Set
    End Property
    Public Property WorkCode() As WorkCode
        Get
            Return _WorkCode
        End Get
        Set(ByVal value As WorkCode)
            _WorkCode = value
        End Set
    End Property
    Public Property Project() As Project
        Get
            Return _Project
        End Get
        Set(ByVal value As Project)
            _Project = value
        End Set
    End Property
    Public Property StartTime() As Date
        Get
            Return _StartTime
        End Get
        Set(ByVal value As Date)
            ' The value is rebuilt from its short date and short time strings, so it keeps only
            ' what those culture patterns print. The usual short time pattern leaves out seconds,
            ' so durations are measured in whole minutes.
            _StartTime = Date.Parse(value.ToShortDateString & " " & value.ToShortTimeString)
        End Set
    End Property
    Public Property EndTime() As Date
        Get
            Return _EndTime
        End Get
        Set(ByVal value As Date)
            Dim dateEndTime As Date = Date.Parse(value.ToShortDateString & " " & value.ToShortTimeString)
            _EndTime = dateEndTime
            ' StartTime is normalized the same way before subtracting. A start of 9:15 and an end
            ' of 10:45 gives a TotalTime of 1.5. An end before the start gives a negative total,
            ' and an unset StartTime (the Date default) gives a very large one.
            Dim myTimeSpan As TimeSpan = dateEndTime.Subtract(Date.Parse(StartTime.ToShortDateString & " " & StartTime.ToShortTimeString))
            TotalTime = myTimeSpan.TotalHours
        End Set
    End Property
    Public Property Notes() As String
        Get
            Return _Notes
        End Get
        Set(ByVal value As String)
            _Notes = value
        End Set
    End Property
    Public Property TotalTime() As Single
        Get
            Return _TotalTime
        End Get
        Set(ByVal value As Single)
            _TotalTime = value
        End Set
    End Property
    Public ReadOnly Property ClientName() As String
        Get
            ' Unlike ProjectDesc there is no Nothing check here, so Client must be assigned before
            ' this is read.
            Return Client.clientName
        End Get
    End Property
    Public ReadOnly Property WorkCodeDesc() As String
        Get
            Return WorkCode.workCodeDesc
        End Get
    End Property
    Public ReadOnly Property ProjectDesc() As String
        Get
            ' Project is optional, and a card without one shows an empty description.
            If Not (Project Is Nothing) Then
                Return Project.yearProject
            End If
            Return String.Empty
        End Get
    End Property
    Public Property Source() As Integer
        Get
            Return _Source
        End Get
        Set(ByVal value As Integer)
            _Source = value
        End Set
    End Property
    Public Property SourceID() As Integer
        Get
            Return _SourceID
        End Get
        Set(ByVal value As Integer)
            _SourceID = value
        End Set
    End Property
    Public Property EventNotes() As String
        Get
            Return _EventNotes
        End Get
        Set(ByVal value As String)
            _EventNotes = value
        End Set
    End Property
End Class
