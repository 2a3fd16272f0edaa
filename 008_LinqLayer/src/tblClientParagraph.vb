' Maps each row of dbo.tblClientParagraph to an object whose properties read and write the private
' fields named in the Column attributes. LINQ to SQL fills and saves those fields directly. Every
' setter first compares the new value with the stored one. Only when they differ does it raise
' PropertyChanging, write the field, and raise PropertyChanged with the property name. Concurrent
' edits are detected through the SSMA_TimeStamp rowversion, because every other column opts out of
' update checks.
Imports System
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.tblClientParagraph")> _
Public Class tblClientParagraph
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared args instance with an empty property name serves every PropertyChanging raise, so
    ''' no object is allocated per write. Listeners learn that the entity is about to change but not
    ''' which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Sub New()
    End Sub

    Private _fldClientParagraphID As Integer

    Private _fldClientParagraphContactID As System.Nullable(Of Integer)

    Private _fldClientParagraphTitle As String

    Private _fldClientParagraphText As String

    Private _SSMA_TimeStamp As System.Data.Linq.Binary

    ''' <summary>
    ''' The database assigns this identity value, and AutoSync.OnInsert has LINQ to SQL copy it back
    ''' into the field after the insert. Until then a new object holds 0.
    ''' </summary>
    <Column(Storage:="_fldClientParagraphID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True, UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldClientParagraphID() As Integer
        Get
            Return Me._fldClientParagraphID
        End Get
        Set(ByVal value As Integer)
            ' Equal values return without raising events, so re-assigning the current value does
            ' not mark the row as changed.
            If ((Me._fldClientParagraphID = value) _
                        = False) Then
                ' PropertyChanging is raised before the field is written, so a change tracker
                ' listening to it can still capture the original value.
                Me.SendPropertyChanging()
                Me._fldClientParagraphID = value
                Me.SendPropertyChanged("fldClientParagraphID")
            End If

        End Set
    End Property

    <Column(Storage:="_fldClientParagraphContactID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldClientParagraphContactID() As System.Nullable(Of Integer)
        Get
            Return Me._fldClientParagraphContactID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Equals treats two Nothing values as equal and Nothing versus any number as
            ' different, so clearing 7 to Nothing counts as a change.
            If (Me._fldClientParagraphContactID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldClientParagraphContactID = value
                Me.SendPropertyChanged("fldClientParagraphContactID")
            End If

        End Set
    End Property

    ''' <summary>
    ''' The setter rejects neither Nothing nor strings over 250 characters. Those limits come from
    ''' the column definition and take effect only when the row is written.
    ''' </summary>
    <Column(Storage:="_fldClientParagraphTitle", DbType:="NVarChar(250) NOT NULL", CanBeNull:=False, UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldClientParagraphTitle() As String
        Get
            Return Me._fldClientParagraphTitle
        End Get
        Set(ByVal value As String)
            ' String.Equals compares ordinally and case-sensitively, so changing "Intro" to
            ' "intro" raises both events.
            If (String.Equals(Me._fldClientParagraphTitle, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldClientParagraphTitle = value
                Me.SendPropertyChanged("fldClientParagraphTitle")
            End If

        End Set
    End Property

    <Column(Storage:="_fldClientParagraphText", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldClientParagraphText() As String
        Get
            Return Me._fldClientParagraphText
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldClientParagraphText, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldClientParagraphText = value
                Me.SendPropertyChanged("fldClientParagraphText")
            End If

        End Set
    End Property

    ''' <summary>
    ''' IsVersion makes this rowversion the concurrency token: updates and deletes are matched
    ''' against the value last read. AutoSync.Always reloads it after each insert and update.
    ''' </summary>
    <Column(Storage:="_SSMA_TimeStamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=False, IsDbGenerated:=True, IsVersion:=True, UpdateCheck:=UpdateCheck.Never)> _
    Public Property SSMA_TimeStamp() As System.Data.Linq.Binary
        Get
            Return Me._SSMA_TimeStamp
        End Get
        Set(ByVal value As System.Data.Linq.Binary)
            If (Object.Equals(Me._SSMA_TimeStamp, value) = False) Then
                Me.SendPropertyChanging()
                Me._SSMA_TimeStamp = value
                Me.SendPropertyChanged("SSMA_TimeStamp")
            End If

        End Set
    End Property


#Region "INotifyPropertyChanged Members"
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub
#End Region

End Class
