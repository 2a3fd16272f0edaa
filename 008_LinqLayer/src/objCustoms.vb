' Wraps three custom lookup tables for contacts that all follow one pattern. Custom1, Custom2 and
' Custom5 each hold one row and expose its ID, description and current flag. Each manager is a
' list of such wrappers that owns one data context. A manager loads rows in its constructor,
' either all of them or only those whose fldCurrent matches the argument, and AddNew appends a
' wrapper around a fresh row. Save queues inserts for items whose CustomID is 0 before submitting,
' and Delete touches the database only for items that have an ID. Edits to loaded rows are written
' only by the manager whose context loaded them.
Imports System.Data.Linq

Public Class Custom1

    ''' <summary>
    ''' The wrapped row; every property reads from and writes to it directly.
    ''' </summary>
    Private _Custom1Table As valTblContactCustom1

    Public Sub New()
        Custom1Table = New valTblContactCustom1
    End Sub

    Public Sub New(ByVal C As valTblContactCustom1)
        Custom1Table = C
    End Sub

    Public Property Custom1Table() As valTblContactCustom1
        Get
            Return _Custom1Table
        End Get
        Set(ByVal value As valTblContactCustom1)
            _Custom1Table = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike Country's ID, this one is settable. Giving a new item a non-zero ID before saving
    ''' makes Save skip its insert.
    ''' </summary>
    Public Property CustomID() As Integer
        Get
            Return nz(Custom1Table.fldCustomID, 0)
        End Get
        Set(ByVal value As Integer)
            Custom1Table.fldCustomID = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return nz(Custom1Table.fldCustomDescription, "")
        End Get
        Set(ByVal value As String)
            Custom1Table.fldCustomDescription = value
        End Set
    End Property

    Public Property Current() As Boolean
        Get
            Return nz(Custom1Table.fldCurrent, False)
        End Get
        Set(ByVal value As Boolean)
            Custom1Table.fldCurrent = value
        End Set
    End Property

End Class

''' <summary>
''' The data context in db lives as long as the manager, so it keeps tracking every row it loaded or
''' queued for insert.
''' </summary>
Public Class Custom1Manager
    Inherits List(Of Custom1)
    Dim db As OfficeToolsDataContext

    Public Sub New()
        db = New OfficeToolsDataContext(GetSQLConnectionString)
        Dim customs = From x In db.valTblContactCustom1s Select x
        Dim custom As valTblContactCustom1
        Dim C As Custom1

        For Each custom In customs
            C = New Custom1(custom)
            Add(C)
        Next

    End Sub

    ''' <summary>
    ''' Loads only rows whose fldCurrent equals Current, so New(True) gives the entries marked
    ''' current and New(False) those marked not current.
    ''' </summary>
    Public Sub New(ByVal Current As Boolean)

        db = New OfficeToolsDataContext(GetSQLConnectionString)
        Dim customs = From x In db.valTblContactCustom1s Where x.fldCurrent = Current
        Dim custom As valTblContactCustom1
        Dim C As Custom1

        For Each custom In customs
            C = New Custom1(custom)
            Add(C)
        Next

    End Sub

    ''' <summary>
    ''' The new wrapper goes only into the list; nothing reaches the database until Save.
    ''' </summary>
    Public Function AddNew() As Custom1
        Dim C As Custom1 = New Custom1
        Add(C)
        Return C
    End Function

    ''' <summary>
    ''' SubmitChanges runs once per list item, after any insert for that item is queued. With an
    ''' empty list it is never called, so pending edits to the context are not written.
    ''' </summary>
    Public Sub Save()
        Dim C As Custom1
        For Each C In Me
            If C.CustomID = 0 Then
                db.valTblContactCustom1s.InsertOnSubmit(C.Custom1Table)
            End If
            db.SubmitChanges()
        Next
    End Sub

    Public Sub Save(ByVal C As Custom1)
        If C.CustomID = 0 Then
            db.valTblContactCustom1s.InsertOnSubmit(C.Custom1Table)
        End If
        db.SubmitChanges()
    End Sub

    ''' <summary>
    ''' Remove runs in both cases, so a never-saved item leaves the list without any database call.
    ''' </summary>
    Public Sub Delete(ByVal C As Custom1)
        If C.CustomID <> 0 Then
            db.valTblContactCustom1s.DeleteOnSubmit(C.Custom1Table)
            db.SubmitChanges()
        End If
        Remove(C)
    End Sub
End Class

''' <summary>
''' Same shape as Custom1, over valTblContactCustom2 rows.
''' </summary>
Public Class Custom2

    Private _Custom2Table As valTblContactCustom2

    Public Sub New()
        Custom2Table = New valTblContactCustom2
    End Sub

    Public Sub New(ByVal C As valTblContactCustom2)
        Custom2Table = C
    End Sub

    Public Property Custom2Table() As valTblContactCustom2
        Get
            Return _Custom2Table
        End Get
        Set(ByVal value As valTblContactCustom2)
            _Custom2Table = value
        End Set
    End Property

    Public Property CustomID() As Integer
        Get
            Return nz(Custom2Table.fldCustomID, 0)
        End Get
        Set(ByVal value As Integer)
            Custom2Table.fldCustomID = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return nz(Custom2Table.fldCustomDescription, "")
        End Get
        Set(ByVal value As String)
            Custom2Table.fldCustomDescription = value
        End Set
    End Property

    Public Property Current() As Boolean
        Get
            Return nz(Custom2Table.fldCurrent, False)
        End Get
        Set(ByVal value As Boolean)
            Custom2Table.fldCurrent = value
        End Set
    End Property

End Class

