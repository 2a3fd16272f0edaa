Imports System.Data.Linq

Public Class LocationManager
    Inherits List(Of Location)
    ''' <summary>
    ''' One data context for the manager's whole life. It tracks every loaded row, so Save also
    ''' writes edits made to those rows.
    ''' </summary>
    Private db As OfficeToolsDataContext

    ''' <summary>
    ''' get all locations even if hidden
    ''' </summary>
    Public Sub New()
        db = New OfficeToolsDataContext(GetSQLConnectionString)
        Dim query = From x In db.valTblScheduleColors _
                     Select x
        For Each LocatTable In query

            ' Create a new location and add it to the list
            Dim locat = New Location(LocatTable)
            Me.Add(locat)
        Next
    End Sub

    ''' <summary>
    ''' Constructor to get location based on actiev
    ''' </summary>
    ''' <param name="Current">True used active locations</param>
    Public Sub New(ByVal Current As Boolean)
        db = New OfficeToolsDataContext(GetSQLConnectionString)

        Dim query = From x In db.valTblScheduleColors _
                    Where x.fldCurrent = Current _
                    Select x

        For Each LocatTable In query

            ' Create a new location and add it to the list
            Dim locat = New Location(LocatTable)
            Me.Add(locat)
        Next

    End Sub

    Public Function AddNew() As Location
        Dim locat As Location = New Location
        Me.Add(locat)
        Return locat
    End Function

    Public Sub Save()
        For Each locat As Location In Me
            ' ID 0 means unsaved, so only those rows are queued for insert. Changes are
            ' submitted per item, so items before a failing one are already written.
            If locat.LocationID = 0 Then db.valTblScheduleColors.InsertOnSubmit(locat.LocationTable)
            db.SubmitChanges()
        Next

    End Sub
    Public Sub Save(ByVal Locat As Location)
        If Locat.LocationID = 0 Then db.valTblScheduleColors.InsertOnSubmit(Locat.LocationTable)
        db.SubmitChanges()
    End Sub

    Public Sub Delete(ByVal Locat As Location)
        ' An unsaved location never reached the database, so it is only dropped from the list.
        If Locat.LocationID <> 0 Then
            db.valTblScheduleColors.DeleteOnSubmit(Locat.LocationTable)
            db.SubmitChanges()
        End If

        Me.Remove(Locat)
    End Sub

End Class
