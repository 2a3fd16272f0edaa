' Keeps an in-memory, company-name-ordered list of Contact wrappers built from tblContacts rows,
' all read and written through one shared LINQ to SQL data context. Save, Delete and the
' alternate-contact methods queue inserts and deletes on that context and submit them. Requery
' starts a background thread that submits pending changes and then refreshes every loaded contact.
' Because that thread uses the same context and enumerates this list, most mutating methods wait
' for it to finish before submitting or changing the list.
Imports System.Data.Linq
Imports System.Threading
Imports System.IO

Public Class ContactManager
  Inherits List(Of Contact)

  ''' <summary>
  ''' The one context behind every query, insert, delete and background refresh, so a SubmitChanges
  ''' here writes all pending edits to any tracked row, not only the contact being handled.
  ''' </summary>
  Private db As OfficeToolsDataContext = New OfficeToolsDataContext(Utility.GetSQLConnectionString)
  ''' <summary>
  ''' Created but not started, so IsAlive is False until Requery replaces it with a running thread.
  ''' </summary>
  Private thread As Thread = New Thread(AddressOf OnRequeryMe)

#Region "   New    "
  Public Sub New()

    For Each C As tblContact In From contact In db.tblContacts Order By contact.fldCompanyName
      Dim cmpny As New Contact(C)
      Me.Add(cmpny)
    Next

  End Sub
  Public Sub New(ByVal IsCurrent As Boolean)
    Dim current_ As Boolean = IsCurrent
    ' Passing True loads only current contacts and False only hidden ones, ordered by company name
    ' in both cases.
    For Each C As tblContact In From contact In db.tblContacts Where contact.fldCurrent = current_ Order By contact.fldCompanyName
      Dim cmpny As New Contact(C)
      Me.Add(cmpny)
    Next

  End Sub
  ''' <summary>
  ''' A ContactID lookup returns that row whether or not it is current, while the three manager and
  ''' billing lookups return only rows with fldCurrent True.
  ''' </summary>
  Public Sub New(ByVal ID As Integer, ByVal IDType As ID_Type)
    Dim queryvar As IQueryable(Of tblContact) = Nothing
    Select Case IDType
      Case ID_Type.ContactID
        queryvar = From contact In db.tblContacts Where contact.fldContactID = ID

      Case ID_Type.AccountManagerID
        queryvar = From contact In db.tblContacts Where contact.fldAssignedEmpID = ID And contact.fldCurrent = True

      Case ID_Type.BillingContactID
        queryvar = From contact In db.tblContacts Where contact.fldBillingContactID = ID And contact.fldCurrent = True

      Case ID_Type.BillingManagerID
        queryvar = From contact In db.tblContacts Where contact.fldBillingManagerID = ID And contact.fldCurrent = True

    End Select

    For Each C As tblContact In queryvar
      Dim contact As New Contact(C)
      Me.Add(contact)
    Next

  End Sub
  Public Enum ID_Type
    ContactID
    BillingContactID
    AccountManagerID
    BillingManagerID

  End Enum
#End Region
#Region "Methods"
  ''' <summary>
  ''' Linear search of the loaded list; with no match it returns a new unsaved Contact rather than
  ''' Nothing.
  ''' </summary>
  Function GetContact(ByVal ContactID As Integer) As Contact
    For Each c As Contact In Me
      If c.ContactID = ContactID Then
        Return c
      End If
    Next
    Return New Contact
  End Function
  ''' <summary>
  ''' Save throws on the first contact with an empty company name, so contacts after it are never
  ''' submitted by this loop.
  ''' </summary>
  Sub SaveAll()
    For Each c As Contact In Me
      Save(c)
    Next
  End Sub
  ''' <summary>
  ''' A ContactID of Nothing is 0 for an Integer, so the folder and PrintAs defaults run only for
  ''' contacts not yet in the database.
  ''' </summary>
  Sub Save(ByVal c As Contact)
    If c.CompanyName = "" Then
      Throw New Exception("Company Name must be provided")
    End If

    If c.ContactID = Nothing Then
      If c.PrintAs = "" Then
        c.PrintAs = c.CompanyName
      End If

      Dim auto_Gen As Boolean = Utility.AutoGenerateAccountNumber

      Dim DocMgrFolder As String
      If Utility.DocumentAutoCreateFolders = True Then
        DocMgrFolder = Utility.GetMainDocManagementFolder
        Dim di As New IO.DirectoryInfo(DocMgrFolder)
        If di.Exists = False Then
          ' Thrown before any database write, so a missing main folder leaves a new contact
          ' unsaved.
          Throw New DirectoryNotFoundException(String.Format("'{0}' not found", DocMgrFolder))
        End If
        Dim stringPurifier As String
        stringPurifier = Utility.MakeStringPathFriendly(c.CompanyName)

        ' For a main folder "D:\Docs" and a cleaned name "Acme", the folder checked or created is
        ' "D:\Docs\Acme".
        di = New IO.DirectoryInfo(String.Format("{0}\{1}", DocMgrFolder, stringPurifier))
        If di.Exists = False Then
          Utility.CreateDirectory(di.FullName)
        End If

      End If

    End If

    Try
      ' Waits for a running refresh so this SubmitChanges does not run on the shared context at
      ' the same time as the background one.
      If thread.IsAlive = True Then thread.Join()
      ' Existing rows are already tracked, so only a new contact needs an insert; SubmitChanges
      ' then writes its edits either way.
      If c.ContactID = 0 Then
        db.tblContacts.InsertOnSubmit(c.ContactTable)
      End If
      db.SubmitChanges()
    Catch ex As Exception
      Throw
    End Try

  End Sub
  ''' <summary>
  ''' The contact is added to the list but not to the context; it is inserted on its first Save
  ''' because its ContactID is still 0.
  ''' </summary>
  Function CreateNew() As Contact
    Dim c As New Contact
    c.InvoiceBalanceDueDescSource = InvoiceSourceCode.Contact
    c.InvoiceBillingAddressSource = InvoiceSourceCode.Contact
    c.InvoiceClosingSource = InvoiceSourceCode.Contact
    c.InvoiceDefaultEmailSource = InvoiceSourceCode.Contact
    c.InvoiceDefaultIncludeExpenseNotesSource = InvoiceSourceCode.Contact
    c.InvoiceDiscountDescSource = InvoiceSourceCode.Contact
    c.InvoiceHeaderSource = InvoiceSourceCode.Contact
    c.InvoiceIncludeExpenseSource = InvoiceSourceCode.Contact
    c.InvoiceInlineExpensesSource = InvoiceSourceCode.Contact
    c.InvoiceLongWorkCodesSource = InvoiceSourceCode.Contact
    c.InvoicePaymentDescSource = InvoiceSourceCode.Contact
    c.InvoicePrevBalanceDescSource = InvoiceSourceCode.Contact
    c.InvoicePrintAgingSource = InvoiceSourceCode.Contact
    c.InvoicePrintAmountsSource = InvoiceSourceCode.Contact
    c.InvoicePrintColumnsSource = InvoiceSourceCode.Contact
    c.InvoicePrintHoursSource = InvoiceSourceCode.Contact
    c.InvoicePrintInvoiceNumberSource = InvoiceSourceCode.Contact
    c.InvoicePrintPrevBalancePaymentSource = InvoiceSourceCode.Contact
    c.InvoicePrintRatesSource = InvoiceSourceCode.Contact
    c.InvoicePrintTimeCardNotesSource = InvoiceSourceCode.Contact
    c.InvoicePrintWorkCodesSource = InvoiceSourceCode.Contact
    c.InvoiceShowSubtotalSource = InvoiceSourceCode.Contact
    c.InvoiceToBePrintedSource = InvoiceSourceCode.Contact
    c.InvoiceTotalLineDescExpSource = InvoiceSourceCode.Contact
    c.InvoiceTotalLineDescSource = InvoiceSourceCode.Contact
    c.InvoiceTypeSource = InvoiceSourceCode.Contact
    c.InvoiceUseClosingSource = InvoiceSourceCode.Contact
    c.InvoiceUseHeaderSource = InvoiceSourceCode.Contact
    c.InvoiceUseLetterheadGraphicSource = InvoiceSourceCode.Contact
    c.InvoiceUseLetterheadSource = InvoiceSourceCode.Contact
    c.InvoiceZeroAmountDescSource = InvoiceSourceCode.Contact
    c.ContactTypeID = 1
    c.FYEnding = CDate(Utility.Default_FYEnding)
    c.Current = True
    ' Adding while the refresh loop enumerates this list would make that enumeration throw, so the
    ' thread is joined first.
    If thread.IsAlive = True Then thread.Join()
    Me.Add(c)
    Return c
  End Function
  Function AddAltContact(ByVal C As Contact) As AltContact
    Dim ALTCON As New AltContact
    C.AltContacts.Add(ALTCON)
    ' Adding the new row to the parent row's association as well as the wrapper collection lets a
    ' later SubmitChanges write it along with the contact.
    C.ContactTable.tblAltContacts.Add(ALTCON.AltContactTable)
    Return ALTCON
  End Function
  Sub DeleteAltContact(ByVal c As Contact, ByVal ac As AltContact)
    c.AltContacts.Remove(ac)
    db.tblAltContacts.DeleteOnSubmit(ac.AltContactTable)
    ' Spins until the refresh thread ends instead of joining it, then submits the queued delete.
    If thread.IsAlive = True Then
      Do
      Loop Until thread.IsAlive = False
    End If
    db.SubmitChanges()

  End Sub
  Sub Delete(ByVal c As Contact)

    ' Contacts referenced elsewhere are never deleted; answering Yes only marks them not current
    ' and submits, and the contact stays in the list.
    If ContactHasStuff(c) = True Then
      If MsgBox("This client has events logged in the database and cannot be deleted." & vbCrLf & "Would you like to hide this contact instead?", MsgBoxStyle.Question + vbYesNo, "Hide Contact?") = MsgBoxResult.Yes Then
        c.Current = False
        db.SubmitChanges()
      End If
      Exit Sub
    End If
    ' The Nothing test makes this query empty for an unsaved contact, so no alternate rows are
    ' touched.
    Dim altQuery = From x In db.tblAltContacts Where x.fldContactID = c.ContactID And Not c.ContactID = Nothing

    If altQuery.Count > 0 Then
      For Each altContact In altQuery
        db.tblAltContacts.DeleteOnSubmit(altContact)
      Next
      db.SubmitChanges()
    End If

    ' An unsaved contact skips the database delete and is only removed from the list below.
    If c.ContactID <> Nothing Then
      db.tblContacts.DeleteOnSubmit(c.ContactTable)
      db.SubmitChanges()

    End If

    If thread.IsAlive = True Then
      Do
      Loop Until thread.IsAlive = False
    End If
    Me.Remove(c)
  End Sub
  Public Function SearchCompanyName(ByVal SearchString As String) As List(Of Contact)
    Dim queryList As New List(Of Contact)
    For Each item As Contact In Me
      ' String.Contains is case-sensitive, so "acme" does not match "Acme Ltd"; a company name of
      ' Nothing would throw here.
      If item.CompanyName.Contains(SearchString) Then
        queryList.Add(item)
      End If
    Next

    Return queryList
  End Function
  ''' <summary>
  ''' Starts a background MTA thread only when none is alive, so a call made during a refresh does
  ''' nothing.
  ''' </summary>
  Public Sub Requery()
    Dim queryMe As Boolean = False


    If queryMe = True Then
      If thread.IsAlive = False Then
        thread = New Thread(AddressOf OnRequeryMe)
        thread.SetApartmentState(ApartmentState.MTA)
        thread.IsBackground = True
        thread.Start()
      End If
    Else

      If thread.IsAlive = False Then
        thread = New Thread(AddressOf OnRequeryContact)
        thread.SetApartmentState(ApartmentState.MTA)
        thread.IsBackground = True
        thread.Start()
      End If
    End If

  End Sub
  ''' <summary>
  ''' Any exception, including a failed submit, is caught and ends the pass without being reported.
  ''' </summary>
  Private Sub OnRequeryMe()
    Try

      db.SubmitChanges()
      For Each cont As Contact In Me
        db.Refresh(RefreshMode.OverwriteCurrentValues, cont.ContactTable)
      Next
    Catch
    End Try
  End Sub
  ''' <summary>
  ''' Each contact refreshes itself from the shared context after pending changes are submitted;
  ''' errors end the pass without being reported.
  ''' </summary>
  Private Sub OnRequeryContact()
    Try

      db.SubmitChanges()
      For Each cont As Contact In Me
        cont.OnRefreshMe(db)
      Next
    Catch
    End Try
  End Sub


