''' <summary>
''' Wraps time card rows from one OfficeToolsDataContext as TimeCard objects and holds them as this
''' list, with each constructor choosing which rows to load. The same context later saves and
''' deletes, so edits to loaded cards are tracked and written by Save. A card whose TimeCardID is 0
''' counts as not yet inserted.
''' </summary>
Public Class TimeCardManager
    Inherits List(Of TimeCard)
    Private db As OfficeToolsDataContext

    Enum InvoicedType
        Not_Invoiced = 0
        Invoiced = 1
        Dont_Care = 2
    End Enum

    Sub New()
        db = New OfficeToolsDataContext(GetSQLConnectionString)
        Dim TimeCardQuery = From x In db.tblTimeCards
                            Select x

        For Each tc In TimeCardQuery
            Dim card As New TimeCard(tc)
            Me.Add(card)
        Next
    End Sub

    Sub New(ByVal EmployeeID As Integer)
        db = New OfficeToolsDataContext(GetSQLConnectionString)
        Dim TimeCardQuery = From x In db.tblTimeCards
                            Where x.fldTimeCardEmployeeID = EmployeeID
        For Each tc In TimeCardQuery
            Dim card As New TimeCard(tc)
            Me.Add(card)
        Next
    End Sub

    Sub New(ByVal EmployeeID As Integer, ByVal dtDate As Date)
        db = New OfficeToolsDataContext(GetSQLConnectionString)
        ' Only the date part is compared, so a card stamped 14:30 on the day of dtDate matches
        ' even when dtDate carries a time of its own.
        Dim TimeCardQuery = From x In db.tblTimeCards
                            Where x.fldTimeCardEmployeeID = EmployeeID And
                            x.fldTimeCardDate.Value.Date = dtDate.Date
        For Each tc In TimeCardQuery
            Dim card As New TimeCard(tc)
            Me.Add(card)
        Next
    End Sub

    Sub New(ByVal ContactID As Integer, ByVal Invoiced As InvoicedType)
        db = New OfficeToolsDataContext(GetSQLConnectionString)
        Dim TimeCardQuery As IQueryable(Of tblTimeCard)
        ' Dont_Care and any value outside the enum both load every card of the contact.
        Select Case Invoiced
            Case InvoicedType.Dont_Care
                TimeCardQuery = From x In db.tblTimeCards
                                    Select x
            Case InvoicedType.Invoiced
                TimeCardQuery = From x In db.tblTimeCards
                                    Where x.fldTimeCardInvoiced = True
            Case InvoicedType.Not_Invoiced
                TimeCardQuery = From x In db.tblTimeCards
                                    Where x.fldTimeCardInvoiced = False
            Case Else
                TimeCardQuery = From x In db.tblTimeCards
                                    Select x
        End Select
        ' The contact filter is appended to whichever query the Select Case chose. Nothing runs
        ' until the loop below, so the database receives one query with both conditions.
        TimeCardQuery = TimeCardQuery.Where(Function(x) x.fldTimeCardContactID = ContactID)


        For Each tc In TimeCardQuery
            Dim card As New TimeCard(tc)
            Me.Add(card)
        Next
    End Sub

    ''' <summary>
    ''' The new card sits only in this list until Save queues it for insert.
    ''' </summary>
    Public Function AddNew() As TimeCard
        Dim tc As New TimeCard
        Me.Add(tc)
        Return tc
    End Function

    ''' <summary>
    ''' Changes are submitted once per item, so if a submit throws, the items after it are neither
    ''' queued nor written.
    ''' </summary>
    Public Sub Save()
        For Each Item As TimeCard In Me
            If Item.TimeCardID = 0 Then
                db.tblTimeCards.InsertOnSubmit(Item.TimeCardTable)
            End If
            db.SubmitChanges()
        Next
    End Sub

    Public Sub Save(ByVal tc As TimeCard)
        If tc.TimeCardID = 0 Then db.tblTimeCards.InsertOnSubmit(tc.TimeCardTable)
        db.SubmitChanges()
    End Sub

    ''' <summary>
    ''' A card with TimeCardID 0 was never inserted, so it is only dropped from the list and no
    ''' delete reaches the database.
    ''' </summary>
    Public Shadows Sub Delete(ByVal tc As TimeCard)
        If tc.TimeCardID <> 0 Then
            db.tblTimeCards.DeleteOnSubmit(tc.TimeCardTable)
            db.SubmitChanges()
        End If
        MyBase.Remove(tc)
    End Sub

End Class
