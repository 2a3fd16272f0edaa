' Loads invoice rows through a LINQ to SQL data context into a list of Invoice wrappers and writes
' changes back through that same context. Each constructor opens its own context and fills the
' list with the rows its filter matches, so every loaded invoice is tracked by the context that
' loaded it. Invoices from AddNew stay detached until Save queues an insert for each one whose
' InvoiceID is zero. Delete queues removal of stored rows and drops the item from the list, and
' the next Save commits inserts, edits and deletes together.
Imports System.Data.Linq
Public Class InvoiceManager
    Inherits Generic.List(Of Invoice)
    Private db As OfficeToolsDataContext
    Public Enum InvoiceDetailLevel As Integer
        No_Detail = 0
        Summary_Detail = 256
        Partial_Detail = 512
        Full_Detail = 1024
    End Enum
    ''' <summary>
    ''' Numeric order matters here: the paid filters below keep statuses greater than Final, which
    ''' are Partial_Paid, Paid_In_Full and Written_Off (4 to 6), so reordering or renumbering these
    ''' values changes which invoices those constructors return.
    ''' </summary>
    Public Enum InvoiceStatus As Integer
        In_Process = 1
        Review = 2
        Final = 3
        Partial_Paid = 4
        Paid_In_Full = 5
        Written_Off = 6
    End Enum
    Public Enum InvoiceType As Integer
        Summary_Invoice = 1
        WorkCode_Invocie = 2
        Department_Invocie = 3
        Group_Invoice = 4
        Date_Invoice = 5
        Staff_Invoice = 6
        Legal_Invoice = 7
        Project_Invoice = 8
    End Enum
    Public Sub New()
        db = New OfficeToolsDataContext(GetSQLConnectionString)
        ' The query runs only when the loop starts, so the list is a snapshot of the table at
        ' construction and does not see rows added afterwards.
        Dim qInvoices = From x In db.tblInvoices
        For Each table In qInvoices
            Dim Inv As New Invoice(table)
            Add(Inv)
        Next
    End Sub
    Public Sub New(ByVal ContactID As Integer)
        db = New OfficeToolsDataContext(GetSQLConnectionString)
        Dim qInvoices = From x In db.tblInvoices Where x.fldInvoiceContactID = ContactID
        For Each table In qInvoices
            Dim Inv As New Invoice(table)
            Add(Inv)
        Next
    End Sub
    Public Sub New(ByVal ContactID As Integer, ByVal Paid As Boolean)
        db = New OfficeToolsDataContext(GetSQLConnectionString)
        Dim qInvoices = From x In db.tblInvoices Where x.fldInvoiceContactID = ContactID And x.fldInvoiceStatusID > CInt(InvoiceStatus.Final)
        For Each table In qInvoices
            Dim Inv As New Invoice(table)
            Add(Inv)
        Next
    End Sub
    Public Sub New(ByVal ContactID As Integer, ByVal StartDate As Date, ByVal EndDate As Date)
        db = New OfficeToolsDataContext(GetSQLConnectionString)
        ' Both date bounds are inclusive; with StartDate equal to EndDate, only invoices whose
        ' date equals that exact value are returned.
        Dim qInvoices = From x In db.tblInvoices Where x.fldInvoiceContactID = ContactID And x.fldInvoiceDate >= StartDate And x.fldInvoiceDate <= EndDate
        For Each table In qInvoices
            Dim Inv As New Invoice(table)
            Add(Inv)
        Next
    End Sub
    Public Sub New(ByVal ContactID As Integer, ByVal StartDate As Date, ByVal EndDate As Date, ByVal Paid As Boolean)
        db = New OfficeToolsDataContext(GetSQLConnectionString)
        Dim qInvoices = From x In db.tblInvoices Where x.fldInvoiceContactID = ContactID And x.fldInvoiceDate >= StartDate And x.fldInvoiceDate <= EndDate And x.fldInvoiceStatusID > CInt(InvoiceStatus.Final)
        For Each table In qInvoices
            Dim Inv As New Invoice(table)
            Add(Inv)
        Next
    End Sub
    ''' <summary>
    ''' The new invoice is not yet known to the context; it reaches the database only when Save
    ''' finds its InvoiceID still zero.
    ''' </summary>
    Public Function AddNew() As Invoice
        Dim Inv As New Invoice
        Add(Inv)
        Return Inv
    End Function
    ''' <summary>
    ''' A zero InvoiceID marks an invoice that was never inserted. SubmitChanges sends every
    ''' pending change in the context, including deletes queued by Delete, even when the list is
    ''' empty.
    ''' </summary>
    Public Sub Save()
        For Each inv In Me
            If inv.InvoiceID = 0 Then
                db.tblInvoices.InsertOnSubmit(inv.InvoiceTable)
            End If
        Next
        db.SubmitChanges()
    End Sub
    Public Sub Save(ByVal inv As Invoice)
        If inv.InvoiceID = 0 Then
            db.tblInvoices.InsertOnSubmit(inv.InvoiceTable)
        End If
        db.SubmitChanges()
    End Sub
    Public Sub Delete(ByVal Inv As Invoice)
        ' Only queues the delete of a stored invoice. The row leaves the database on the next Save.
        If Inv.InvoiceID <> 0 Then db.tblInvoices.DeleteOnSubmit(Inv.InvoiceTable)
        Remove(Inv)
    End Sub
End Class
