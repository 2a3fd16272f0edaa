''' <summary>
''' Loads lookup and document rows through LINQ to SQL and wraps each generated row object in a
''' small class whose properties read and write its columns. Each getter passes its column to
''' Utility.nz along with a fallback such as 0, an empty string, False or Utility.NullDate. Each
''' manager class is a List of wrappers that opens its own OfficeToolsDataContext in its
''' constructor, fills itself from one table, and uses that same context for every Save and Delete.
''' A wrapper's ID of 0 is treated as not yet in the database: Save queues an insert for it, and
''' Delete skips the database and only drops it from the list. Document builds further display
''' values from its path and from new manager instances.
''' </summary>
Public Class EntityTypeManager
    Inherits List(Of EntityType)

    ''' <summary>
    ''' Every row in this list comes from this context, which tracks them, so calling SubmitChanges
    ''' here writes edits made through the wrappers as well as queued inserts and deletes.
    ''' </summary>
    Private db As OfficeToolsDataContext

    Public Sub New()
        db = New OfficeToolsDataContext(Utility.GetSQLConnectionString)

        For Each et In From x In db.valTblEntityTypes

            Add(New EntityType(et))
        Next
    End Sub

    ''' <summary>
    ''' Loads only rows whose fldCurrent equals the argument, so passing False returns just the rows
    ''' that are not current, not all of them.
    ''' </summary>
    Public Sub New(ByVal Current As Boolean)
        db = New OfficeToolsDataContext(Utility.GetSQLConnectionString)

        For Each et In From x In db.valTblEntityTypes Where x.fldCurrent = Current

            Add(New EntityType(et))
        Next
    End Sub


    ''' <summary>
    ''' The new item is in the list only; the database does not see it until Save, which queues it
    ''' for insert because its EntityTypeID is 0.
    ''' </summary>
    Public Function AddNew() As EntityType

        Dim MyEC As New EntityType()
        Add(MyEC)
        Return MyEC
    End Function

    ''' <summary>
    ''' Unlike the other managers, this one submits only for items whose HasChanged is true, and it
    ''' calls SubmitChanges once for each such item rather than once for the batch.
    ''' </summary>
    Public Sub Save()
        For Each ec In Me
            If ec.HasChanged Then
                ' An ID of 0 marks a row never inserted; rows loaded from the table are already
                ' tracked, so submitting is enough for them.
                If ec.EntityTypeID = 0 Then
                    db.valTblEntityTypes.InsertOnSubmit(ec.EntityTable)
                End If

                db.SubmitChanges()
            End If
        Next
    End Sub

    Public Sub Save(ByVal entity As EntityType)
        If entity.HasChanged Then
            If entity.EntityTypeID = 0 Then
                db.valTblEntityTypes.InsertOnSubmit(entity.EntityTable)
            End If

            db.SubmitChanges()
        End If
    End Sub

    ''' <summary>
    ''' A saved item, meaning one with a nonzero ID, is deleted from the table right away. An item
    ''' with ID 0 was never inserted, so it is only taken out of the list.
    ''' </summary>
    Public Sub Delete(ByVal entity As EntityType)
        If entity.EntityTypeID <> 0 Then
            db.valTblEntityTypes.DeleteOnSubmit(entity.EntityTable)
            db.SubmitChanges()
        End If

        Remove(entity)
    End Sub

End Class
''' <summary>
''' Wraps one valTblProfession row. The parameterless constructor starts a fresh row whose ID reads
''' as 0, which ProfessionManager.Save takes as a request to insert it.
''' </summary>
Public Class Profession
    Private _ProfessionTable As valTblProfession

    Public Sub New()
        MyBase.New()

        ProfessionTable = New valTblProfession
    End Sub

    Public Sub New(ByVal Prof As valTblProfession)
        ProfessionTable = Prof
    End Sub

    Public Property ProfessionTable() As valTblProfession
        Get
            Return _ProfessionTable
        End Get
        Set(ByVal value As valTblProfession)
            _ProfessionTable = value
        End Set
    End Property

    ''' <summary>
    ''' The setter writes the key column directly. Setting a nonzero value on a new row would make
    ''' Save skip InsertOnSubmit for it.
    ''' </summary>
    Public Property ProfessionID() As Integer
        Get
            Return Utility.nz(ProfessionTable.fldProfessionID, 0)
        End Get
        Set(ByVal value As Integer)
            ProfessionTable.fldProfessionID = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return Utility.nz(ProfessionTable.fldProfession, "")
        End Get
        Set(ByVal value As String)
            ProfessionTable.fldProfession = value
        End Set
    End Property

    Public Property Current() As Boolean
        Get
            Return Utility.nz(ProfessionTable.fldCurrent, False)
        End Get
        Set(ByVal value As Boolean)
            ProfessionTable.fldCurrent = value
        End Set
    End Property
