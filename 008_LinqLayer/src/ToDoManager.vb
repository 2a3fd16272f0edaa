Imports System.Data.Linq

Public Class ToDoManager
    Inherits List(Of ToDo)

    ''' <summary>
    ''' Held for the object's lifetime so Save and Delete submit through the context that loaded and
    ''' tracks the rows.
    ''' </summary>
    Dim db As OfficeToolsDataContext
    Sub New(ByVal ContactID As Integer)

        db = New OfficeToolsDataContext(Utility.GetSQLConnectionString)

        For Each cd As tblToDo In (From x As tblToDo In db.tblToDos _
                                    Where x.fldToDoContactID = ContactID)
            Add(New ToDo(cd))
        Next

    End Sub

    Sub New(ByVal ContactID As Integer, ByVal Completed As Boolean)

        db = New OfficeToolsDataContext(Utility.GetSQLConnectionString)

        ' True loads every item for the contact; False loads only incomplete ones.
        If Completed = True Then
            For Each cd As tblToDo In (From x As tblToDo In db.tblToDos _
                                        Where x.fldToDoContactID = ContactID)
                Add(New ToDo(cd))
            Next
        Else
            For Each cd As tblToDo In (From x As tblToDo In db.tblToDos _
                                        Where x.fldToDoContactID = ContactID _
                                        And x.fldToDoCompleted = False)
                Add(New ToDo(cd))
            Next
        End If

    End Sub

    ''' <summary>
    ''' Added to the list only; it reaches the table at the next Save.
    ''' </summary>
    Function AddNew() As ToDo
        Dim cd As New ToDo
        Add(cd)
        Return cd
    End Function

    Sub Save()
        For Each toDoItem As ToDo In Me
            If toDoItem.ToDoID = 0 Then
                db.tblToDos.InsertOnSubmit(toDoItem.ToDoTable)
            End If

            ' Submitted per item, before that item's activity event is raised.
            db.SubmitChanges()

            If (toDoItem.Popup Or toDoItem.ReminderOn) And toDoItem.HasChanged Then
                Utility.CreateActivityListEvent(toDoItem)
            End If
        Next
    End Sub

    Sub Save(ByVal td As ToDo)
        If td.ToDoID = 0 Then
            db.tblToDos.InsertOnSubmit(td.ToDoTable)
        End If

        db.SubmitChanges()

        If (td.Popup Or td.ReminderOn) And td.HasChanged Then
            Utility.CreateActivityListEvent(td)
        End If

    End Sub

    Sub Delete(ByVal td As ToDo)

        Remove(td)
        ' An item with ID 0 was never inserted, so removing it from the list is enough.
        If td.ToDoID <> 0 Then
            db.tblToDos.DeleteOnSubmit(td.ToDoTable)
            db.SubmitChanges()
        End If

    End Sub

End Class
