''' <summary>
''' Class represents a Time Card Object
''' </summary>
Public Class TimeCard

   ''' <summary>
   ''' Holds one time-card entry: the client, work code and optional project it is charged to, the
   ''' start and end times, notes and the hours worked. Setting EndTime derives TotalTime from the
   ''' stored StartTime, so StartTime must be assigned first. A later change to StartTime leaves
   ''' TotalTime unchanged until EndTime is set again. The read-only name and description properties
   ''' read through to the referenced objects.
   ''' </summary>
   Private _Client As BusinessLayer.Client
   Private _WorkCode As BusinessLayer.WorkCode
   Private _Project As BusinessLayer.Project
   Private _StartTime, _EndTime As Date
   Private _Notes As String = String.Empty
   Private _TotalTime As Single = 0

   Public Property Client() As BusinessLayer.Client
      Get
         Return _Client
      End Get
      Set(ByVal value As BusinessLayer.Client)
         _Client = value
      End Set
   End Property
   Public Property WorkCode() As BusinessLayer.WorkCode
      Get
         Return _WorkCode
      End Get
      Set(ByVal value As BusinessLayer.WorkCode)
         _WorkCode = value
      End Set
   End Property
   Public Property Project() As BusinessLayer.Project
      Get
         Return _Project
      End Get
      Set(ByVal value As BusinessLayer.Project)
         _Project = value
      End Set
   End Property
   Public Property StartTime() As Date
      Get
         Return _StartTime
      End Get
      Set(ByVal value As Date)
         ' Rebuilds the value from its short date and short time text, so any part the short time
         ' format omits, such as seconds, is dropped before storing.
         Dim tempStart As Date = Date.Parse(value.ToShortDateString & _
                                            " " & _
                                            value.ToShortTimeString)
         _StartTime = tempStart
      End Set
   End Property
   Public Property EndTime() As Date
      Get
         Return _EndTime
      End Get
      Set(ByVal value As Date)
         Dim tempEndTime As Date = Date.Parse(value.ToShortDateString & _
                                              " " & _
                                              value.ToShortTimeString)
         _EndTime = tempEndTime

         ' Hours between the stored start and the new end. For example, 09:00 to 10:30 gives 1.5,
         ' and an end before the start gives a negative total.
         Dim tempTimeSpan As TimeSpan = tempEndTime.Subtract(Date.Parse(Me.StartTime.ToShortDateString & _
                                                                        " " & _
                                                                        Me.StartTime.ToShortTimeString))
         Me.TotalTime = CSng(tempTimeSpan.TotalHours)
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
         ' Requires Client to be set; unlike ProjectDesc, there is no check for Nothing here.
         Return Me.Client.clientName
      End Get
   End Property
   Public ReadOnly Property WorkCodeDesc() As String
      Get
         ' Likewise requires WorkCode to be set.
         Return Me.WorkCode.workCodeDesc
      End Get
   End Property
   Public ReadOnly Property ProjectDesc() As String
      Get
         Dim tempStr As String = String.Empty

         ' Project is optional; when none is set, an empty string is returned.
         If Not Me.Project Is Nothing Then
            tempStr = Me.Project.yearProject

         End If

         Return tempStr
      End Get
   End Property
End Class
