' Maps the dbo.valTblFileType lookup table, where each row describes a file type with a
' description, a current flag, a type number and month and year intervals. Each object also owns
' the set of tblDocument rows that refer to it through fldDocumentFileTypeID. Scalar properties
' share one sequence (compare, notify, write, notify) so a DataContext can track changes. The
' tblDocuments set calls back into this class whenever a document is added or removed, pointing
' that document's valTblFileType reference at this row or clearing it. Every column carries
' UpdateCheck.Never, and SSMA_TimeStamp is read back after each insert and update, so update
' conflicts are judged on that version value.
Imports System
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.valTblFileType")> _
Partial Public Class valTblFileType
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Reused for every PropertyChanging notice, because these notices carry no property name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _fldFileTypeID As Integer

    Private _fldFileTypeDescription As String

    Private _fldCurrent As System.Nullable(Of Boolean)

    Private _fldFileTypeNumber As System.Nullable(Of Integer)

    ''' <summary>
    ''' The month and year intervals are independent nullable numbers; nothing in this class
    ''' validates or combines them, and a NULL column arrives as an empty Nullable.
    ''' </summary>
    Private _fldDocumentArchiveMonthInterval As System.Nullable(Of Integer)

    Private _fldDocumentArchiveYearInterval As System.Nullable(Of Integer)

    Private _SSMA_TimeStamp As System.Data.Linq.Binary

    ''' <summary>
    ''' Created once in the constructor and never replaced, so its add and remove callbacks stay
    ''' attached for the object's lifetime.
    ''' </summary>
    Private _tblDocuments As EntitySet(Of tblDocument)

#Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
#End Region
    Public Sub New()
        MyBase.New()
        ' Wiring both callbacks before OnCreated means any document added from that hook is
        ' already linked back to this row.
        Me._tblDocuments = New EntitySet(Of tblDocument)(AddressOf Me.attach_tblDocuments, AddressOf Me.detach_tblDocuments)
        OnCreated()
    End Sub

    ''' <summary>
    ''' Identity key assigned by the database; AutoSync.OnInsert fills it in after insert, so a new
    ''' object holds 0 until submit.
    ''' </summary>
    <Column(Storage:="_fldFileTypeID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True, UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldFileTypeID() As Integer
        Get
            Return Me._fldFileTypeID
        End Get
        Set(ByVal value As Integer)
            If ((Me._fldFileTypeID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._fldFileTypeID = value
                Me.SendPropertyChanged("fldFileTypeID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldFileTypeDescription", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldFileTypeDescription() As String
        Get
            Return Me._fldFileTypeDescription
        End Get
        Set(ByVal value As String)
            ' Shared String.Equals tolerates Nothing on either side; the NVarChar(50) limit is
            ' left to the database.
            If (String.Equals(Me._fldFileTypeDescription, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldFileTypeDescription = value
                Me.SendPropertyChanged("fldFileTypeDescription")
            End If
        End Set
    End Property

    <Column(Storage:="_fldCurrent", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldCurrent() As System.Nullable(Of Boolean)
        Get
            Return Me._fldCurrent
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            ' Three states are possible here: True, False and no value; Nothing to False is a
            ' change and raises both events.
            If (Me._fldCurrent.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCurrent = value
                Me.SendPropertyChanged("fldCurrent")
            End If
        End Set
    End Property

    <Column(Storage:="_fldFileTypeNumber", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldFileTypeNumber() As System.Nullable(Of Integer)
        Get
            Return Me._fldFileTypeNumber
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldFileTypeNumber.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldFileTypeNumber = value
                Me.SendPropertyChanged("fldFileTypeNumber")
            End If
        End Set
    End Property

    <Column(Storage:="_fldDocumentArchiveMonthInterval", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldDocumentArchiveMonthInterval() As System.Nullable(Of Integer)
        Get
            Return Me._fldDocumentArchiveMonthInterval
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Equals: empty versus 6 differs and raises events, 6 versus 6 returns
            ' without notice.
            If (Me._fldDocumentArchiveMonthInterval.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldDocumentArchiveMonthInterval = value
                Me.SendPropertyChanged("fldDocumentArchiveMonthInterval")
            End If
        End Set
    End Property

    <Column(Storage:="_fldDocumentArchiveYearInterval", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldDocumentArchiveYearInterval() As System.Nullable(Of Integer)
        Get
            Return Me._fldDocumentArchiveYearInterval
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldDocumentArchiveYearInterval.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldDocumentArchiveYearInterval = value
                Me.SendPropertyChanged("fldDocumentArchiveYearInterval")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Read back after every insert and update (AutoSync.Always), so this holds the value the
    ''' database will compare on the next update.
    ''' </summary>
    <Column(Storage:="_SSMA_TimeStamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=False, IsDbGenerated:=True, IsVersion:=True, UpdateCheck:=UpdateCheck.Never)> _
    Public Property SSMA_TimeStamp() As System.Data.Linq.Binary
        Get
            Return Me._SSMA_TimeStamp
        End Get
        Set(ByVal value As System.Data.Linq.Binary)
            ' Object.Equals handles Nothing on either side before deferring to Binary's Equals.
            If (Object.Equals(Me._SSMA_TimeStamp, value) = False) Then
                Me.SendPropertyChanging()
                Me._SSMA_TimeStamp = value
                Me.SendPropertyChanged("SSMA_TimeStamp")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ThisKey and OtherKey pair fldFileTypeID with each document's fldDocumentFileTypeID: a file
    ''' type with key 3 loads the documents whose fldDocumentFileTypeID is 3.
    ''' </summary>
    <Association(Name:="valTblFileType_tblDocument", Storage:="_tblDocuments", ThisKey:="fldFileTypeID", OtherKey:="fldDocumentFileTypeID")> _
    Public Property tblDocuments() As EntitySet(Of tblDocument)
        Get
            Return Me._tblDocuments
        End Get
        Set(ByVal value As EntitySet(Of tblDocument))
            ' Assign copies value's documents into the existing set instead of replacing it, so
            ' each copied document still passes through attach_tblDocuments.
            Me._tblDocuments.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Runs on each Add to the set: raises PropertyChanging on this parent, then sets the
    ''' document's valTblFileType reference to this row so the document side agrees with the set.
    ''' </summary>
    Private Sub attach_tblDocuments(ByVal entity As tblDocument)
        Me.SendPropertyChanging()
        entity.valTblFileType = Me
    End Sub

    ''' <summary>
    ''' Runs on each Remove: after flagging this parent, it clears the document's valTblFileType
    ''' reference so the document no longer names this file type.
    ''' </summary>
    Private Sub detach_tblDocuments(ByVal entity As tblDocument)
        Me.SendPropertyChanging()
        entity.valTblFileType = Nothing
    End Sub
End Class
