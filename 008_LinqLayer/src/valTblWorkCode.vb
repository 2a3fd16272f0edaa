' Maps dbo.valTblWorkCodes onto the LINQ to SQL entity valTblWorkCode. It holds an identity key,
' description and numeric code text, a sort order, unit and price settings, several QB-prefixed
' account and list fields, pay flags and a rowversion. Every column property follows the same
' path: the DataContext fills the Storage field directly on load, and afterwards the setter raises
' PropertyChanging, stores the value and raises PropertyChanged only when the value really
' differs. The class also holds the one-to-many side of an association to tblTimeCard through an
' EntitySet. The set's attach and detach callbacks, wired in the constructor, point each time
' card's back-reference at this work code or clear it, so both ends stay consistent as cards are
' added or removed.
Option Explicit On
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System

<TableAttribute(Name:="dbo.valTblWorkCodes")> _
Public Class valTblWorkCode
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One instance is shared by all work codes and carries an empty property name. The change
    ''' tracker needs only to know that the sender is changing, not which member.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _fldWorkCodeID As Integer
    Private _fldWorkCodeDesc As String
    Private _fldCurrent As System.Nullable(Of Boolean)
    Private _fldWorkCodeNumeric As String
    Private _fldWorkCodeNumericSort As String
    Private _fldWorkCodeLongDescription As String
    Private _fldSortOrder As System.Nullable(Of Double)
    Private _fldQBDescription As String
    Private _fldQBDirty As System.Nullable(Of Boolean)
    Private _fldQBListID As String
    Private _fldARAccount As String
    Private _fldQBAccount As String
    Private _fldQBCostAccount As String
    Private _fldQBErrorDescription As String
    Private _fldQBErrorNumber As System.Nullable(Of Integer)
    Private _fldQBAccountDescription As String
    Private _fldQBCostAccountDescription As String
    Private _fldUnitID As System.Nullable(Of Integer)
    Private _fldIsTaxable As System.Nullable(Of Boolean)
    Private _fldUnitPrice As System.Nullable(Of Decimal)
    Private _fldSingleUnit As System.Nullable(Of Boolean)
    Private _fldChargeClient As System.Nullable(Of Boolean)
    Private _fldPayStaff As System.Nullable(Of Boolean)
    Private _fldQuickBooksClassListID As String
    Private _SSMA_TimeStamp As System.Data.Linq.Binary
    Private _fldQBEditSequence As String
    Private _fldPaidTimeOff As System.Nullable(Of Boolean)
    Private _qbHourlyListID As String
    Private _qbSalaryListID As String
    ''' <summary>
    ''' Created once in the constructor and kept for the object's lifetime. The tblTimeCards setter
    ''' copies into it rather than replacing it.
    ''' </summary>
    Private _tblTimeCards As EntitySet(Of tblTimeCard)

    Public Sub New()
        MyBase.New()
        ' The two delegates run whenever a tblTimeCard is added to or removed from this set.
        ' Creating the set here means the tblTimeCards getter never returns Nothing, even on a new
        ' object that no DataContext has touched.
        Me._tblTimeCards = New EntitySet(Of tblTimeCard)(AddressOf Me.attach_tblTimeCards, AddressOf Me.detach_tblTimeCards)
    End Sub

    ''' <summary>
    ''' The database generates this key, and AutoSync.OnInsert copies it back after the insert;
    ''' until then a new work code holds 0. The tblTimeCards association also uses this key as
    ''' ThisKey to match time cards.
    ''' </summary>
    <Column(Storage:="_fldWorkCodeID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldWorkCodeID() As Integer
        Get
            Return Me._fldWorkCodeID
        End Get
        Set(ByVal value As Integer)
            ' An assignment of the same number is ignored, so the entity is not reported as
            ' changed and no bound listener is notified.
            If ((Me._fldWorkCodeID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldWorkCodeID = value
                Me.SendPropertyChanged("fldWorkCodeID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldWorkCodeDesc", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldWorkCodeDesc() As String
        Get
            Return Me._fldWorkCodeDesc
        End Get
        Set(ByVal value As String)
            ' Ordinal comparison that accepts Nothing: changing only letter case counts as a
            ' change, and Nothing replacing Nothing does not.
            If (String.Equals(Me._fldWorkCodeDesc, value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldWorkCodeDesc = value
                Me.SendPropertyChanged("fldWorkCodeDesc")
            End If
        End Set
    End Property

    <Column(Storage:="_fldCurrent", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldCurrent() As System.Nullable(Of Boolean)
        Get
            Return Me._fldCurrent
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldCurrent.Equals(value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldCurrent = value
                Me.SendPropertyChanged("fldCurrent")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column holds at most three characters. This setter does not check length, so a value
    ''' such as "0012" is accepted here but cannot fit the column when changes are submitted. "12"
    ''' and "012" are different strings and count as a change.
    ''' </summary>
    <Column(Storage:="_fldWorkCodeNumeric", DbType:="NVarChar(3)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldWorkCodeNumeric() As String
        Get
            Return Me._fldWorkCodeNumeric
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldWorkCodeNumeric, value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldWorkCodeNumeric = value
                Me.SendPropertyChanged("fldWorkCodeNumeric")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Also limited to three characters. Nothing in this class keeps it in step with
    ''' fldWorkCodeNumeric; each field changes only through its own setter.
    ''' </summary>
    <Column(Storage:="_fldWorkCodeNumericSort", DbType:="NVarChar(3)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldWorkCodeNumericSort() As String
        Get
            Return Me._fldWorkCodeNumericSort
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldWorkCodeNumericSort, value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldWorkCodeNumericSort = value
                Me.SendPropertyChanged("fldWorkCodeNumericSort")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NVarChar(MAX) has no practical length limit. With UpdateCheck.Never, its old text is not
    ''' compared when an update is submitted, so a concurrent edit is caught by the version column
    ''' instead.
    ''' </summary>
    <Column(Storage:="_fldWorkCodeLongDescription", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldWorkCodeLongDescription() As String
        Get
            Return Me._fldWorkCodeLongDescription
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldWorkCodeLongDescription, value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldWorkCodeLongDescription = value
                Me.SendPropertyChanged("fldWorkCodeLongDescription")
            End If
        End Set
    End Property

    <Column(Storage:="_fldSortOrder", DbType:="Float", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldSortOrder() As System.Nullable(Of Double)
        Get
            Return Me._fldSortOrder
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            ' Double.Equals treats NaN as equal to NaN and 0.0 as equal to -0.0. Assigning -0.0
            ' over 0.0 therefore raises nothing and keeps the old value.
            If (Me._fldSortOrder.Equals(value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldSortOrder = value
                Me.SendPropertyChanged("fldSortOrder")
            End If
        End Set
    End Property

    <Column(Storage:="_fldQBDescription", DbType:="NVarChar(255)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldQBDescription() As String
        Get
            Return Me._fldQBDescription
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldQBDescription, value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldQBDescription = value
                Me.SendPropertyChanged("fldQBDescription")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A plain nullable flag. No other setter in this class sets or clears it, so changing QB
    ''' fields leaves it as it is.
    ''' </summary>
    <Column(Storage:="_fldQBDirty", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldQBDirty() As System.Nullable(Of Boolean)
        Get
            Return Me._fldQBDirty
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldQBDirty.Equals(value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldQBDirty = value
                Me.SendPropertyChanged("fldQBDirty")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter does not check the 32-character limit; a longer value fails only in the database.
    ''' </summary>
    <Column(Storage:="_fldQBListID", DbType:="NVarChar(32)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldQBListID() As String
        Get
            Return Me._fldQBListID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldQBListID, value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldQBListID = value
                Me.SendPropertyChanged("fldQBListID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldARAccount", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldARAccount() As String
        Get
            Return Me._fldARAccount
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldARAccount, value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldARAccount = value
                Me.SendPropertyChanged("fldARAccount")
            End If
        End Set
    End Property

    <Column(Storage:="_fldQBAccount", DbType:="NVarChar(32)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldQBAccount() As String
        Get
            Return Me._fldQBAccount
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldQBAccount, value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldQBAccount = value
                Me.SendPropertyChanged("fldQBAccount")
            End If
        End Set
    End Property

    <Column(Storage:="_fldQBCostAccount", DbType:="NVarChar(32)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldQBCostAccount() As String
        Get
            Return Me._fldQBCostAccount
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldQBCostAccount, value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldQBCostAccount = value
                Me.SendPropertyChanged("fldQBCostAccount")
            End If
        End Set
    End Property

    <Column(Storage:="_fldQBErrorDescription", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldQBErrorDescription() As String
        Get
            Return Me._fldQBErrorDescription
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldQBErrorDescription, value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldQBErrorDescription = value
                Me.SendPropertyChanged("fldQBErrorDescription")
            End If
        End Set
    End Property

    <Column(Storage:="_fldQBErrorNumber", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldQBErrorNumber() As System.Nullable(Of Integer)
        Get
            Return Me._fldQBErrorNumber
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nothing and 0 are different here. Setting 0 on a field that holds Nothing is a
            ' change, and the column receives 0 instead of NULL.
            If (Me._fldQBErrorNumber.Equals(value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldQBErrorNumber = value
                Me.SendPropertyChanged("fldQBErrorNumber")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Both account description columns allow 159 characters, and the setter does not check it.
    ''' </summary>
    <Column(Storage:="_fldQBAccountDescription", DbType:="NVarChar(159)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldQBAccountDescription() As String
        Get
            Return Me._fldQBAccountDescription
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldQBAccountDescription, value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldQBAccountDescription = value
                Me.SendPropertyChanged("fldQBAccountDescription")
            End If
        End Set
    End Property

    <Column(Storage:="_fldQBCostAccountDescription", DbType:="NVarChar(159)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldQBCostAccountDescription() As String
        Get
            Return Me._fldQBCostAccountDescription
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldQBCostAccountDescription, value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldQBCostAccountDescription = value
                Me.SendPropertyChanged("fldQBCostAccountDescription")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A plain nullable number. No association is declared on it in this class, so setting it
    ''' changes only the column value.
    ''' </summary>
    <Column(Storage:="_fldUnitID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldUnitID() As System.Nullable(Of Integer)
        Get
            Return Me._fldUnitID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldUnitID.Equals(value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldUnitID = value
                Me.SendPropertyChanged("fldUnitID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldIsTaxable", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldIsTaxable() As System.Nullable(Of Boolean)
        Get
            Return Me._fldIsTaxable
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldIsTaxable.Equals(value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldIsTaxable = value
                Me.SendPropertyChanged("fldIsTaxable")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Maps to the database Money type, which keeps four decimal places, so extra decimal digits
    ''' held in the object may not survive a save.
    ''' </summary>
    <Column(Storage:="_fldUnitPrice", DbType:="Money", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldUnitPrice() As System.Nullable(Of Decimal)
        Get
            Return Me._fldUnitPrice
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Decimal equality compares value and ignores scale. With 1.0 stored, assigning 1.00
            ' counts as no change: no events fire and 1.0 is kept.
            If (Me._fldUnitPrice.Equals(value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldUnitPrice = value
                Me.SendPropertyChanged("fldUnitPrice")
            End If
        End Set
    End Property

    <Column(Storage:="_fldSingleUnit", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldSingleUnit() As System.Nullable(Of Boolean)
        Get
            Return Me._fldSingleUnit
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldSingleUnit.Equals(value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldSingleUnit = value
                Me.SendPropertyChanged("fldSingleUnit")
            End If
        End Set
    End Property

    <Column(Storage:="_fldChargeClient", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldChargeClient() As System.Nullable(Of Boolean)
        Get
            Return Me._fldChargeClient
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldChargeClient.Equals(value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldChargeClient = value
                Me.SendPropertyChanged("fldChargeClient")
            End If
        End Set
    End Property

    <Column(Storage:="_fldPayStaff", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldPayStaff() As System.Nullable(Of Boolean)
        Get
            Return Me._fldPayStaff
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldPayStaff.Equals(value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldPayStaff = value
                Me.SendPropertyChanged("fldPayStaff")
            End If
        End Set
    End Property

    <Column(Storage:="_fldQuickBooksClassListID", DbType:="NVarChar(32)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldQuickBooksClassListID() As String
        Get
            Return Me._fldQuickBooksClassListID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldQuickBooksClassListID, value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldQuickBooksClassListID = value
                Me.SendPropertyChanged("fldQuickBooksClassListID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' All other columns except the two list IDs below set UpdateCheck.Never, so this
    ''' database-generated rowversion carries the optimistic concurrency check. It is refreshed
    ''' after every insert and update, so a later update compares against the latest value.
    ''' </summary>
    <Column(Storage:="_SSMA_TimeStamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", CanBeNull:=false, IsDbGenerated:=true, IsVersion:=true, UpdateCheck:=UpdateCheck.Never)> _
    Public Property SSMA_TimeStamp() As System.Data.Linq.Binary
        Get
            Return Me._SSMA_TimeStamp
        End Get
        Set(ByVal value As System.Data.Linq.Binary)
            ' Object.Equals deals with Nothing on either side before it calls the Binary
            ' instance's Equals.
            If (Object.Equals(Me._SSMA_TimeStamp, value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._SSMA_TimeStamp = value
                Me.SendPropertyChanged("SSMA_TimeStamp")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A plain string that no other member of this class updates; it changes only when assigned.
    ''' </summary>
    <Column(Storage:="_fldQBEditSequence", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldQBEditSequence() As String
        Get
            Return Me._fldQBEditSequence
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldQBEditSequence, value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldQBEditSequence = value
                Me.SendPropertyChanged("fldQBEditSequence")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Three states, as with the other Bit flags: Nothing, False and True are all distinct, so
    ''' moving between any two of them raises both events.
    ''' </summary>
    <Column(Storage:="_fldPaidTimeOff", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldPaidTimeOff() As System.Nullable(Of Boolean)
        Get
            Return Me._fldPaidTimeOff
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldPaidTimeOff.Equals(value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._fldPaidTimeOff = value
                Me.SendPropertyChanged("fldPaidTimeOff")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unlike most columns here, no UpdateCheck is given, so the attribute's default applies. The
    ''' length limit is 100 characters.
    ''' </summary>
    <Column(Storage:="_qbHourlyListID", DbType:="NVarChar(100)")> _
    Public Property qbHourlyListID() As String
        Get
            Return Me._qbHourlyListID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._qbHourlyListID, value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._qbHourlyListID = value
                Me.SendPropertyChanged("qbHourlyListID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Declared the same way as qbHourlyListID: 100 characters, with the default UpdateCheck.
    ''' </summary>
    <Column(Storage:="_qbSalaryListID", DbType:="NVarChar(100)")> _
    Public Property qbSalaryListID() As String
        Get
            Return Me._qbSalaryListID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._qbSalaryListID, value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._qbSalaryListID = value
                Me.SendPropertyChanged("qbSalaryListID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Matches this work code's fldWorkCodeID to fldTimeCardWorkCodeID on tblTimeCard. LINQ to SQL
    ''' fills the set through the field named by Storage.
    ''' </summary>
    <Association(Name:="valTblWorkCode_tblTimeCard", Storage:="_tblTimeCards", ThisKey:="fldWorkCodeID", OtherKey:="fldTimeCardWorkCodeID")> _
    Public Property tblTimeCards() As EntitySet(Of tblTimeCard)
        Get
            Return Me._tblTimeCards
        End Get
        Set(ByVal value As EntitySet(Of tblTimeCard))
            ' Assign replaces the set's contents, not the set itself. _tblTimeCards therefore
            ' stays the instance whose attach and detach callbacks were bound in the constructor.
            Me._tblTimeCards.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raised both by the column setters and by the attach and detach callbacks below, so changes
    ''' to the time card collection also reach the change tracker.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Each call creates new arguments naming the changed property; the association callbacks do
    ''' not call this.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Runs when a time card joins the set. It first announces that this work code is changing,
    ''' then points the card's valTblWorkCode at this object so the card's side matches the set.
    ''' </summary>
    Private Sub attach_tblTimeCards(ByVal entity As tblTimeCard)
        Me.SendPropertyChanging
        entity.valTblWorkCode = Me
    End Sub

    ''' <summary>
    ''' Mirror of the attach callback. On removal it announces the change and then clears the card's
    ''' valTblWorkCode to Nothing, so the card no longer refers to this work code.
    ''' </summary>
    Private Sub detach_tblTimeCards(ByVal entity As tblTimeCard)
        Me.SendPropertyChanging
        entity.valTblWorkCode = Nothing
    End Sub
End Class
