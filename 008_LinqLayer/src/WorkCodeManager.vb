''' <summary>
''' Loads work code rows through one OfficeToolsDataContext, sorted by description, wraps each in a
''' WorkCode and keeps them as this list. The same context then saves, inserting codes whose
''' WorkCodeID is 0, and deletes.
''' </summary>
Public Class WorkCodeManager
    Inherits List(Of WorkCode)

    Private db As OfficeToolsDataContext

#Region "New"
    Sub New()
        db = New OfficeToolsDataContext(GetSQLConnectionString)

        Dim wcQuery = From x In db.valTblWorkCodes
                        Where x.fldCurrent = True
                        Order By x.fldWorkCodeDesc
        For Each wc In wcQuery
            Dim objWC As New WorkCode(wc)
            Me.Add(objWC)
        Next
    End Sub
    ''' <summary>
    ''' Passing False loads only codes marked not current; no constructor loads both kinds.
    ''' </summary>
    Sub New(ByVal Current As Boolean)
        db = New OfficeToolsDataContext(GetSQLConnectionString)

        Dim wcQuery = From x In db.valTblWorkCodes
                        Where x.fldCurrent = Current
                        Order By x.fldWorkCodeDesc
        For Each wc In wcQuery
            Dim objWC As New WorkCode(wc)
            Me.Add(objWC)
        Next
    End Sub
#End Region

#Region "Save"
    ''' <summary>
    ''' SubmitChanges runs once per item, so a failure stops the loop before later new codes are
    ''' queued.
    ''' </summary>
    Public Sub Save()
        For Each Item As WorkCode In Me
            If Item.WorkCodeID = 0 Then
                db.valTblWorkCodes.InsertOnSubmit(Item.WorkCodeTable)
            End If
            db.SubmitChanges()
        Next
    End Sub
    Public Sub Save(ByVal wc As WorkCode)
        If wc.WorkCodeID = 0 Then
            db.valTblWorkCodes.InsertOnSubmit(wc.WorkCodeTable)
        End If
        db.SubmitChanges()
    End Sub
#End Region

#Region "AddNew"
    ''' <summary>
    ''' The new code reaches the database only through a later Save.
    ''' </summary>
    Public Function AddNew() As WorkCode
        Dim wc As New WorkCode()
        Me.Add(wc)
        Return wc
    End Function
#End Region

#Region "Delete"
    ''' <summary>
    ''' An unsaved code with WorkCodeID 0 is only removed from the list.
    ''' </summary>
    Public Shadows Sub Delete(ByVal wc As WorkCode)
        If wc.WorkCodeID <> 0 Then
            db.valTblWorkCodes.DeleteOnSubmit(wc.WorkCodeTable)
            db.SubmitChanges()
        End If
        MyBase.Remove(wc)
    End Sub
#End Region

End Class
