' Defines a LINQ to SQL entity for the table dbo.valTblTimeCardExpenseCode, whose attributes map
' each property to a column and give the table a one-to-many link to tblTimeCardExpense rows. Each
' column setter compares the new value with the stored one and only on a real change raises
' PropertyChanging, writes the field, then raises PropertyChanged, so a DataContext tracking the
' object sees the old value before it is overwritten. The child collection is an EntitySet whose
' attach and detach callbacks set or clear each child's back reference, so both sides of the
' relation stay consistent. The rowversion column is the concurrency token and is refreshed from
' the server.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


''' <summary>
''' Implementing both notification interfaces lets a DataContext and any bound UI learn of edits
''' through events rather than by inspecting the object.
''' </summary>
<Table(Name:="dbo.valTblTimeCardExpenseCode")> _
Public Class valTblTimeCardExpenseCode
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

#Region "Data Dictionary"
    ' fldTCExpenseCodeID         Int NOT NULL IDENTITY ===> Add Identity
    ' fldTCExpenseCodeDesc       NVarChar50  (Null)
    ' fldTCExpenseCodeCostPerUnit       Money  (Null)
    ' fldCurrent       Bit (Null)
    ' fldQBDescription   NVarChar255 (Null)
    ' SSMA_TimeStamp     rowversion NOT NULL ===> Leave Alone
    ' fldQBLiabilityAccountDesc	NVarChar(255) (Null)
    ' fldQBLiabilityAccount	NVarChar(50)  (Null)
    ' fldQBExpenseAccountDesc	NVarChar(255) (Null)
    ' fldQBExpenseAccount	NVarChar(50)  (Null)
    ' fldQBListID	    NVarChar(50)  (Null)
    ' fldQBErrorDescription	NVarChar(255) (Null)
    ' fldQBEditSequence	NVarChar(100) (Null)
#End Region

#Region "Raise Property Changed Events"
#Region "Property Changing Declarations"
    ''' <summary>
    ''' Backing fields named by each Column Storage setting; LINQ to SQL reads and writes these
    ''' directly when loading rows, so loading does not run the setters or raise events.
    ''' </summary>
    Private _fldTCExpenseCodeID As Integer
    Private _fldTCExpenseCodeDesc As String
    ''' <summary>
    ''' Nullable because the Money column allows NULL; Nothing means no cost is stored, which is
    ''' different from zero.
    ''' </summary>
    Private _fldTCExpenseCodeCostPerUnit As Nullable(Of Decimal)
    Private _fldCurrent As Nullable(Of Boolean)
    Private _fldQBDescription As String
    ''' <summary>
    ''' Holds the server-generated rowversion bytes; filled from the database, not by application
    ''' code.
    ''' </summary>
    Private _SSMA_TimeStamp As System.Data.Linq.Binary
    Private _fldQBLiabilityAccountDesc As String
    Private _fldQBLiabilityAccount As String
    Private _fldQBExpenseAccountDesc As String
    Private _fldQBExpenseAccount As String
    Private _fldQBListID As String
    Private _fldQBErrorDescription As String
    Private _fldQBEditSequence As String
#End Region

    Public Event PropertyChanging(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangingEventArgs) Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    ''' <summary>
    ''' One shared args object is reused for every PropertyChanging raise, so no allocation happens
    ''' per edit, but listeners cannot tell from this event which property is changing; only
    ''' PropertyChanged carries the name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    Public Event PropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs) Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    ' Send PropertyChanging Events
    Protected Overridable Sub SendPropertyChanging()
        ' Called before the field is written, so a listener handling this event still sees the old
        ' value.
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub
    ' Send PropertyChanged Events
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' A new args object is built per call because each carries the name of the property that
        ' changed.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
#End Region

