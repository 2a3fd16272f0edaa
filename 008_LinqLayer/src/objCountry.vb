' Maps the country lookup table. Country wraps one valTblCountry row, and CountryManager loads
' every row into itself as a list and writes changes back. The manager keeps one data context for
' its lifetime, so the rows it loaded and the inserts it queues are tracked there and written by
' SubmitChanges. A CountryID of 0 marks a country that has not been inserted yet.
Imports System.Data.Linq

Public Class Country
    Private _CountryTable As valTblCountry

    Public Sub New()
        CountryTable = New valTblCountry
    End Sub

    Public Sub New(ByVal ct As valTblCountry)
        CountryTable = ct
    End Sub

    Public Property CountryTable() As valTblCountry
        Get
            Return _CountryTable
        End Get
        Set(ByVal value As valTblCountry)
            _CountryTable = value
        End Set
    End Property

    ''' <summary>
    ''' Read-only; CountryManager treats 0 as meaning the row still needs an insert.
    ''' </summary>
    Public ReadOnly Property CountryID() As Integer
        Get
            Return nz(CountryTable.fldCountryID, 0)
        End Get
    End Property

    Public Property Name() As String
        Get
            Return nz(CountryTable.fldCountryName, "")
        End Get
        Set(ByVal value As String)
            CountryTable.fldCountryName = value
        End Set
    End Property
End Class

Public Class CountryManager
    Inherits List(Of Country)

    Dim db As OfficeToolsDataContext

    Public Sub New()
        db = New OfficeToolsDataContext(GetSQLConnectionString)
        Dim Countries = From x In db.valTblCountries Select x

        Dim Country As valTblCountry
        Dim C As Country

        For Each Country In Countries
            C = New Country(Country)
            Add(C)
        Next
    End Sub

    Public Function AddNew() As Country
        Dim C As Country = New Country
        Add(C)
        Return C
    End Function

    ''' <summary>
    ''' Queues an insert for each country whose ID is 0 and calls SubmitChanges once per item. Each
    ''' call writes every pending change in the context, including edits to loaded rows.
    ''' </summary>
    Public Sub Save()
        Dim C As Country
        For Each C In Me
            If C.CountryID = 0 Then
                db.valTblCountries.InsertOnSubmit(C.CountryTable)
            End If
            db.SubmitChanges()
        Next
    End Sub

    Public Sub Save(ByVal C As Country)
        If C.CountryID = 0 Then
            db.valTblCountries.InsertOnSubmit(C.CountryTable)
        End If
        db.SubmitChanges()
    End Sub

    ''' <summary>
    ''' Only a country with a non-zero ID is deleted from the database; an unsaved one is just taken
    ''' out of the list.
    ''' </summary>
    Public Sub Delete(ByVal c As Country)
        If c.CountryID <> 0 Then
            db.valTblCountries.DeleteOnSubmit(c.CountryTable)
            db.SubmitChanges()
        End If
        Remove(c)
    End Sub

End Class
