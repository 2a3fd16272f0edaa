' Moves document files into a per-company folder tree and records each moved document in the
' tblDocuments table. The list holds Document objects added through AddNew. Each
' SaveToDocManagement overload hands a document to MoveDocToDocManagement, which builds the target
' folder, picks a free file name, moves the file and returns its new full path. The caller then
' rewrites DocumentPath as name#path# and inserts the row through the shared data context.
' Failures are shown in a message box rather than thrown.
Imports System.IO
Public Class NewDocumentManager
    Inherits Collections.Generic.List(Of Document)
    ''' <summary>
    ''' One data context serves every save from this list, so a pending insert left by a failed
    ''' submit would stay queued for the next document unless withdrawn.
    ''' </summary>
    Private db As New OfficeToolsDataContext(Utility.GetSQLConnectionString)
    Public Function AddNew() As Document
        Dim objNew As New Document
        Me.Add(objNew)
        Return objNew
    End Function

    ''' <summary>
    ''' Saves the documents in list order; each one gets its own Try block, so an error is shown and
    ''' the loop moves on to the next document.
    ''' </summary>
    Public Sub SaveToDocManagement()
        For Each d As Document In Me
            Try
                Dim sFolder As String = MoveDocToDocManagement(d)
                ' An empty result only comes back for a missing document, because a failed move
                ' throws instead, so this Else turns a missing document into an error message.
                If sFolder <> "" Then
                    ' Stores the name and the new location between hash marks, e.g. a.pdf moved to
                    ' C:\Docs\Acme\a.pdf gives a.pdf#C:\Docs\Acme\a.pdf#; MoveDocToDocManagement
                    ' later reads the middle part back as the current location.
                    d.DocumentPath = d.FileName & "#" & sFolder & "#"
                    If d.IsMissing = False Then
                        db.tblDocuments.InsertOnSubmit(d.DocumentTable)
                        Try
                            db.SubmitChanges()
                        Catch errdb As Exception
                            ' Withdraws the queued insert so the shared context does not retry it
                            ' on the next submit; the file has already been moved and stays in its
                            ' new folder.
                            db.tblDocuments.DeleteOnSubmit(d.DocumentTable)
                            MsgBox(errdb.Message)
                        End Try
                    End If
                Else
                    Throw New DocumentMoveFailedException("Unable to move file")
                End If
            Catch errForLoop As Exception
                MsgBox(errForLoop.Message)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Same steps as the loop above, applied to a single document.
    ''' </summary>
    Public Sub SaveToDocManagement(ByVal d As Document)
        Try
            Dim sFolder As String = MoveDocToDocManagement(d)
            If sFolder <> "" Then
                d.DocumentPath = d.FileName & "#" & sFolder & "#"
                If d.IsMissing = False Then
                    db.tblDocuments.InsertOnSubmit(d.DocumentTable)
                    Try
                        db.SubmitChanges()
                    Catch errdb As Exception
                        db.tblDocuments.DeleteOnSubmit(d.DocumentTable)
                        MsgBox(errdb.Message)
                    End Try
                End If
            Else
                Throw New DocumentMoveFailedException("Unable to move file")
            End If
        Catch errForLoop As Exception
            MsgBox(errForLoop.Message)
        End Try
    End Sub

    Private Function MoveDocToDocManagement(ByRef d As Document) As String
        If d.IsMissing Then
            Return ""
        End If

        Dim sFolder As String = Utility.GetMainDocManagementFolder
        Dim sReturn As String = ""
        If sFolder.Substring(sFolder.Length - 1) <> "\" Then
            sFolder &= "\"
        End If

        ' Builds root\Company\Year\Project\Category\, skipping any empty segment, with each part
        ' passed through MakeStringPathFriendly.
        sFolder &= Utility.MakeStringPathFriendly(Utility.GetCompanyName(d.ContactID)) & "\"

        If d.YearString <> "" Then
            sFolder &= Utility.MakeStringPathFriendly(d.YearString) & "\"
        End If
        If d.ProjectString <> "" Then
            sFolder &= Utility.MakeStringPathFriendly(d.ProjectString) & "\"
        End If
        If d.CategoryString <> "" Then
            sFolder &= Utility.MakeStringPathFriendly(d.CategoryString) & "\"
        End If

        Try
            Utility.CreateDirectory(sFolder)
        Catch errfolder As Exception
            Throw New DocumentMoveFailedException(errfolder.Message)
        End Try

        'Deal with existing filename
        Dim fi As New FileInfo(sFolder & d.FileName)
        ' On a name clash, tries the part before the last dot with (0), (1) and so on, plus
        ' FileExtension, until a free name is found, e.g. a.pdf with a(0) taken becomes a(1); the
        ' document's FileName is updated to match.
        If fi.Exists Then
            Dim iCount As Integer = 0
            Dim sNewFilename As String = d.FileName.Substring(0, d.FileName.LastIndexOf(".")) & "(" & iCount & ")" & d.FileExtension
            Dim fiTest As New FileInfo(sFolder & sNewFilename)
            Do While fiTest.Exists
                iCount += 1
                sNewFilename = d.FileName.Substring(0, d.FileName.LastIndexOf(".")) & "(" & iCount & ")" & d.FileExtension
                fiTest = New FileInfo(sFolder & sNewFilename)
            Loop
            d.FileName = sNewFilename
        End If

        sFolder &= d.FileName
        sReturn = ""
        Try

            Dim sOriginalPath As String = d.DocumentPath
            ' A document saved before has DocumentPath as name#path#, so element 1 of the split is
            ' its current full path; otherwise the value is used as the source path unchanged.
            If sOriginalPath.Contains("#") Then
                sOriginalPath = sOriginalPath.Split("#"c)(1)
            End If
            My.Computer.FileSystem.MoveFile(sOriginalPath, sFolder)
            sReturn = sFolder

        Catch errMoveFile As Exception
            Throw New DocumentMoveFailedException(errMoveFile.Message)
        End Try

        Return sReturn
    End Function
End Class
