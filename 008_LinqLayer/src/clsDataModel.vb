' Maps the SQL Server tables dbo.tblDBVersion, dbo.tblDocumentHistory and dbo.tblDocumentImages to
' LINQ to SQL entity classes, which a DataContext fills from query results and tracks until
' SubmitChanges. Every setter compares the old and new values, raises PropertyChanging before it
' stores the value and PropertyChanged after, so the change tracker only records real changes.
' History and image rows point at a tblDocument, and history rows also point at a tblEmployee,
' through EntityRef fields. The association setters keep both sides in step and copy the parent
' key into the foreign-key field. Once a reference is loaded or assigned, the raw foreign-key
' property refuses new values.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Data.SqlClient
Imports System.Collections.Generic


''' <summary>
''' Entity for version-update rows, with no associations. Every column is marked UpdateCheck.Never,
''' so on update or delete the conflict check rests on the primary key and the SSMA_TimeStamp
''' version column only.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblDBVersion")> _
Public Class tblDBVersion
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging raise,
    ''' so nothing is allocated per change. Listeners cannot tell from it which property is about to
    ''' change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Holds the identity key. It stays 0 on a new instance until an insert reads the
    ''' database-generated value back.
    ''' </summary>
    Private _fldVersionUpdateID As System.Int32

    ''' <summary>
    ''' Nullable fields mirror nullable columns, and Nothing is written as SQL NULL.
    ''' </summary>
    Private _fldVersion As System.Nullable(Of Double)

    Private _fldNumFldsAdded As System.Nullable(Of Integer)

    Private _fldNumTblsAdded As System.Nullable(Of Integer)

    Private _fldNumValsAdded As System.Nullable(Of Integer)

    Private _fldNumQuerAdded As System.Nullable(Of Integer)

    Private _fldNumKeysAdded As System.Nullable(Of Integer)

    Private _fldDate As System.Nullable(Of DateTime)

    ''' <summary>
    ''' Holds the row version bytes. It is Nothing on a new instance until the database supplies a
    ''' value.
    ''' </summary>
    Private _SSMA_TimeStamp As System.Data.Linq.Binary

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' IsDbGenerated keeps this column out of the INSERT, and AutoSync.OnInsert copies the
    ''' generated identity back after SubmitChanges. A value set here on a new row is therefore not
    ''' the key the row receives.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldVersionUpdateID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True, UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldVersionUpdateID() As Integer
        Get
            Return Me._fldVersionUpdateID
        End Get
        Set(ByVal value As Integer)
            ' The comparison comes first so that assigning an equal value is silent. For example,
            ' setting 5 over 5 raises no events, and the entity is not marked as changed.
            If ((Me._fldVersionUpdateID = value) = False) Then
                Me.SendPropertyChanging()
                Me._fldVersionUpdateID = value
                Me.SendPropertyChanged("fldVersionUpdateID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldVersion", DbType:="Float", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldVersion() As System.Nullable(Of Double)
        Get
            Return Me._fldVersion
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            ' Nullable Equals treats two Nothing values as equal and Nothing against a value as
            ' unequal. Going from Nothing to 0.0 therefore counts as a change and raises both
            ' events.
            If (Me._fldVersion.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldVersion = value
                Me.SendPropertyChanged("fldVersion")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldNumFldsAdded", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldNumFldsAdded() As System.Nullable(Of Integer)
        Get
            Return Me._fldNumFldsAdded
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldNumFldsAdded.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldNumFldsAdded = value
                Me.SendPropertyChanged("fldNumFldsAdded")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldNumTblsAdded", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldNumTblsAdded() As System.Nullable(Of Integer)
        Get
            Return Me._fldNumTblsAdded
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldNumTblsAdded.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldNumTblsAdded = value
                Me.SendPropertyChanged("fldNumTblsAdded")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldNumValsAdded", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldNumValsAdded() As System.Nullable(Of Integer)
        Get
            Return Me._fldNumValsAdded
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldNumValsAdded.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldNumValsAdded = value
                Me.SendPropertyChanged("fldNumValsAdded")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldNumQuerAdded", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldNumQuerAdded() As System.Nullable(Of Integer)
        Get
            Return Me._fldNumQuerAdded
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldNumQuerAdded.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldNumQuerAdded = value
                Me.SendPropertyChanged("fldNumQuerAdded")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldNumKeysAdded", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldNumKeysAdded() As System.Nullable(Of Integer)
        Get
            Return Me._fldNumKeysAdded
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldNumKeysAdded.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldNumKeysAdded = value
                Me.SendPropertyChanged("fldNumKeysAdded")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDate", DbType:="DateTime", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldDate() As System.Nullable(Of DateTime)
        Get
            Return Me._fldDate
        End Get
        Set(ByVal value As System.Nullable(Of DateTime))
            If (Me._fldDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldDate = value
                Me.SendPropertyChanged("fldDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' IsVersion makes this the concurrency token. Updates and deletes match on it in the WHERE
    ''' clause, and AutoSync.Always reloads it after every insert and update. If another writer has
    ''' changed the row meanwhile, SubmitChanges reports a change conflict.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SSMA_TimeStamp", DbType:="rowversion NOT NULL", IsDbGenerated:=True, UpdateCheck:=UpdateCheck.Never, IsVersion:=True, AutoSync:=AutoSync.Always, CanBeNull:=False)> _
    Public Property SSMA_TimeStamp() As System.Data.Linq.Binary
        Get
            Return Me._SSMA_TimeStamp
        End Get
        Set(ByVal value As System.Data.Linq.Binary)
            ' Object.Equals deals with Nothing on either side before it defers to Binary's own
            ' equality, so replacing Nothing with a value, or a value with Nothing, still counts
            ' as a change.
            If (Object.Equals(Me._SSMA_TimeStamp, value) = False) Then
                Me.SendPropertyChanging()
                Me._SSMA_TimeStamp = value
                Me.SendPropertyChanged("SSMA_TimeStamp")
            End If
        End Set
    End Property

    ''' <summary>
    ''' These events are what the DataContext listens to for change tracking, and UI bindings can
    ''' listen to them as well.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Must run before the backing field is written, because listeners may capture the original
    ''' values at that moment. Being Overridable, it lets a derived class add its own handling
    ''' around the raise.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the delegate field VB keeps behind the PropertyChanging event.
        ' It is Nothing when no handler is attached, and the raise is then skipped.
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing notification, this one carries the real property name, so bindings can
    ''' refresh just that property.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            ' A new args object is built only when a handler exists, which avoids an allocation
            ' for entities that nobody observes.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Entity for history rows, each linked to at most one document and one employee. The columns keep
''' the default update check and the table has no version column, so an update or delete matches on
''' the original values of every column and fails as a conflict if any of them changed underneath.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblDocumentHistory")> _
Public Class tblDocumentHistory
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Shared empty-name args, reused for every PropertyChanging raise on this class.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _fldDocumentHistoryID As System.Int32

    Private _fldDocumentID As System.Nullable(Of Integer)

    Private _fldEmployeeID As System.Nullable(Of Integer)

    Private _fldDateTime As System.Nullable(Of DateTime)

    Private _fldType As System.Nullable(Of Integer)

    ''' <summary>
    ''' Holds the parent document, which is either loaded on demand or assigned through the
    ''' tblDocument property. Until then it has no value, and the foreign-key setter is allowed to
    ''' run.
    ''' </summary>
    Private _tblDocument As EntityRef(Of tblDocument)

    ''' <summary>
    ''' Holds the parent employee, under the same rules as the document reference.
    ''' </summary>
    Private _tblEmployee As EntityRef(Of tblEmployee)

    ''' <summary>
    ''' Both references start empty, with no loaded or assigned value, which is the state the
    ''' foreign-key setters test.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._tblDocument = New EntityRef(Of tblDocument)
        Me._tblEmployee = New EntityRef(Of tblEmployee)
    End Sub

    ''' <summary>
    ''' Identity key, generated by the database and read back after insert.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentHistoryID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property fldDocumentHistoryID() As System.Int32
        Get
            Return Me._fldDocumentHistoryID
        End Get
        Set(ByVal value As System.Int32)
            If ((Me._fldDocumentHistoryID = value) = False) Then
                Me.SendPropertyChanging()
                Me._fldDocumentHistoryID = value
                Me.SendPropertyChanged("fldDocumentHistoryID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentID", DbType:="Int")> _
    Public Property fldDocumentID() As System.Nullable(Of Integer)
        Get
            Return Me._fldDocumentID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' The equality test runs before the guard, so writing back the same ID stays a no-op
            ' even after the reference is loaded. For example, with fldDocumentID 7 and
            ' tblDocument already read, setting 7 does nothing, while setting 8 throws.
            If (Me._fldDocumentID.Equals(value) = False) Then
                ' Once the reference is loaded or assigned, the key must change through the
                ' tblDocument property. Otherwise the ID and the referenced entity could disagree.
                If Me._tblDocument.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._fldDocumentID = value
                Me.SendPropertyChanged("fldDocumentID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmployeeID", DbType:="Int")> _
    Public Property fldEmployeeID() As System.Nullable(Of Integer)
        Get
            Return Me._fldEmployeeID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldEmployeeID.Equals(value) = False) Then
                ' Same guard for the employee link: after tblEmployee is loaded or assigned, the
                ' ID can only change by assigning tblEmployee.
                If Me._tblEmployee.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._fldEmployeeID = value
                Me.SendPropertyChanged("fldEmployeeID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDateTime", DbType:="DateTime")> _
    Public Property fldDateTime() As System.Nullable(Of DateTime)
        Get
            Return Me._fldDateTime
        End Get
        Set(ByVal value As System.Nullable(Of DateTime))
            If (Me._fldDateTime.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldDateTime = value
                Me.SendPropertyChanged("fldDateTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldType", DbType:="Int")> _
    Public Property fldType() As System.Nullable(Of Integer)
        Get
            Return Me._fldType
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldType.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldType = value
                Me.SendPropertyChanged("fldType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Links fldDocumentID here to fldDocumentID on tblDocument. IsForeignKey marks this side as
    ''' holding the key, so the setter below is responsible for keeping that key in step.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblDocument_tblDocumentHistory", Storage:="_tblDocument", ThisKey:="fldDocumentID", OtherKey:="fldDocumentID", IsForeignKey:=True)> _
    Public Property tblDocument() As tblDocument
        Get
            Return Me._tblDocument.Entity
        End Get
        Set(ByVal value As tblDocument)
            Dim previousValue As tblDocument = Me._tblDocument.Entity
            ' The setter proceeds when the entity differs, or when the reference has never been
            ' loaded or assigned. The second case means assigning Nothing to an untouched
            ' reference still marks it assigned and clears fldDocumentID.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._tblDocument.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    ' The reference is cleared before the row is removed from the old parent's
                    ' tblDocumentHistories collection. This row therefore never points at a parent
                    ' whose collection no longer holds it.
                    Me._tblDocument.Entity = Nothing
                    previousValue.tblDocumentHistories.Remove(Me)
                End If
                Me._tblDocument.Entity = value
                If ((value Is Nothing) = False) Then
                    ' The row joins the new parent's collection, and the parent's key is written
                    ' straight into the backing field. Going through the fldDocumentID setter
                    ' would throw, because the reference now counts as assigned. Moving a row from
                    ' document 7 to document 9 leaves it in document 9's collection only, with
                    ' _fldDocumentID set to 9.
                    value.tblDocumentHistories.Add(Me)
                    Me._fldDocumentID = value.fldDocumentID
                Else
                    ' Detaching from every document clears the key, so the column is saved as
                    ' NULL.
                    Me._fldDocumentID = Nothing
                End If
                ' Only "tblDocument" is announced; the matching change to the foreign-key field
                ' raises no event of its own.
                Me.SendPropertyChanged("tblDocument")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Links fldEmployeeID to tblEmployee.fldEmployeeID and works like the document association.
    ''' The row moves between the employees' tblDocumentHistories collections, and the employee key
    ''' is copied into _fldEmployeeID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblEmployee_tblDocumentHistory", Storage:="_tblEmployee", ThisKey:="fldEmployeeID", OtherKey:="fldEmployeeID", IsForeignKey:=True)> _
    Public Property tblEmployee() As tblEmployee
        Get
            Return Me._tblEmployee.Entity
        End Get
        Set(ByVal value As tblEmployee)
            Dim previousValue As tblEmployee = Me._tblEmployee.Entity
            ' Proceeds on a different employee, or on the first assignment to a reference that was
            ' never loaded, even when that assignment is Nothing.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._tblEmployee.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    Me._tblEmployee.Entity = Nothing
                    previousValue.tblDocumentHistories.Remove(Me)
                End If
                Me._tblEmployee.Entity = value
                If ((value Is Nothing) = False) Then
                    value.tblDocumentHistories.Add(Me)
                    ' The key is written to the backing field directly, since the fldEmployeeID
                    ' setter would reject it now that the reference is assigned.
                    Me._fldEmployeeID = value.fldEmployeeID
                Else
                    Me._fldEmployeeID = Nothing
                End If
                Me.SendPropertyChanged("tblEmployee")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raised before any field changes so the tracker can keep original values; it carries the
    ''' shared empty-name args.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Raised after the store with the changed property's name, and only when a handler is
    ''' attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Entity for rows of dbo.tblDocumentImages, holding page and image details, a thumbnail and a link
''' to one document. Every column is UpdateCheck.Never, so the conflict check on update or delete
''' uses the key and SSMA_TimeStamp only, and the large Thumb data never goes into the WHERE clause.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblDocumentImages")> _
Public Class tblDocumentImage
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Identity key, generated by the database and read back after insert.
    ''' </summary>
    Private _fldImageThumbID As System.Int32

    ''' <summary>
    ''' Single maps the SQL Real column, so page numbers are not limited to whole numbers here.
    ''' </summary>
    Private _fldPageNumber As System.Nullable(Of Single)

    Private _ImageWidth As System.Nullable(Of Integer)

    Private _ImageHeight As System.Nullable(Of Integer)

    Private _ImageBytes As System.Nullable(Of Integer)

    Private _BPP As System.Nullable(Of Integer)

    Private _ImageType As String

    Private _fldKeyedIn As System.Nullable(Of Boolean)

    Private _fldImageDescription As String

    Private _Thumb As System.Data.Linq.Binary

    Private _fldDocumentID As System.Nullable(Of Integer)

    Private _fldPageTitle As String

    ''' <summary>
    ''' This is a plain integer column with no association. Unlike the history foreign keys it has
    ''' no guard, and setting it loads or links no employee entity.
    ''' </summary>
    Private _fldKeyedInEmployeeID As System.Nullable(Of Integer)

    ''' <summary>
    ''' Short maps SmallInt, so only values from -32768 to 32767 fit.
    ''' </summary>
    Private _fldImageRotateAngle As System.Nullable(Of Short)

    Private _fldStaffInitials As String

    Private _SSMA_TimeStamp As System.Data.Linq.Binary

    Private _tblDocument As EntityRef(Of tblDocument)

    Public Sub New()
        MyBase.New()
        Me._tblDocument = New EntityRef(Of tblDocument)
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldImageThumbID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True, UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldImageThumbID() As System.Int32
        Get
            Return Me._fldImageThumbID
        End Get
        Set(ByVal value As System.Int32)
            If ((Me._fldImageThumbID = value) = False) Then
                Me.SendPropertyChanging()
                Me._fldImageThumbID = value
                Me.SendPropertyChanged("fldImageThumbID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPageNumber", DbType:="Real", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldPageNumber() As System.Nullable(Of Single)
        Get
            Return Me._fldPageNumber
        End Get
        Set(ByVal value As System.Nullable(Of Single))
            If (Me._fldPageNumber.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldPageNumber = value
                Me.SendPropertyChanged("fldPageNumber")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ImageWidth", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property ImageWidth() As System.Nullable(Of Integer)
        Get
            Return Me._ImageWidth
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._ImageWidth.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ImageWidth = value
                Me.SendPropertyChanged("ImageWidth")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ImageHeight", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property ImageHeight() As System.Nullable(Of Integer)
        Get
            Return Me._ImageHeight
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._ImageHeight.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ImageHeight = value
                Me.SendPropertyChanged("ImageHeight")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ImageBytes", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property ImageBytes() As System.Nullable(Of Integer)
        Get
            Return Me._ImageBytes
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._ImageBytes.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ImageBytes = value
                Me.SendPropertyChanged("ImageBytes")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BPP", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property BPP() As System.Nullable(Of Integer)
        Get
            Return Me._BPP
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BPP.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._BPP = value
                Me.SendPropertyChanged("BPP")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ImageType", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property ImageType() As String
        Get
            Return Me._ImageType
        End Get
        Set(ByVal value As String)
            ' String.Equals treats Nothing and an empty string as different. Setting "" over
            ' Nothing therefore raises both events and saves an empty string instead of NULL.
            If (String.Equals(Me._ImageType, value) = False) Then
                Me.SendPropertyChanging()
                Me._ImageType = value
                Me.SendPropertyChanged("ImageType")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldKeyedIn", DbType:="Bit", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldKeyedIn() As System.Nullable(Of Boolean)
        Get
            Return Me._fldKeyedIn
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._fldKeyedIn.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldKeyedIn = value
                Me.SendPropertyChanged("fldKeyedIn")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldImageDescription", DbType:="NVarChar(MAX)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldImageDescription() As String
        Get
            Return Me._fldImageDescription
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._fldImageDescription, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldImageDescription = value
                Me.SendPropertyChanged("fldImageDescription")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Binary wraps the VarBinary(MAX) thumbnail bytes, and Nothing is saved as NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Thumb", DbType:="VarBinary(MAX)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property Thumb() As System.Data.Linq.Binary
        Get
            Return Me._Thumb
        End Get
        Set(ByVal value As System.Data.Linq.Binary)
            If (Object.Equals(Me._Thumb, value) = False) Then
                Me.SendPropertyChanging()
                Me._Thumb = value
                Me.SendPropertyChanged("Thumb")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldDocumentID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldDocumentID() As System.Nullable(Of Integer)
        Get
            Return Me._fldDocumentID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' The equality test comes first, so re-setting the same document ID is harmless even
            ' after the reference is loaded.
            If (Me._fldDocumentID.Equals(value) = False) Then
                ' Once tblDocument is loaded or assigned, the ID can only change through that
                ' property. Otherwise the ID and the referenced entity could disagree.
                If Me._tblDocument.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._fldDocumentID = value
                Me.SendPropertyChanged("fldDocumentID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPageTitle", DbType:="NVarChar(50)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldPageTitle() As String
        Get
            Return Me._fldPageTitle
        End Get
        Set(ByVal value As String)
            ' The NVarChar(50) length is not checked by this setter. A longer title is only
            ' rejected when the database receives it on submit.
            If (String.Equals(Me._fldPageTitle, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldPageTitle = value
                Me.SendPropertyChanged("fldPageTitle")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldKeyedInEmployeeID", DbType:="Int", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldKeyedInEmployeeID() As System.Nullable(Of Integer)
        Get
            Return Me._fldKeyedInEmployeeID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._fldKeyedInEmployeeID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldKeyedInEmployeeID = value
                Me.SendPropertyChanged("fldKeyedInEmployeeID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldImageRotateAngle", DbType:="SmallInt", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldImageRotateAngle() As System.Nullable(Of Short)
        Get
            Return Me._fldImageRotateAngle
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._fldImageRotateAngle.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._fldImageRotateAngle = value
                Me.SendPropertyChanged("fldImageRotateAngle")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStaffInitials", DbType:="NVarChar(10)", UpdateCheck:=UpdateCheck.Never)> _
    Public Property fldStaffInitials() As String
        Get
            Return Me._fldStaffInitials
        End Get
        Set(ByVal value As String)
            ' The NVarChar(10) length is also not checked here, so an overlong value fails only at
            ' submit.
            If (String.Equals(Me._fldStaffInitials, value) = False) Then
                Me.SendPropertyChanging()
                Me._fldStaffInitials = value
                Me.SendPropertyChanged("fldStaffInitials")
            End If
        End Set
    End Property

    ''' <summary>
    ''' IsVersion makes this column the concurrency token for this table. It is regenerated and
    ''' reloaded after every insert and update, and a stale value makes SubmitChanges report a
    ''' change conflict.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SSMA_TimeStamp", DbType:="rowversion NOT NULL", IsDbGenerated:=True, UpdateCheck:=UpdateCheck.Never, IsVersion:=True, AutoSync:=AutoSync.Always, CanBeNull:=False)> _
    Public Property SSMA_TimeStamp() As System.Data.Linq.Binary
        Get
            Return Me._SSMA_TimeStamp
        End Get
        Set(ByVal value As System.Data.Linq.Binary)
            If (Object.Equals(Me._SSMA_TimeStamp, value) = False) Then
                Me.SendPropertyChanging()
                Me._SSMA_TimeStamp = value
                Me.SendPropertyChanged("SSMA_TimeStamp")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Links fldDocumentID to tblDocument.fldDocumentID and keeps the parent's tblDocumentImages
    ''' collection in step with this reference.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="tblDocument_tblDocumentImage", Storage:="_tblDocument", ThisKey:="fldDocumentID", OtherKey:="fldDocumentID", IsForeignKey:=True)> _
    Public Property tblDocument() As tblDocument
        Get
            Return Me._tblDocument.Entity
        End Get
        Set(ByVal value As tblDocument)
            Dim previousValue As tblDocument = Me._tblDocument.Entity
            ' Proceeds on a different document, or on the first assignment to a reference that was
            ' never loaded, so even assigning Nothing then clears the key.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._tblDocument.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    ' The reference is cleared before the row is removed from the old document's
                    ' tblDocumentImages collection.
                    Me._tblDocument.Entity = Nothing
                    previousValue.tblDocumentImages.Remove(Me)
                End If
                Me._tblDocument.Entity = value
                If ((value Is Nothing) = False) Then
                    ' The row is added to the new document's images and that document's key is
                    ' copied into the backing field directly, because the fldDocumentID setter
                    ' would throw now that the reference is assigned.
                    value.tblDocumentImages.Add(Me)
                    Me._fldDocumentID = value.fldDocumentID
                Else
                    ' With no document the key becomes Nothing, so the column is saved as NULL.
                    Me._fldDocumentID = Nothing
                End If
                Me.SendPropertyChanged("tblDocument")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raised before any field changes, using the shared empty-name args, so listeners can capture
    ''' original values first.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Raised after the store with the property's name, and only when a handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