#End Region
#Region "Functions"
  ''' <summary>
  ''' Returns True as soon as any of the seven related tables holds a row for the contact, each
  ''' Count running its own query; unsaved contacts return False without querying.
  ''' </summary>
  Private Function ContactHasStuff(ByVal c As Contact) As Boolean

    If c.ContactID = Nothing Then
      Return False
    End If

    'These are the tables that execute the deactivate contact instead of deleting the contact from the database.

    Dim queryTimeCards = From x In db.tblTimeCards Where x.fldTimeCardContactID = c.ContactID
    Dim queryInvoices = From x In db.tblInvoices Where x.fldInvoiceContactID = c.ContactID
    Dim queryPayments = From x In db.tblPayments Where x.fldPaymentContactID = c.ContactID
    Dim queryDocuments = From x In db.tblDocuments Where x.fldDocumentCompanyID = c.ContactID
    Dim queryCalls = From x In db.tblCalls Where x.fldContactID = c.ContactID
    Dim queryTodos = From x In db.tblToDos Where x.fldToDoContactID = c.ContactID
    Dim querySchedule = From x In db.tblSchedules Where x.fldScheduleContactID = c.ContactID

    If queryTimeCards.Count > 0 Then
      GoTo Exit1
    End If
    If queryInvoices.Count > 0 Then
      GoTo Exit1
    End If
    If queryPayments.Count > 0 Then
      GoTo Exit1
    End If
    If queryDocuments.Count > 0 Then
      GoTo Exit1
    End If
    If queryCalls.Count > 0 Then
      GoTo Exit1
    End If
    If queryTodos.Count > 0 Then
      GoTo Exit1
    End If
    If querySchedule.Count > 0 Then
      GoTo Exit1
    End If

    Return False

Exit1:
    Return True

  End Function


#End Region

  ''' <summary>
  ''' CreateNew sets every invoice setting source of a new contact to Contact.
  ''' </summary>
  Public Enum InvoiceSourceCode As Integer
    MyCompany = MY_COMPANY_SOURCE
    Contact = CONTACT_SOURCE
  End Enum

End Class
