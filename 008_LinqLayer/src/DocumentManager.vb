''' <summary>
''' Holds an in-memory list of Document objects loaded through a LINQ to SQL data context from
''' tblDocuments, either all rows or one company's rows. The context kept in db is reused by Save
''' and Delete, so changes and inserts are submitted through the same context that loaded the rows.
''' The filter methods remove non-matching documents from the list in place, so successive filters
''' combine as an AND and can only narrow the list until a new manager is built.
''' </summary>
Public Class DocumentManager
    Inherits List(Of Document)
    Private db As OfficeToolsDataContext
    Public Sub New()

        db = New OfficeToolsDataContext(Utility.GetSQLConnectionString())
        Dim q = From x In db.tblDocuments Select x
        For Each Item As tblDocument In q
            Me.Add(New Document(Item))
        Next
    End Sub

    '***** Use this one whern creating a list of Firm documents uploaded for a client *****'
    Public Sub New(ByVal ContactID As Integer)
        db = New OfficeToolsDataContext(Utility.GetSQLConnectionString())
        ' Matches ContactID against the company column, so the caller passes the company's ID
        ' here.
        Dim q = From x In db.tblDocuments Where x.fldDocumentCompanyID = ContactID
        For Each Item As tblDocument In q
            Me.Add(New Document(Item))
        Next
    End Sub
    ''' <summary>
    ''' Throws FileNotFoundException when the file is missing, otherwise appends a new Document to
    ''' the list and returns it; nothing reaches the database until Save.
    ''' </summary>
    Public Function AddNew(ByVal File As IO.FileInfo)
        If Not File.Exists Then
            Throw New IO.FileNotFoundException()
        End If
        Dim tmpDoc As New Document()
        Me.Add(tmpDoc)
        Return tmpDoc
    End Function
    Public Sub Save()

        For Each Item As Document In Me

            ' A DocumentID of 0 marks a row not yet in the database, so only those are queued for
            ' insert; other rows are written through the context's tracked changes.
            If Item.DocumentID = 0 Then
                db.tblDocuments.InsertOnSubmit(Item.DocumentTable)
            End If
            db.SubmitChanges()
        Next

    End Sub
    Public Sub Save(ByVal doc As Document)
        If doc.DocumentID = 0 Then
            db.tblDocuments.InsertOnSubmit(doc.DocumentTable)
        End If
        db.SubmitChanges()
    End Sub
    Public Sub Delete(ByVal doc As Document)
        ' Rows with ID 0 were never inserted, so only the list entry is removed.
        If doc.DocumentID <> 0 Then
            db.tblDocuments.DeleteOnSubmit(doc.DocumentTable)
            db.SubmitChanges()
        End If
        Me.Remove(doc)
    End Sub
#Region "Filter Methods"
    Public Sub AddFilter(ByVal Proj As Project)
        Dim newFilteredList As New List(Of Document)
        ' Matches are gathered first and removed in a second loop, because removing from a List
        ' inside its own For Each throws InvalidOperationException.
        For Each Item As Document In Me
            If Not Item.ProjectID = Proj.ProjectID Then
                newFilteredList.Add(Item)
            End If
        Next
        For Each Item As Document In newFilteredList
            Me.Remove(Item)
        Next
    End Sub
    Public Sub AddFilter(ByVal Category As DocCategory)
        Dim newFilteredList As New List(Of Document)
        For Each Item As Document In Me
            If Not Item.FileTypeID = Category.FileTypeID Then
                newFilteredList.Add(Item)
            End If
        Next
        For Each Item As Document In newFilteredList
            Me.Remove(Item)
        Next
    End Sub
    ''' <summary>
    ''' For example, AddFilter(2023) keeps only documents whose Year is 2023.
    ''' </summary>
    Public Sub AddFilter(ByVal Year As Integer)
        Dim newFilteredList As New List(Of Document)
        For Each Item As Document In Me
            If Not Item.Year = Year Then
                newFilteredList.Add(Item)
            End If
        Next
        For Each Item As Document In newFilteredList
            Me.Remove(Item)
        Next
    End Sub
    Public Sub AddFilter(ByVal Staff As Employee)
        Dim newFilteredList As New List(Of Document)
        For Each Item As Document In Me
            If Not Item.EmployeeID = Staff.EmployeeID Then
                newFilteredList.Add(Item)
            End If
        Next
        For Each Item As Document In newFilteredList
            Me.Remove(Item)
        Next
    End Sub
    Public Sub AddFilter(ByVal Search As String, ByVal Extension As Boolean)
        Dim newFilteredList As New List(Of Document)
        ' Both sides are upper-cased for a case-insensitive substring test, so Search "pdf" keeps
        ' an extension of ".PDF"; Extension picks the extension or the file name.
        If Extension Then
            For Each Item As Document In Me
                If Not Item.FileExtension.ToUpper().Contains(Search.ToUpper) Then
                    newFilteredList.Add(Item)
                End If
            Next
        Else
            For Each Item As Document In Me
                If Not Item.FileName.ToUpper().Contains(Search.ToUpper) Then
                    newFilteredList.Add(Item)
                End If
            Next
        End If
        For Each Item As Document In newFilteredList
            Me.Remove(Item)
        Next
    End Sub
#End Region
End Class