End Class

''' <summary>
''' Same load, add, save and delete pattern as EntityTypeManager, but with no change check, so Save
''' submits for every item.
''' </summary>
Public Class ProfessionManager
    Inherits List(Of Profession)

    Private db As OfficeToolsDataContext

    Public Sub New()
        db = New OfficeToolsDataContext(Utility.GetSQLConnectionString)

        For Each c In From x In db.valTblProfessions
            Dim myC As New Profession(c)
            Add(myC)
        Next
    End Sub

    Public Sub New(ByVal Current As Boolean)
        db = New OfficeToolsDataContext(Utility.GetSQLConnectionString)

        ' Passing False loads only the rows whose fldCurrent is False.
        For Each c In From x In db.valTblProfessions Where x.fldCurrent = Current
            Dim myC As New Profession(c)
            Add(myC)
        Next
    End Sub

    Public Function AddNew() As Profession

        Dim MyC As New Profession()
        Add(MyC)
        Return MyC
    End Function

    ''' <summary>
    ''' Every item with ProfessionID 0 is queued for insert, and SubmitChanges runs once per item.
    ''' The first call therefore sends all pending changes, and the later calls find little or
    ''' nothing left to send.
    ''' </summary>
    Public Sub Save()
        For Each ft In Me
            If ft.ProfessionID = 0 Then
                db.valTblProfessions.InsertOnSubmit(ft.ProfessionTable)
            End If

            db.SubmitChanges()
        Next
    End Sub

    ''' <summary>
    ''' Inserts the item when its ID is 0. The submit flushes every pending change in this manager's
    ''' context, not only this item's.
    ''' </summary>
    Public Sub Save(ByVal Prof As Profession)
        If Prof.ProfessionID = 0 Then
            db.valTblProfessions.InsertOnSubmit(Prof.ProfessionTable)
        End If

        db.SubmitChanges()
    End Sub

    ''' <summary>
    ''' The item is removed from the list whether or not a database delete happened.
    ''' </summary>
    Public Sub Delete(ByVal Prof As Profession)
        If Prof.ProfessionID <> 0 Then
            db.valTblProfessions.DeleteOnSubmit(Prof.ProfessionTable)
            db.SubmitChanges()
        End If

        Remove(Prof)
    End Sub
End Class

''' <summary>
''' Wraps one valTblState row. StateID has no setter, so a new State keeps an ID of 0 until the
''' database supplies one.
''' </summary>
Public Class State
    Private _StateTable As valTblState

    Public Sub New()
        MyBase.New()

        _StateTable = New valTblState
    End Sub

    Public Sub New(ByVal ct As valTblState)
        StateTable = ct
    End Sub

    Public Property StateTable() As valTblState
        Get
            Return _StateTable
        End Get
        Set(ByVal value As valTblState)
            _StateTable = value
        End Set
    End Property

    Public ReadOnly Property StateID() As Integer
        Get
            Return Utility.nz(_StateTable.StateID, 0)
        End Get
    End Property

    Public Property Name() As String
        Get
            Return Utility.nz(_StateTable.State_Province, "")
        End Get
        Set(ByVal value As String)
            _StateTable.State_Province = value
        End Set
    End Property
End Class