#Region "Database Relationships"
    ' Association Definition:
    '       fldTCExpenseCodeID	valTblTimeCardExpenseCode (1)	Unique primary key.
    '       fldTCExpenseCodeID	tblTimeCardExpenses	Many

    Private _tblTimeCardExpenses As New EntitySet(Of tblTimeCardExpense)(AddressOf attach_tblTimeCardExpenses, AddressOf detach_tblTimeCardExpenses)
    ''' <summary>
    ''' Joins this row's fldTCExpenseCodeID to the same-named column on tblTimeCardExpense; the
    ''' backing EntitySet was built with the attach and detach callbacks below, so adding or
    ''' removing a child runs them.
    ''' </summary>
    <Association(Name:="valTblTimeCardExpenseCode_tblTimeCardExpense", Storage:="_tblTimeCardExpenses", ThisKey:="fldTCExpenseCodeID", OtherKey:="fldTCExpenseCodeID")> _
    Public Property tblTimeCardExpenses() As EntitySet(Of tblTimeCardExpense)
        Get
            Return Me._tblTimeCardExpenses
        End Get
        Set(ByVal value As EntitySet(Of tblTimeCardExpense))
            ' Assign copies the given entities into the existing set rather than replacing the
            ' instance, so the attach and detach callbacks still fire for the entities that enter
            ' or leave.
            Me._tblTimeCardExpenses.Assign(value)
        End Set
    End Property
    ' Necessary Procedures To Attach/Detach/Validate Each Entity
    Private Sub attach_tblTimeCardExpenses(ByVal entity As tblTimeCardExpense)
        ' Notifies that this parent is changing before the child's reference moves, keeping the
        ' change order the same as in the column setters.
        Me.SendPropertyChanging()
        ' Setting the child's side closes the loop: after an expense is added to this set, that
        ' expense's valTblTimeCardExpenseCode points back at this object.
        entity.valTblTimeCardExpenseCode = Me
    End Sub

    Private Sub detach_tblTimeCardExpenses(ByVal entity As tblTimeCardExpense)
        Me.SendPropertyChanging()
        ' Clearing the child's reference stops a removed expense from still pointing at this code.
        entity.valTblTimeCardExpenseCode = Nothing
    End Sub

#End Region

    ''' <summary>
    ''' Identity primary key: the server assigns it, and AutoSync.OnInsert copies it back after
    ''' insert, so a new unsaved object reads 0 until it is submitted.
    ''' </summary>
    <Column(Storage:="_fldTCExpenseCodeID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True, UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldTCExpenseCodeID() As Integer
        Get
            Return Me._fldTCExpenseCodeID
        End Get
        Set(ByVal value As Integer)
            ' The equality guard means assigning the value already held raises no events, so a
            ' redundant assignment is not reported as an edit.
            If ((Me._fldTCExpenseCodeID = value) = False) Then
                Me.SendPropertyChanging()
                Me._fldTCExpenseCodeID = value
                Me.SendPropertyChanged("fldTCExpenseCodeID")
            End If
        End Set
    End Property

    <Column(Storage:="_fldTCExpenseCodeDesc", UpdateCheck:=UpdateCheck.Never, DbType:="NVarChar(50)")> _
    Public Property fldTCExpenseCodeDesc() As String
        Get
            Return Me._fldTCExpenseCodeDesc
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side, and two Nothing values
            ' count as equal, so clearing an already empty field raises nothing.
            If (String.Equals(Me._fldTCExpenseCodeDesc, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldTCExpenseCodeDesc = value
                Me.SendPropertyChanged("fldTCExpenseCodeDesc")
            End If
        End Set
    End Property

    <Column(Storage:="_fldTCExpenseCodeCostPerUnit", DbType:="Money", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldTCExpenseCodeCostPerUnit() As Nullable(Of Decimal)
        Get
            Return Me._fldTCExpenseCodeCostPerUnit
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Nullable Equals treats two empty values as equal but an empty value and 0 as
            ' different, so changing Nothing to 0D raises both events.
            If (Me._fldTCExpenseCodeCostPerUnit.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldTCExpenseCodeCostPerUnit = value
                Me.SendPropertyChanged("fldTCExpenseCodeCostPerUnit")
            End If
        End Set
    End Property

    <Column(Storage:="_fldCurrent", UpdateCheck:=UpdateCheck.Never, DbType:="Bit")> _
    Public Property fldCurrent() As Nullable(Of Boolean)
        Get
            Return Me._fldCurrent
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            ' Same Nullable rule for Bit: going from Nothing to False is a change and raises
            ' events.
            If (Me._fldCurrent.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldCurrent = value
                Me.SendPropertyChanged("fldCurrent")
            End If
        End Set
    End Property

    <Column(Storage:="_fldQBDescription", UpdateCheck:=UpdateCheck.Never, DbType:="NVarChar(255)")> _
    Public Property fldQBDescription() As String
        Get
            Return Me._fldQBDescription
        End Get
        Set(ByVal value As String)
            ' The setter does not check length against the NVarChar(255) in DbType; any length is
            ' accepted here.
            If (String.Equals(Me._fldQBDescription, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldQBDescription = value
                Me.SendPropertyChanged("fldQBDescription")
            End If
        End Set
    End Property

    ' Rowversion/Timestamp for AutoUpdate from Server
    <Column(Storage:="_SSMA_TimeStamp", AutoSync:=AutoSync.Always, DbType:="rowversion NOT NULL", IsDbGenerated:=True, IsVersion:=True, UpdateCheck:=UpdateCheck.Never, CanBeNull:=False)> _
    Public Property SSMA_TimeStamp() As System.Data.Linq.Binary
        Get
            Return Me._SSMA_TimeStamp
        End Get
        Set(ByVal value As System.Data.Linq.Binary)
            ' IsVersion makes this column the row's concurrency token, and AutoSync.Always reloads
            ' it from the server after each insert and update; Object.Equals compares the Binary
            ' contents, not the references.
            If (Object.Equals(Me._SSMA_TimeStamp, value) = False) Then
                Me.SendPropertyChanging()
                Me._SSMA_TimeStamp = value
                Me.SendPropertyChanged("SSMA_TimeStamp")
            End If
        End Set
    End Property

    '       fldQBLiabilityAccountDesc   NVarChar(255)   (Null)
    <Column(Storage:="_fldQBLiabilityAccountDesc", UpdateCheck:=UpdateCheck.Never, DbType:="NVarChar(255)")> _
    Public Property fldQBLiabilityAccountDesc() As String
        Get
            Return Me._fldQBLiabilityAccountDesc
        End Get
        Set(ByVal value As String)
            ' Same guard-then-notify pattern as the other string columns; every column here is
            ' marked UpdateCheck.Never, so concurrency conflicts are detected through the
            ' rowversion alone.
            If (String.Equals(Me._fldQBLiabilityAccountDesc, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldQBLiabilityAccountDesc = value
                Me.SendPropertyChanged("fldQBLiabilityAccountDesc")
            End If
        End Set
    End Property

    '       fldQBLiabilityAccount   NVarChar(50)    (Null)
    <Column(Storage:="_fldQBLiabilityAccount", UpdateCheck:=UpdateCheck.Never, DbType:="NVarChar(50)")> _
    Public Property fldQBLiabilityAccount() As String
        Get
            Return Me._fldQBLiabilityAccount
        End Get
        Set(ByVal value As String)
            ' Declared NVarChar(50), narrower than its 255-wide description column, but the setter
            ' applies no length check.
            If (String.Equals(Me._fldQBLiabilityAccount, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldQBLiabilityAccount = value
                Me.SendPropertyChanged("fldQBLiabilityAccount")
            End If
        End Set
    End Property

    '       fldQBExpenseAccountDesc	NVarChar(255) (Null)
    <Column(Storage:="_fldQBExpenseAccountDesc", UpdateCheck:=UpdateCheck.Never, DbType:="NVarChar(255)")> _
    Public Property fldQBExpenseAccountDesc() As String
        Get
            Return Me._fldQBExpenseAccountDesc
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldQBExpenseAccountDesc, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldQBExpenseAccountDesc = value
                Me.SendPropertyChanged("fldQBExpenseAccountDesc")
            End If
        End Set
    End Property

    '       fldQBExpenseAccount	NVarChar(50)  (Null)
    <Column(Storage:="_fldQBExpenseAccount", UpdateCheck:=UpdateCheck.Never, DbType:="NVarChar(50)")> _
    Public Property fldQBExpenseAccount() As String
        Get
            Return Me._fldQBExpenseAccount
        End Get
        Set(ByVal value As String)
            ' Follows the same change guard; an unchanged value leaves the entity's tracked state
            ' untouched.
            If (String.Equals(Me._fldQBExpenseAccount, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldQBExpenseAccount = value
                Me.SendPropertyChanged("fldQBExpenseAccount")
            End If
        End Set
    End Property

    '       fldQBListID	    NVarChar(50)  (Null)
    <Column(Storage:="_fldQBListID", UpdateCheck:=UpdateCheck.Never, DbType:="NVarChar(50)")> _
    Public Property fldQBListID() As String
        Get
            Return Me._fldQBListID
        End Get
        Set(ByVal value As String)
            ' Only a real difference from the stored string triggers the PropertyChanging, write
            ' and PropertyChanged sequence.
            If (String.Equals(Me._fldQBListID, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldQBListID = value
                Me.SendPropertyChanged("fldQBListID")
            End If
        End Set
    End Property

    '       fldQBErrorDescription	NVarChar(255) (Null)
    <Column(Storage:="_fldQBErrorDescription", UpdateCheck:=UpdateCheck.Never, DbType:="NVarChar(255)")> _
    Public Property fldQBErrorDescription() As String
        Get
            Return Me._fldQBErrorDescription
        End Get
        Set(ByVal value As String)
            ' Like the other string setters, Nothing and a set value count as different, so
            ' clearing a stored text raises both events.
            If (String.Equals(Me._fldQBErrorDescription, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldQBErrorDescription = value
                Me.SendPropertyChanged("fldQBErrorDescription")
            End If
        End Set
    End Property

    '       fldQBEditSequence	NVarChar(100) (Null)
    <Column(Storage:="_fldQBEditSequence", DbType:="NVarChar(100)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldQBEditSequence() As String
        Get
            Return Me._fldQBEditSequence
        End Get
        Set(ByVal value As String)
            ' Declared NVarChar(100), unlike the other QB columns; the setter keeps the same
            ' compare, notify, write, notify order.
            If (String.Equals(Me._fldQBEditSequence, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldQBEditSequence = value
                Me.SendPropertyChanged("fldQBEditSequence")
            End If
        End Set
    End Property


End Class
