''' <summary>
''' Keeps expense codes as a list tied to its own data context, which tracks the loaded rows, so
''' saves and deletes go back through that context. AddNew adds codes only in memory, and a Save
''' inserts those whose ExpenseCodeID is still 0.
''' </summary>
Public Class ExpenseCodeManager
    Inherits System.Collections.Generic.List(Of ExpenseCode)
    Private db As New OfficeToolsDataContext(Utility.GetSQLConnectionString)

    ''' <summary>
    ''' True loads only rows with fldCurrent set, False loads all, and both sort by description.
    ''' </summary>
    Public Sub New(ByVal Current As Boolean)
        If Current = True Then
            Dim ExpLight = From x In db.valTblTimeCardExpenseCodes Where x.fldCurrent = True Order By x.fldTCExpenseCodeDesc
            For Each exp In ExpLight
                Me.Add(New ExpenseCode(exp))
            Next
        Else
            Dim ExpLight = From x In db.valTblTimeCardExpenseCodes Order By x.fldTCExpenseCodeDesc
            For Each exp In ExpLight
                Me.Add(New ExpenseCode(exp))
            Next
        End If
    End Sub

    Public Function AddNew() As ExpenseCode
        Dim exp As New ExpenseCode
        Me.Add(exp)
        Return exp
    End Function

    Public Sub Save()
        For Each exp In Me
            If exp.ExpenseCodeID = 0 Then
                db.valTblTimeCardExpenseCodes.InsertOnSubmit(exp.ExpenseCodeTable)
            End If
        Next
        ' One submit also writes edits made to any loaded row, not only the inserts.
        db.SubmitChanges()
    End Sub

    Public Sub Save(ByVal Exp As ExpenseCode)
        If Exp.ExpenseCodeID = 0 Then
            db.valTblTimeCardExpenseCodes.InsertOnSubmit(Exp.ExpenseCodeTable)
        End If
        db.SubmitChanges()
    End Sub

    Public Sub Delete(ByVal Exp As ExpenseCode)
        ' A code with ID 0 was never stored, so only the list entry is removed.
        If Exp.ExpenseCodeID = 0 Then
            Me.Remove(Exp)
        Else
            Me.Remove(Exp)
            db.valTblTimeCardExpenseCodes.DeleteOnSubmit(Exp.ExpenseCodeTable)
            db.SubmitChanges()
        End If
    End Sub

    Public Function ExpenseCodeIsUsed(ByVal exp As ExpenseCode) As Boolean
        Dim ItemIsUsed = (From x In db.tblTimeCardExpenses Where x.fldTCExpenseCodeID = exp.ExpenseCodeID)
        Dim CompRefInvoiceExp = (From x In db.tblMyCompanyInfos Where x.fldQBExpenseDescription = exp.Description)

        ' Or evaluates both counts, so both queries run, and a match in either marks the code as
        ' used.
        If ItemIsUsed.Count > 0 Or CompRefInvoiceExp.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function



End Class
