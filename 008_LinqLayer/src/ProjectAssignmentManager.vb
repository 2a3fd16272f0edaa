''' <summary>
''' Keeps the loaded assignments as a list and sends every insert and delete through one data
''' context held for the manager's lifetime.
''' </summary>
Public Class ProjectAssignmentManager
  Inherits System.Collections.Generic.List(Of ProjectAssignment)

  Private db As New OfficeToolsDataContext(GetSQLConnectionString())

  Public Sub New(ByVal ProjectID As Integer)
    ' constructor designed to only retrieve the assignments relevant to specific edited invoice

    Dim SelectedAssignments = From StatusRelation In db.tblProjectStatusRelations
                              Join Status In db.tblProjectStatus On StatusRelation.fldProjectStatusID Equals Status.fldStatusID
                              Join StatusDesc In db.valTblProjectStatuses On Status.fldStatusDescriptionID Equals StatusDesc.fldProjectStatusDescID
                              Where StatusRelation.fldProjectID = ProjectID


    For Each SelectedAssign In SelectedAssignments
      Me.Add(New ProjectAssignment(SelectedAssign.Status))
    Next

  End Sub

  Public Sub New()
    ' constructor designed to retrieve all assignments

    Dim SelectedAssignments = From StatusRelation In db.tblProjectStatusRelations
                              Join Status In db.tblProjectStatus On StatusRelation.fldProjectStatusID Equals Status.fldStatusID
                              Join StatusDesc In db.valTblProjectStatuses On Status.fldStatusDescriptionID Equals StatusDesc.fldProjectStatusDescID

    ' A status linked to several projects is added once per relation row.
    For Each SelectedAssign In SelectedAssignments
      Me.Add(New ProjectAssignment(SelectedAssign.Status))
    Next

  End Sub

  Public Function AddNew() As ProjectAssignment

    ' add a new assignment and return it so it can be assigned to an invoice
    Dim NewAssignment As New ProjectAssignment
    Me.Add(NewAssignment)
    Return NewAssignment
  End Function

  Public Sub Save(ByVal Assign As ProjectAssignment)

    'Save or resave new assignment. Updating not permitted
    If Assign.StatusID = 0 Then
      ' This is a new assignment. Adding will also create a relationship between the assignment and invoice
      db.tblProjectStatus.InsertOnSubmit(Assign.AssignmentTable)
      ' A ProjectID of 0 means no project link, so only the status row is inserted.
      If Assign.ProjectID <> 0 Then

        ' If the StatusRelationship table doesn't already contain a relationship between this assignment and this invoice, create it
        If Not (RelationExists(Assign.ProjectID, Assign.StatusID)) Then
          Dim NewRelation As New tblProjectStatusRelation

          NewRelation.fldProjectID = Assign.ProjectID
          NewRelation.tblProjectStatus = Assign.AssignmentTable
          db.tblProjectStatusRelations.InsertOnSubmit(NewRelation)
        End If
      End If
    End If
    ' Runs even when nothing was queued, and commits every pending change on the shared context,
    ' not only this assignment.
    db.SubmitChanges()
  End Sub

  Public Sub Save()

    'Save all new assignments. Resaving and updating not permitted unless this project assignment manager only contains one assignment
    For Each Assign In Me
      If Assign.StatusID = 0 Then
        ' This is a new assignment. Adding will also create a relationship between the assignment and invoice
        db.tblProjectStatus.InsertOnSubmit(Assign.AssignmentTable)
        If Assign.ProjectID <> 0 Then

          ' If the StatusRelationship table doesn't already contain a relationship between this assignment and this invoice, create it
          If Not (RelationExists(Assign.ProjectID, Assign.StatusID)) Then
            Dim NewRelation As New tblProjectStatusRelation

            NewRelation.fldProjectID = Assign.ProjectID
            NewRelation.tblProjectStatus = Assign.AssignmentTable
            db.tblProjectStatusRelations.InsertOnSubmit(NewRelation)
          End If
        End If
      End If
      ' Submitting per item means assignments saved before a failing one stay in the database.
      db.SubmitChanges()
    Next

  End Sub


  Public Sub Delete(ByVal Assign As ProjectAssignment)
    'Delete the assignment together with its relationship in the StatusRelation table
    If Not Assign.StatusID = 0 Then
      ' A StatusID of 0 was never stored, so nothing is sent to the database and the assignment is
      ' only removed from the list.
      db.tblProjectStatus.DeleteOnSubmit(Assign.AssignmentTable)

      ' Track down invoice/assignment relationship and delete
      If Assign.ProjectID <> 0 Then
        If RelationExists(Assign.ProjectID, Assign.StatusID) Then
          ' The existence check guards against GetRelation returning Nothing.
          Dim OldRelation As tblProjectStatusRelation = GetRelation(Assign.ProjectID, Assign.StatusID)
          db.tblProjectStatusRelations.DeleteOnSubmit(OldRelation)
        End If
      End If

      db.SubmitChanges()
    End If
    Me.Remove(Assign)

  End Sub

  Private Function RelationExists(ByVal ProjectID As Integer, ByVal StatusID As Integer) As Boolean

    Dim CheckRelation = From Status In db.tblProjectStatusRelations
                        Where Status.fldProjectID = ProjectID And Status.fldProjectStatusID = StatusID

    If CheckRelation.Count > 0 Then
      Return True
    Else
      Return False
    End If
  End Function


  Private Function GetRelation(ByVal ProjectID As Integer, ByVal StatusID As Integer) As tblProjectStatusRelation
    Dim SelectedProjectRelation = From Status In db.tblProjectStatusRelations
                        Where Status.fldProjectID = ProjectID And Status.fldProjectStatusID = StatusID

    ' only one relation is expected, so the first match is returned
    For Each itm In SelectedProjectRelation
      ' If duplicate relations exist, only the first is returned and deleted.
      Return itm
    Next

    ' should never got here
    Return Nothing

  End Function

End Class