''' <summary>
''' Works like Custom1Manager against valTblContactCustom2s. Its own data context tracks its rows
''' apart from the other managers.
''' </summary>
Public Class Custom2Manager
    Inherits List(Of Custom2)
    Dim db As OfficeToolsDataContext

    Public Sub New()
        db = New OfficeToolsDataContext(GetSQLConnectionString)
        Dim customs = From x In db.valTblContactCustom2s Select x
        Dim custom As valTblContactCustom2
        Dim C As Custom2

        For Each custom In customs
            C = New Custom2(custom)
            Add(C)
        Next

    End Sub

    ''' <summary>
    ''' Same fldCurrent filter as Custom1Manager's Boolean constructor, applied to the second custom
    ''' table.
    ''' </summary>
    Public Sub New(ByVal Current As Boolean)

        db = New OfficeToolsDataContext(GetSQLConnectionString)
        Dim customs = From x In db.valTblContactCustom2s Where x.fldCurrent = Current
        Dim custom As valTblContactCustom2
        Dim C As Custom2

        For Each custom In customs
            C = New Custom2(custom)
            Add(C)
        Next

    End Sub

    Public Function AddNew() As Custom2
        Dim C As Custom2 = New Custom2
        Add(C)
        Return C
    End Function

    Public Sub Save()
        Dim C As Custom2
        For Each C In Me
            If C.CustomID = 0 Then
                db.valTblContactCustom2s.InsertOnSubmit(C.Custom2Table)
            End If
            db.SubmitChanges()
        Next
    End Sub

    ''' <summary>
    ''' Queues an insert only when CustomID is 0; the submit then also writes any other pending
    ''' change in this manager's context.
    ''' </summary>
    Public Sub Save(ByVal C As Custom2)
        If C.CustomID = 0 Then
            db.valTblContactCustom2s.InsertOnSubmit(C.Custom2Table)
        End If
        db.SubmitChanges()
    End Sub

    ''' <summary>
    ''' The database delete happens only for a non-zero CustomID; the list entry is removed either
    ''' way.
    ''' </summary>
    Public Sub Delete(ByVal C As Custom2)
        If C.CustomID <> 0 Then
            db.valTblContactCustom2s.DeleteOnSubmit(C.Custom2Table)
            db.SubmitChanges()
        End If
        Remove(C)
    End Sub
End Class

''' <summary>
''' Same shape again, over valtblContactCustom5 rows, whose type and set names are written with a
''' lower-case tbl.
''' </summary>
Public Class Custom5

    Private _Custom5Table As valtblContactCustom5

    Public Sub New()
        Custom5Table = New valtblContactCustom5
    End Sub

    Public Sub New(ByVal C As valtblContactCustom5)
        Custom5Table = C
    End Sub

    Public Property Custom5Table() As valtblContactCustom5
        Get
            Return _Custom5Table
        End Get
        Set(ByVal value As valtblContactCustom5)
            _Custom5Table = value
        End Set
    End Property

    Public Property CustomID() As Integer
        Get
            Return nz(Custom5Table.fldCustomID, 0)
        End Get
        Set(ByVal value As Integer)
            Custom5Table.fldCustomID = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return nz(Custom5Table.fldCustomDescription, "")
        End Get
        Set(ByVal value As String)
            Custom5Table.fldCustomDescription = value
        End Set
    End Property

    Public Property Current() As Boolean
        Get
            Return nz(Custom5Table.fldCurrent, False)
        End Get
        Set(ByVal value As Boolean)
            Custom5Table.fldCurrent = value
        End Set
    End Property

End Class

''' <summary>
''' Third manager of this kind, bound to the valtblContactCustom5s set.
''' </summary>
Public Class Custom5Manager
    Inherits List(Of Custom5)
    Dim db As OfficeToolsDataContext

    Public Sub New()
        db = New OfficeToolsDataContext(GetSQLConnectionString)
        Dim customs = From x In db.valtblContactCustom5s Select x
        Dim custom As valtblContactCustom5
        Dim C As Custom5

        For Each custom In customs
            C = New Custom5(custom)
            Add(C)
        Next

    End Sub

    ''' <summary>
    ''' Keeps only rows whose fldCurrent equals the argument.
    ''' </summary>
    Public Sub New(ByVal Current As Boolean)

        db = New OfficeToolsDataContext(GetSQLConnectionString)
        Dim customs = From x In db.valtblContactCustom5s Where x.fldCurrent = Current
        Dim custom As valtblContactCustom5
        Dim C As Custom5

        For Each custom In customs
            C = New Custom5(custom)
            Add(C)
        Next

    End Sub

    Public Function AddNew() As Custom5
        Dim C As Custom5 = New Custom5
        Add(C)
        Return C
    End Function

    ''' <summary>
    ''' One SubmitChanges call per item, as in the other managers.
    ''' </summary>
    Public Sub Save()
        Dim C As Custom5
        For Each C In Me
            If C.CustomID = 0 Then
                db.valtblContactCustom5s.InsertOnSubmit(C.Custom5Table)
            End If
            db.SubmitChanges()
        Next
    End Sub

    ''' <summary>
    ''' Saves one item: queues its insert if CustomID is 0, then SubmitChanges writes that and every
    ''' other pending change in this manager's context.
    ''' </summary>
    Public Sub Save(ByVal C As Custom5)
        If C.CustomID = 0 Then
            db.valtblContactCustom5s.InsertOnSubmit(C.Custom5Table)
        End If
        db.SubmitChanges()
    End Sub

    ''' <summary>
    ''' Deletes from the database only rows that have an ID, then drops the item from the list.
    ''' </summary>
    Public Sub Delete(ByVal C As Custom5)
        If C.CustomID <> 0 Then
            db.valtblContactCustom5s.DeleteOnSubmit(C.Custom5Table)
            db.SubmitChanges()
        End If
        Remove(C)
    End Sub
End Class
