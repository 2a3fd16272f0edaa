''' <summary>
''' Loads payment rows through its own LINQ to SQL data context into a list of Payment wrappers and
''' writes changes back through that context. AddNew adds a detached payment, which Save inserts
''' while its PaymentID is zero. Delete removes a stored row from the database at once rather than
''' waiting for Save.
''' </summary>
Public Class PaymentManager
    Inherits Generic.List(Of Payment)
    Private db As OfficeToolsDataContext
    Public Sub New()
        db = New OfficeToolsDataContext(GetSQLConnectionString)
        Dim qPayments = From x In db.tblPayments
        For Each table In qPayments
            Dim Pmt As New Payment(table)
            Add(Pmt)
        Next
    End Sub
    Public Sub New(ByVal ContactID As Integer)
        db = New OfficeToolsDataContext(GetSQLConnectionString)
        Dim qPayments = From x In db.tblPayments Where x.fldPaymentContactID = ContactID
        For Each table In qPayments
            Dim Pmt As New Payment(table)
            Add(Pmt)
        Next
    End Sub
    Public Function AddNew() As Payment
        Dim Pmt As New Payment
        Add(Pmt)
        Return Pmt
    End Function
    Public Sub Save()
        For Each pmt As Payment In Me
            If pmt.PaymentID = 0 Then
                db.tblPayments.InsertOnSubmit(pmt.PaymentTable)
            End If
            ' Submits once per payment, so an empty list makes no SubmitChanges call, and earlier
            ' payments are already committed if a later submit throws.
            db.SubmitChanges()
        Next
    End Sub
    Public Sub Save(ByVal pmt As Payment)
        If pmt.PaymentID = 0 Then
            db.tblPayments.InsertOnSubmit(pmt.PaymentTable)
        End If
        db.SubmitChanges()
    End Sub
    ''' <summary>
    ''' For a saved payment, submits at once, so this also sends any other pending inserts or edits in the context.
    ''' </summary>
    Public Sub Delete(ByVal pmt As Payment)
        If pmt.PaymentID <> 0 Then
            db.tblPayments.DeleteOnSubmit(pmt.PaymentTable)
            db.SubmitChanges()
        End If
        Remove(pmt)
    End Sub
End Class
