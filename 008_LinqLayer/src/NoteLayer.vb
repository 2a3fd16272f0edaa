''' <summary>
''' Note wraps one tblNote row and exposes its columns as typed properties, using Utility.nz to turn
''' null columns into 0, empty strings, False or Utility.NullDate. Display properties turn staff and
''' contact IDs into initials or a company name and show NullDate as an empty string. NoteManager is
''' a list of Notes loaded through its own data context, so edits to loaded notes are tracked there
''' and written when Save calls SubmitChanges. New notes from AddNew are recognised by a NoteID of 0
''' and queued for insert first.
''' </summary>
Public Class Note
    Private _NotesTable As tblNote
    ''' <summary>
    ''' Only callers set this flag; none of the property setters in this class change it.
    ''' </summary>
    Private _HasChanged As Boolean = False

    ''' <summary>
    ''' Starts with an empty row, so every getter returns its default until values are set.
    ''' </summary>
    Public Sub New()
        Dim tbl As New tblNote
        Me.NotesTable = tbl
    End Sub

    Public Sub New(ByVal NoteTable As tblNote)
        Me.NotesTable = NoteTable
    End Sub

    Public Property NotesTable() As tblNote
        Get
            Return _NotesTable
        End Get
        Set(ByVal value As tblNote)
            _NotesTable = value
        End Set
    End Property

    Public Property HasChanged() As Boolean
        Get
            Return _HasChanged
        End Get
        Set(ByVal value As Boolean)
            _HasChanged = value
        End Set
    End Property

    Public Property NoteID() As Integer
        Get
            ' NoteManager treats 0 here as a note that has not yet been stored and uses it to
            ' choose between insert and update.
            Return Utility.nz(NotesTable.fldNoteID, 0)
        End Get
        Set(ByVal value As Integer)
            NotesTable.fldNoteID = value
        End Set
    End Property

    Public Property ContactID() As Integer
        Get
            Return Utility.nz(NotesTable.fldContactID, 0)
        End Get
        Set(ByVal value As Integer)
            NotesTable.fldContactID = value
        End Set
    End Property

    Public Property Subject() As String
        Get
            Return Utility.nz(NotesTable.fldNoteSubject, "")
        End Get
        Set(ByVal value As String)
            NotesTable.fldNoteSubject = value
        End Set
    End Property

    Public Property Memo() As String
        Get
            Return Utility.nz(NotesTable.fldNoteMemo, "")
        End Get
        Set(ByVal value As String)
            NotesTable.fldNoteMemo = value
        End Set
    End Property

    Public Property NoteDate() As Date
        Get
            ' NullDate stands in for an empty date; the String display properties below test for
            ' it.
            Return Utility.nz(NotesTable.fldNoteDate, Utility.NullDate)
        End Get
        Set(ByVal value As Date)
            NotesTable.fldNoteDate = value
        End Set
    End Property

    Public Property NoteTime() As Date
        Get
            Return Utility.nz(NotesTable.fldNoteTime, Utility.NullDate)
        End Get
        Set(ByVal value As Date)
            ' The column is written with the string form CStr gives the date, and the getter reads
            ' it back through nz.
            NotesTable.fldNoteTime = CStr(value)
        End Set
    End Property

    Public Property EmployeeID() As Integer
        Get
            Return Utility.nz(NotesTable.fldEmployeeID, 0)
        End Get
        Set(ByVal value As Integer)
            NotesTable.fldEmployeeID = value
        End Set
    End Property

    Public Property SentToTimeCard() As Boolean
        Get
            Return Utility.nz(NotesTable.fldSentToTimeCard, False)
        End Get
        Set(ByVal value As Boolean)
            NotesTable.fldSentToTimeCard = value
        End Set
    End Property

    Public Property ModifiedDate() As Date
        Get
            Return Utility.nz(NotesTable.fldModifiedDate, Utility.NullDate)
        End Get
        Set(ByVal value As Date)
            NotesTable.fldModifiedDate = value
        End Set
    End Property

    Public Property ModifiedBy() As Integer
        Get
            Return Utility.nz(NotesTable.fldModifiedBy, 0)
        End Get
        Set(ByVal value As Integer)
            NotesTable.fldModifiedBy = value
        End Set
    End Property

    Public Property CreatedDate() As Date
        Get
            Return Utility.nz(NotesTable.fldCreatedDate, Utility.NullDate)
        End Get
        Set(ByVal value As Date)
            NotesTable.fldCreatedDate = value
        End Set
    End Property

    Public Property CreatedBy() As Integer
        Get
            Return Utility.nz(NotesTable.fldCreatedBy, 0)
        End Get
        Set(ByVal value As Integer)
            NotesTable.fldCreatedBy = value
        End Set
    End Property

    Public Property Audit() As String
        Get
            Return Utility.nz(NotesTable.fldAudit, "")
        End Get
        Set(ByVal value As String)
            NotesTable.fldAudit = value
        End Set
    End Property

    Public Property OutlookDirty() As Boolean
        Get
            Return Utility.nz(NotesTable.fldOutlookDirty, False)
        End Get
        Set(ByVal value As Boolean)
            NotesTable.fldOutlookDirty = value
        End Set
    End Property

    Public Property OutlookEntryID() As String
        Get
            Return Utility.nz(NotesTable.fldOutlookEntryID, "")
        End Get
        Set(ByVal value As String)
            NotesTable.fldOutlookEntryID = value
        End Set
    End Property

    Public Property OutlookLastModified() As Date
        Get
            Return Utility.nz(NotesTable.fldOutlookLastModified, Utility.NullDate)
        End Get
        Set(ByVal value As Date)
            NotesTable.fldOutlookLastModified = value
        End Set
    End Property

    Public ReadOnly Property CreatedByString() As String
        Get
            Return Utility.GetStaffInitials(CreatedBy)
        End Get
    End Property

    Public ReadOnly Property CreatedDateString() As String
        Get
            ' Shows nothing for the NullDate placeholder instead of formatting it as a real date.
            If CreatedDate <> Utility.NullDate Then
                Return CreatedDate.ToShortDateString
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property ModifiedByString() As String
        Get
            Return Utility.GetStaffInitials(ModifiedBy)
        End Get
    End Property

    Public ReadOnly Property ModifiedDateString() As String
        Get
            If ModifiedDate <> Utility.NullDate Then
                Return ModifiedDate.ToShortDateString
            Else
                Return ""
            End If
        End Get
    End Property

    Public Property TimeString() As String
        Get
            If NoteTime <> Utility.NullDate Then
                Return NoteTime.ToShortTimeString
            Else
                Return ""
            End If
        End Get
        Set(ByVal value As String)
            ' NoteTime is set only when ValidateTime accepts the text and supplies the parsed
            ' value in d; rejected text leaves it unchanged, and any exception is shown in a
            ' message box rather than thrown.
            Dim d As Date = Nothing
            Try
                If Utility.ValidateTime(value, d, Nothing) Then
                    Me.NoteTime = d
                End If
            Catch errtime As Exception
                MsgBox(errtime.Message)
            End Try

        End Set
    End Property

    Public ReadOnly Property ContactString() As String
        Get
            Return Utility.GetCompanyName(ContactID)
        End Get
    End Property

    Public ReadOnly Property StaffString() As String
        Get
            Return Utility.GetStaffInitials(EmployeeID)
        End Get
    End Property