''' <summary>
''' Loads every state, with no filter on current rows, and shares the same save and delete rules as
''' the other managers.
''' </summary>
Public Class StateManager
    Inherits List(Of State)

    Private db As OfficeToolsDataContext

    Public Sub New()
        db = New OfficeToolsDataContext(Utility.GetSQLConnectionString)

        For Each mt In From x In db.valTblStates
            Dim myMT As New State(mt)
            Add(myMT)
        Next
    End Sub
    Public Function AddNew() As State

        Dim MyC As New State()
        Add(MyC)
        Return MyC
    End Function

    ''' <summary>
    ''' Items with StateID 0 are queued for insert; SubmitChanges is called once per item in the
    ''' list.
    ''' </summary>
    Public Sub Save()
        For Each ft In Me
            If ft.StateID = 0 Then
                db.valTblStates.InsertOnSubmit(ft.StateTable)
            End If

            db.SubmitChanges()
        Next
    End Sub

    Public Sub Save(ByVal c As State)
        If c.StateID = 0 Then
            db.valTblStates.InsertOnSubmit(c.StateTable)
        End If

        db.SubmitChanges()
    End Sub

    ''' <summary>
    ''' A State with StateID 0 never reached the table, so it is only dropped from the list.
    ''' </summary>
    Public Sub Delete(ByVal c As State)
        If c.StateID <> 0 Then
            db.valTblStates.DeleteOnSubmit(c.StateTable)
            db.SubmitChanges()
        End If

        Remove(c)
    End Sub

End Class


''' <summary>
''' Wraps one valTblFileType row. Besides the description and current flag, it exposes the file type
''' number and the archive month and year intervals. Each reads as 0 when the column yields the
''' fallback.
''' </summary>
Public Class DocCategory
    Private _FileTypeTable As valTblFileType

    Public Sub New()
        MyBase.New()

        FileTypeTable = New valTblFileType
    End Sub

    Public Sub New(ByVal ftTable As valTblFileType)
        FileTypeTable = ftTable
    End Sub


    Public Property FileTypeTable() As valTblFileType
        Get
            Return _FileTypeTable
        End Get
        Set(ByVal value As valTblFileType)
            _FileTypeTable = value
        End Set
    End Property

    Public Property FileTypeID() As Integer
        Get
            Return Utility.nz(FileTypeTable.fldFileTypeID, 0)
        End Get
        Set(ByVal value As Integer)
            FileTypeTable.fldFileTypeID = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return Utility.nz(FileTypeTable.fldFileTypeDescription, "")
        End Get
        Set(ByVal value As String)
            FileTypeTable.fldFileTypeDescription = value
        End Set
    End Property

    Public Property Current() As Boolean
        Get
            Return Utility.nz(FileTypeTable.fldCurrent, False)
        End Get
        Set(ByVal value As Boolean)
            FileTypeTable.fldCurrent = value
        End Set
    End Property

    Public Property FileTypeNumber() As Integer
        Get
            Return Utility.nz(FileTypeTable.fldFileTypeNumber, 0)
        End Get
        Set(ByVal value As Integer)
            FileTypeTable.fldFileTypeNumber = value
        End Set
    End Property

    Public Property ArchiveMonthInterval() As Integer
        Get
            Return Utility.nz(FileTypeTable.fldDocumentArchiveMonthInterval, 0)
        End Get
        Set(ByVal value As Integer)
            FileTypeTable.fldDocumentArchiveMonthInterval = value
        End Set
    End Property

    Public Property ArchiveYearInterval() As Integer
        Get
            Return Utility.nz(FileTypeTable.fldDocumentArchiveYearInterval, 0)
        End Get
        Set(ByVal value As Integer)
            FileTypeTable.fldDocumentArchiveYearInterval = value
        End Set
    End Property
End Class

