''' <summary>
''' PortManager loads every PortConfig row into a list of Ports wrappers and looks one up by
''' employee. Ports exposes the row's IDs, Windows user name, IP address and the send and receive
''' port numbers as properties. Only the two string properties pass through Utility.nz, which turns
''' null into an empty string; the integer properties read the row directly.
''' </summary>
Public Class PortManager
    Inherits Collections.Generic.List(Of Ports)
    ''' <summary>
    ''' Used only by the constructor to read the rows.
    ''' </summary>
    Private db As New OfficeToolsDataContext(Utility.GetSQLConnectionString)
    Public Sub New()
        Dim lstPorts = From p In db.PortConfigs
        Dim p2 As Ports
        For Each port In lstPorts
            p2 = New Ports(port)
            Me.Add(p2)
        Next
    End Sub

    ''' <summary>
    ''' Linear search that takes the first Ports whose EmployeeID matches; with no match it returns
    ''' a new Ports over an empty PortConfig rather than Nothing, and that object is not added to
    ''' the list.
    ''' </summary>
    Public Function GetPort(ByVal EmployeeID As Integer) As Ports
        Dim po As Ports = Nothing
        For Each p As Ports In Me
            If p.EmployeeID = EmployeeID Then
                po = p
                Exit For
            End If
        Next
        If po Is Nothing Then
            Return New Ports
        Else
            Return po
        End If
    End Function
End Class

Public Class Ports
    Private _Ports As PortConfig

    ''' <summary>
    ''' Gives the wrapper a blank PortConfig so property access does not meet a null row.
    ''' </summary>
    Public Sub New()
        Me.OTPorts = New PortConfig
    End Sub

    Public Sub New(ByVal P As PortConfig)
        OTPorts = P
    End Sub

    ''' <summary>
    ''' The wrapped row; every property below reads and writes it directly.
    ''' </summary>
    Public Property OTPorts() As PortConfig
        Get
            Return _Ports
        End Get
        Set(ByVal value As PortConfig)
            _Ports = value
        End Set
    End Property

    Public Property ID() As Integer
        Get
            Return Me.OTPorts.NetworkConfigID
        End Get
        Set(ByVal value As Integer)
            Me.OTPorts.NetworkConfigID = value
        End Set
    End Property

    Public Property WindowsUsername() As String
        Get
            Return Utility.nz(Me.OTPorts.WindowsUsername, "")
        End Get
        Set(ByVal value As String)
            Me.OTPorts.WindowsUsername = value
        End Set
    End Property

    Public Property otSendPort() As Integer
        Get
            Return Me.OTPorts.otSendPort
        End Get
        Set(ByVal value As Integer)
            Me.OTPorts.otSendPort = value
        End Set
    End Property

    Public Property otReceivePort() As Integer
        Get
            Return Me.OTPorts.otReceivePort
        End Get
        Set(ByVal value As Integer)
            Me.OTPorts.otReceivePort = value
        End Set
    End Property

    Public Property emSendPort() As Integer
        Get
            Return Me.OTPorts.emSendPort
        End Get
        Set(ByVal value As Integer)
            Me.OTPorts.emSendPort = value
        End Set
    End Property

    Public Property emReceivePort() As Integer
        Get
            Return Me.OTPorts.emReceivePort
        End Get
        Set(ByVal value As Integer)
            Me.OTPorts.emReceivePort = value
        End Set
    End Property

    Public Property IPAddress() As String
        Get
            Return Utility.nz(Me.OTPorts.IPAddress, "")
        End Get
        Set(ByVal value As String)
            Me.OTPorts.IPAddress = value
        End Set
    End Property

    Public Property EmployeeID() As Integer
        Get
            Return Me.OTPorts.EmployeeID
        End Get
        Set(ByVal value As Integer)
            Me.OTPorts.EmployeeID = value
        End Set
    End Property

End Class