End Class


Public Class NoteManager
    Inherits Collections.Generic.List(Of Note)
    ''' <summary>
    ''' The constructors load their rows through this context, which is why Save can write edits to
    ''' them with a single SubmitChanges.
    ''' </summary>
    Private db As New OfficeToolsDataContext(Utility.GetSQLConnectionString)

    ''' <summary>
    ''' Loads every note; the query runs when the For Each enumerates it.
    ''' </summary>
    Public Sub New()
        Dim lstTables = From x In db.tblNotes
        Dim n As Note
        For Each t In lstTables
            n = New Note(t)
            Me.Add(n)
        Next
    End Sub

    ''' <summary>
    ''' Loads only the notes whose fldContactID equals ContactID.
    ''' </summary>
    Public Sub New(ByVal ContactID As Integer)
        Dim lstTables = From x In db.tblNotes _
                            Where x.fldContactID = ContactID
        Dim n As Note
        For Each t In lstTables
            n = New Note(t)
            Me.Add(n)
        Next
    End Sub

    ''' <summary>
    ''' The new note is in the list but not in the database until Save is called.
    ''' </summary>
    Public Function AddNew() As Note
        Dim n As New Note
        Me.Add(n)
        Return n
    End Function

    ''' <summary>
    ''' A NoteID of 0 marks a note that was never stored, so it is queued for insert; SubmitChanges
    ''' then also writes any changes to notes loaded through db.
    ''' </summary>
    Public Sub Save(ByVal n As Note)
        If n.NoteID = 0 Then
            db.tblNotes.InsertOnSubmit(n.NotesTable)
        End If
        db.SubmitChanges()
    End Sub

    Public Sub Save()
        ' SubmitChanges runs once per note, so an exception on one note stops the loop and leaves
        ' the later new notes unqueued.
        For Each n As Note In Me
            If n.NoteID = 0 Then
                db.tblNotes.InsertOnSubmit(n.NotesTable)
            End If
            db.SubmitChanges()
        Next
    End Sub

    ''' <summary>
    ''' A note with NoteID 0 was never stored, so it is only removed from the list; a stored note is
    ''' deleted from the table first.
    ''' </summary>
    Public Sub Delete(ByVal n As Note)
        If n.NoteID <> 0 Then
            db.tblNotes.DeleteOnSubmit(n.NotesTable)
            db.SubmitChanges()
        End If
        Me.Remove(n)
    End Sub
End Class