''' <summary>
''' Manages valTblFileType rows. Document.CategoryString also builds one of these to look up a
''' single category by ID.
''' </summary>
Public Class DocCategoryManager
    Inherits List(Of DocCategory)

    Private db As OfficeToolsDataContext

    Public Sub New()
        db = New OfficeToolsDataContext(Utility.GetSQLConnectionString)

        For Each ft In From x In db.valTblFileTypes

            Add(New DocCategory(ft))
        Next
    End Sub

    ''' <summary>
    ''' Filters on the key column. Document.CategoryString builds one of these and reads only the
    ''' first match; an ID of 0 normally matches nothing, which leaves the list empty.
    ''' </summary>
    Public Sub New(ByVal FileTypeID As Integer)
        db = New OfficeToolsDataContext(Utility.GetSQLConnectionString)

        For Each ft In From x In db.valTblFileTypes Where x.fldFileTypeID = FileTypeID

            Add(New DocCategory(ft))
        Next
    End Sub

    Public Function AddNew() As DocCategory

        Dim MyFT As New DocCategory()
        Add(MyFT)
        Return MyFT
    End Function

    ''' <summary>
    ''' Same pattern as the other managers: ID 0 means insert, and SubmitChanges runs for each item.
    ''' </summary>
    Public Sub Save()
        For Each ft In Me
            If ft.FileTypeID = 0 Then
                db.valTblFileTypes.InsertOnSubmit(ft.FileTypeTable)
            End If

            db.SubmitChanges()
        Next
    End Sub

    Public Sub Save(ByVal dc As DocCategory)
        If dc.FileTypeID = 0 Then
            db.valTblFileTypes.InsertOnSubmit(dc.FileTypeTable)
        End If

        db.SubmitChanges()
    End Sub

    Public Sub Delete(ByVal dc As DocCategory)
        If dc.FileTypeID <> 0 Then
            db.valTblFileTypes.DeleteOnSubmit(dc.FileTypeTable)
            db.SubmitChanges()
        End If

        Remove(dc)
    End Sub

End Class

''' <summary>
''' Wraps one tblDocument row. Most properties map one-to-one onto columns; the read-only properties
''' derive display values from the file on disk or from lookups in other tables.
''' </summary>
Public Class Document
    Private _DocTable As tblDocument

    Public Sub New()
        DocumentTable = New tblDocument
    End Sub

    Public Sub New(ByVal doc As tblDocument)
        DocumentTable = doc
    End Sub

    Public Property DocumentTable() As tblDocument
        Get
            Return _DocTable
        End Get
        Set(ByVal value As tblDocument)
            _DocTable = value
        End Set
    End Property

    ''' <summary>
    ''' Reports True when the path is empty or the file does not exist. A path containing "#" points
    ''' at its second segment, so "x#C:\a.pdf" is checked as "C:\a.pdf", and "x#" yields an empty
    ''' segment and is reported missing.
    ''' </summary>
    Public ReadOnly Property IsMissing() As Boolean
        Get
            Dim fn As String = DocumentPath
            If fn.Contains("#") Then
                Dim fna() As String = fn.Split("#"c)
                fn = fna(1)
            End If

            ' FileInfo throws on an empty string, so a document with no path is reported as
            ' missing before FileInfo is built. IconImage catches the same case and returns
            ' Nothing.
            If fn.Trim() = "" Then
                Return True
            End If
            Dim fi As New IO.FileInfo(fn)
            If fi.Exists Then
                Return False
            Else
                Return True
            End If
        End Get

    End Property

    ''' <summary>
    ''' Read-only because the key column is only read here. A new Document has ID 0.
    ''' </summary>
    Public ReadOnly Property DocumentID() As Integer
        Get
            Return Utility.nz(DocumentTable.fldDocumentID, 0)
        End Get
    End Property

    Public Property ContactID() As Integer
        Get
            Return Utility.nz(DocumentTable.fldDocumentCompanyID, 0)
        End Get
        Set(ByVal value As Integer)
            DocumentTable.fldDocumentCompanyID = value
        End Set
    End Property

    Public Property DocumentDate() As Date
        Get
            Return Utility.nz(DocumentTable.fldDocumentDate, Utility.NullDate)
        End Get
        Set(ByVal value As Date)
            DocumentTable.fldDocumentDate = value
        End Set
    End Property

    Public Property EmployeeID() As Integer
        Get
            Return Utility.nz(DocumentTable.fldDocumentStaffID, 0)
        End Get
        Set(ByVal value As Integer)
            DocumentTable.fldDocumentStaffID = value
        End Set
    End Property

    Public Property DeliveryID() As Integer
        Get
            Return Utility.nz(DocumentTable.fldDocumentDeliveryID, 0)
        End Get
        Set(ByVal value As Integer)
            DocumentTable.fldDocumentDeliveryID = value
        End Set
    End Property

    Public Property DocumentPrivate() As Boolean
        Get
            Return Utility.nz(DocumentTable.fldDocumentPrivate, False)
        End Get
        Set(ByVal value As Boolean)
            DocumentTable.fldDocumentPrivate = value
        End Set
    End Property

    Public Property DocumentPath() As String
        Get
            Return Utility.nz(DocumentTable.fldDocumentPath, "")
        End Get
        Set(ByVal value As String)
            DocumentTable.fldDocumentPath = value
        End Set
    End Property

    Public Property Note() As String
        Get
            Return Utility.nz(DocumentTable.fldDocumentNote, "")
        End Get
        Set(ByVal value As String)
            DocumentTable.fldDocumentNote = value
        End Set
    End Property

    Public Property ProjectID() As Integer
        Get
            Return Utility.nz(DocumentTable.fldDocumentProjectID, 0)
        End Get
        Set(ByVal value As Integer)
            DocumentTable.fldDocumentProjectID = value
        End Set
    End Property

    Public Property FileType() As String
        Get
            Return Utility.nz(DocumentTable.fldDocumentFileType, "")
        End Get
        Set(ByVal value As String)
            DocumentTable.fldDocumentFileType = value
        End Set
    End Property

    Public Property AccessedDate() As Date
        Get
            Return Utility.nz(DocumentTable.fldDocumentAccessedDate, Utility.NullDate)
        End Get
        Set(ByVal value As Date)
            DocumentTable.fldDocumentAccessedDate = value
        End Set
    End Property

    Public Property ModifiedDate() As Date
        Get
            Return Utility.nz(DocumentTable.fldDocumentModifiedDate, Utility.NullDate)
        End Get
        Set(ByVal value As Date)
            DocumentTable.fldDocumentModifiedDate = value
        End Set
    End Property

    Public Property FileTypeID() As Integer
        Get
            Return Utility.nz(DocumentTable.fldDocumentFileTypeID, 0)
        End Get
        Set(ByVal value As Integer)
            DocumentTable.fldDocumentFileTypeID = value
        End Set
    End Property

    Public Property FileName() As String
        Get
            Return Utility.nz(DocumentTable.fldDocumentFileName, "")
        End Get
        Set(ByVal value As String)
            DocumentTable.fldDocumentFileName = value
        End Set
    End Property

    Public Property FileExtension() As String
        Get
            Return Utility.nz(DocumentTable.fldDocumentFileExtension, "")
        End Get
        Set(ByVal value As String)
            DocumentTable.fldDocumentFileExtension = value
        End Set
    End Property

    Public Property SentToTimeCard() As Boolean
        Get
            Return Utility.nz(DocumentTable.fldSentToTimeCard, False)
        End Get
        Set(ByVal value As Boolean)
            DocumentTable.fldSentToTimeCard = value
        End Set
    End Property

    Public Property ScanPath() As String
        Get
            Return Utility.nz(DocumentTable.fldDocumentScanPath, "")
        End Get
        Set(ByVal value As String)
            DocumentTable.fldDocumentScanPath = value
        End Set
    End Property

    Public Property ActionDate() As Date
        Get
            Return Utility.nz(DocumentTable.fldDocumentActionDate, Utility.NullDate)
        End Get
        Set(ByVal value As Date)
            DocumentTable.fldDocumentActionDate = value
        End Set
    End Property

    Public Property ArchiveDate() As Date
        Get
            Return Utility.nz(DocumentTable.fldDocumentArchiveDate, Utility.NullDate)
        End Get
        Set(ByVal value As Date)
            DocumentTable.fldDocumentArchiveDate = value
        End Set
    End Property

    Public Property AssignedStaffID() As Integer
        Get
            Return Utility.nz(DocumentTable.fldDocumentAssignedStaffID, 0)
        End Get
        Set(ByVal value As Integer)
            DocumentTable.fldDocumentAssignedStaffID = value
        End Set
    End Property

    Public Property Year() As Integer
        Get
            Return Utility.nz(DocumentTable.fldDocumentYear, 0)
        End Get
        Set(ByVal value As Integer)
            DocumentTable.fldDocumentYear = value
        End Set
    End Property

    Public Property OutlookEntryID() As String
        Get
            Return Utility.nz(DocumentTable.fldOutlookEntryID, "")
        End Get
        Set(ByVal value As String)
            DocumentTable.fldOutlookEntryID = value
        End Set
    End Property

    Public Property UploadDate() As Date
        Get
            Return Utility.nz(DocumentTable.UploadDate, Utility.NullDate)
        End Get
        Set(ByVal value As Date)
            DocumentTable.UploadDate = value
        End Set
    End Property

    ''' <summary>
    ''' Each read opens a new DocCategoryManager, with its own data context, and runs a query, so
    ''' reading this in a loop over many documents issues one query per document. It returns "" when
    ''' no category row matches FileTypeID.
    ''' </summary>
    Public ReadOnly Property CategoryString() As String
        Get
            Dim dcm As New DocCategoryManager(FileTypeID)
            If dcm.Count > 0 Then
                Return dcm(0).Description
            Else
                Return ""
            End If
        End Get

    End Property

    ''' <summary>
    ''' Like CategoryString, each read builds a new ProjectManager for ProjectID and takes the first
    ''' item's Description, or returns "" when that list is empty.
    ''' </summary>
    Public ReadOnly Property ProjectString() As String
        Get
            Dim PM As New ProjectManager(ProjectID)
            If PM.Count > 0 Then
                Return PM(0).Description
            Else
                Return ""
            End If
        End Get

    End Property

    ''' <summary>
    ''' Returns the shell icon associated with the file as a bitmap, or Nothing when the file does
    ''' not exist. The constructor call is inside the Try, so an empty or malformed path throws
    ''' there and also yields Nothing.
    ''' </summary>
    Public ReadOnly Property IconImage() As Image
        Get

            Dim fi As IO.FileInfo
            Try
                ' Same "#" rule as IsMissing: the part after the first "#" is the file path.
                If DocumentPath.Contains("#") Then
                    Dim fna() As String = DocumentPath.Split("#"c)
                    fi = New IO.FileInfo(fna(1))
                Else
                    fi = New IO.FileInfo(DocumentPath)
                End If

                If Not fi.Exists Then
                    Return Nothing
                Else

                    Dim fi_bmp As Bitmap
                    ' The icon is disposed when the Using block ends, after its bitmap has been
                    ' taken; only the bitmap is returned.
                    Using ico As System.Drawing.Icon = System.Drawing.Icon.ExtractAssociatedIcon(fi.FullName)
                        fi_bmp = ico.ToBitmap
                    End Using
                    Return fi_bmp

                End If
            Catch ex As Exception
                Return Nothing
            End Try


        End Get
    End Property

    ''' <summary>
    ''' A Year of 0 displays as an empty string, so clearing the column and storing 0 look the same
    ''' to callers.
    ''' </summary>
    Public Property YearString() As String
        Get
            If Year <> 0 Then
                Return CStr(Year)
            End If
            Return ""
        End Get
        Set(ByVal value As String)
            ' CInt accepts numeric text such as "2021" and sets Year to 2021. Text that cannot
            ' convert, such as "" or "abc", throws, and the Catch leaves Year unchanged without
            ' any error reaching the caller.
            Try
                Dim YearValue As Integer = CInt(value)
                Year = YearValue
            Catch ex As Exception

            End Try
        End Set
    End Property

    Public ReadOnly Property StaffString() As String
        Get
            Return Utility.GetStaffInitials(EmployeeID)
        End Get
    End Property

    ''' <summary>
    ''' Shows the file's last write time as MM/dd/yy, or "(Missing)" when there is no usable file.
    ''' </summary>
    Public ReadOnly Property ModifiedString() As String
        Get
            ' IsMissing covers the empty-path case before FileInfo is built below, since FileInfo
            ' throws on an empty string.
            If IsMissing Then
                Return "(Missing)"
            End If
            Dim dtPath As String = DocumentPath
            If dtPath.Contains("#") Then
                Dim fna() As String = dtPath.Split("#"c)
                dtPath = fna(1)
            End If

            Dim fi As New IO.FileInfo(dtPath)

            ' Checked again because the file can disappear between the IsMissing check and this
            ' point.
            If fi.Exists Then
                Return fi.LastWriteTime.ToString("MM/dd/yy")
            Else
                Return "(Missing)"
            End If
        End Get
    End Property


End Class
