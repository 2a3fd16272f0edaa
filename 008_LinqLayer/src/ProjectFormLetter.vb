' Holds one row of dbo.ProjectFormLetter as a LINQ to SQL entity. Each column has a public
' property and a private backing field, and the field is named in the column's Storage setting so
' the framework can fill it directly when reading rows. When code assigns a property, the setter
' compares the new value with the stored one. Only on a real change does it raise
' PropertyChanging, store the value, then raise PropertyChanged with the property's name. A
' tracking DataContext relies on that order to capture old values before they are overwritten, and
' the row key fldID is generated by the database on insert.
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ProjectFormLetter")>  _
Partial Public Class ProjectFormLetter
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Every PropertyChanging event from every object of this class passes this one shared
    ''' instance, so raising the event allocates nothing. Because the instance is the same for all
    ''' properties, a handler cannot learn from the arguments which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' This is the backing field of the identity key. It holds 0 on a new object unless assigned,
    ''' and after an insert it is overwritten with the value the database generated.
    ''' </summary>
    Private _fldID As Integer
    
    ''' <summary>
    ''' The field is Nullable so a NULL column arrives as Nothing. Like every Nullable field here,
    ''' it starts as Nothing on a new object, because the constructor sets nothing.
    ''' </summary>
    Private _fldProjectDescriptionID As System.Nullable(Of Integer)
    
    Private _fldProjectID As System.Nullable(Of Integer)
    
    Private _fldProjectEmployeeID As System.Nullable(Of Integer)
    
    Private _fldProjectYear As System.Nullable(Of Integer)
    
    Private _fldProjectDueDate As System.Nullable(Of Date)
    
    Private _fldProjectContactID As System.Nullable(Of Integer)
    
    Private _fldProject1stExtentionDueDate As System.Nullable(Of Date)
    
    Private _fldProject2ndExtentionDueDate As System.Nullable(Of Date)
    
    Private _fldProjectEstimate1stQuarterDueDate As System.Nullable(Of Date)
    
    Private _fldProjectEstimate2ndQuarterDueDate As System.Nullable(Of Date)
    
    Private _fldProjectEstimate3rdQuarterDueDate As System.Nullable(Of Date)
    
    Private _fldProjectEstimate4thQuarterDueDate As System.Nullable(Of Date)
    
    Private _fldProjectCurrentStatusID As System.Nullable(Of Integer)
    
    Private _fldStatusID As System.Nullable(Of Integer)
    
    Private _fldStatusLocationID As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' String fields start as Nothing rather than an empty string, which matters for the
    ''' String.Equals checks in the setters below.
    ''' </summary>
    Private _fldStatusNote As String
    
    Private _fldStatusDescriptionID As System.Nullable(Of Integer)
    
    Private _fldStatusEmployeeID As System.Nullable(Of Integer)
    
    Private _ProjectDesc As String
    
    Private _ProjectEmp As String
    
    Private _StatusEmp As String
    
    Private _fldProjectStatusDesc As String
    
    Private _AccountManager As String
    
    Private _fldCompanyName As String
    
    Private _fldAddressLine1 As String
    
    Private _fldAddressLine2 As String
    
    Private _State_Province As String
    
    ''' <summary>
    ''' This Int column is kept beside the text column _State_Province. The two are separate values,
    ''' and nothing in this class keeps them consistent.
    ''' </summary>
    Private _fldState As System.Nullable(Of Integer)
    
    Private _fldAddressLine3 As String
    
    Private _fldCity As String
    
    Private _fldZipCode As String
    
    Private _fldEntityTypeID As System.Nullable(Of Integer)
    
    Private _fldContactTypeID As System.Nullable(Of Integer)
    
    Private _fldContactID As System.Nullable(Of Integer)
    
    Private _fldSalutation As String
    
    Private _ContactName As String
    
    Private _fldEmailAddress As String
    
    Private _fldFEIN As String
    
    Private _fldTaxPrepFee As System.Nullable(Of Decimal)
    
    Private _fldPrintAs As String
    
    Private _fldCountry As System.Nullable(Of Integer)
    
    Private _fldFirstName As String
    
    Private _fldLastName As String
    
    Private _fldProjectCompleted As System.Nullable(Of Boolean)
    
    Private _fldLocationDesc As String
    
    Private _fldFormLetterID As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' PropertyChanging is raised before a column value changes. LINQ to SQL subscribes to it on
    ''' tracked objects so it can record the original value at the first change.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    ''' <summary>
    ''' PropertyChanged is raised after the new value is stored and carries the property's name, so
    ''' a bound view can refresh just that property.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' The constructor only calls the base constructor, so all fields keep their default values.
	''' LINQ to SQL also uses this parameterless constructor when it builds objects from query
	''' results.
	''' </summary>
	Public Sub New() 
		MyBase.New
	End Sub
	
    ''' <summary>
    ''' IsDbGenerated with AutoSync OnInsert means SubmitChanges inserts the row without this value
    ''' and then copies the identity the database produced back into _fldID. As the primary key, it
    ''' identifies the row in the UPDATE and DELETE statements LINQ to SQL builds.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property fldID() As Integer
        Get
            ' Getters just return the field. LINQ to SQL writes the fields named in Storage
            ' directly when loading rows, so loaded values never pass through the setters and
            ' raise no events.
            Return Me._fldID
        End Get
        Set
            ' A plain Integer is compared with =. Assigning the value already held, such as 42
            ' over 42, raises no events and records no change.
            If ((Me._fldID = value)  _
                        = false) Then
                ' The event is raised before the assignment so a change tracker can still read the
                ' old value. Swapping these two lines would make the tracker capture the new value
                ' as the original.
                Me.SendPropertyChanging
                Me._fldID = value
                ' The event is raised after storing, so handlers that read fldID see the new
                ' value.
                Me.SendPropertyChanged("fldID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectDescriptionID", DbType:="Int")>  _
    Public Property fldProjectDescriptionID() As System.Nullable(Of Integer)
        Get
            Return Me._fldProjectDescriptionID
        End Get
        Set
            ' Nullable.Equals treats two Nothing values as equal and Nothing versus any number as
            ' different. With 7 stored, assigning 7 does nothing, while assigning Nothing raises
            ' both events and stores Nothing.
            If (Me._fldProjectDescriptionID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldProjectDescriptionID = value
                Me.SendPropertyChanged("fldProjectDescriptionID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The DbType has no NOT NULL, hence the Nullable type. Declaring the property as a plain
    ''' Integer would make loading a row with a NULL in this column fail.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectID", DbType:="Int")>  _
    Public Property fldProjectID() As System.Nullable(Of Integer)
        Get
            Return Me._fldProjectID
        End Get
        Set
            If (Me._fldProjectID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldProjectID = value
                Me.SendPropertyChanged("fldProjectID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectEmployeeID", DbType:="Int")>  _
    Public Property fldProjectEmployeeID() As System.Nullable(Of Integer)
        Get
            Return Me._fldProjectEmployeeID
        End Get
        Set
            If (Me._fldProjectEmployeeID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldProjectEmployeeID = value
                Me.SendPropertyChanged("fldProjectEmployeeID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No range check is made, so any Integer, including zero or a negative number, is accepted and
    ''' sent to the database as is.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectYear", DbType:="Int")>  _
    Public Property fldProjectYear() As System.Nullable(Of Integer)
        Get
            Return Me._fldProjectYear
        End Get
        Set
            If (Me._fldProjectYear.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldProjectYear = value
                Me.SendPropertyChanged("fldProjectYear")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' SQL Server's datetime has a narrower range than .NET Date, so Date.MinValue cannot be
    ''' stored, and it rounds time to roughly three milliseconds. A value may therefore fail on
    ''' submit or come back slightly different after a round trip.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectDueDate", DbType:="DateTime")>  _
    Public Property fldProjectDueDate() As System.Nullable(Of Date)
        Get
            Return Me._fldProjectDueDate
        End Get
        Set
            ' Nullable(Of Date).Equals compares the full tick count, so two values on the same day
            ' but with different times count as a change.
            If (Me._fldProjectDueDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldProjectDueDate = value
                Me.SendPropertyChanged("fldProjectDueDate")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This is a separate column from fldContactID further down, and assigning one does not affect
    ''' the other.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectContactID", DbType:="Int")>  _
    Public Property fldProjectContactID() As System.Nullable(Of Integer)
        Get
            Return Me._fldProjectContactID
        End Get
        Set
            If (Me._fldProjectContactID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldProjectContactID = value
                Me.SendPropertyChanged("fldProjectContactID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The property name, the field and the Storage string must match exactly, spelling included.
    ''' Renaming the field without updating Storage breaks the mapping at run time, not at compile
    ''' time.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProject1stExtentionDueDate", DbType:="DateTime")>  _
    Public Property fldProject1stExtentionDueDate() As System.Nullable(Of Date)
        Get
            Return Me._fldProject1stExtentionDueDate
        End Get
        Set
            If (Me._fldProject1stExtentionDueDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldProject1stExtentionDueDate = value
                Me.SendPropertyChanged("fldProject1stExtentionDueDate")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Handled like the due date; a Nothing here reaches the column as NULL when changes are
    ''' submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProject2ndExtentionDueDate", DbType:="DateTime")>  _
    Public Property fldProject2ndExtentionDueDate() As System.Nullable(Of Date)
        Get
            Return Me._fldProject2ndExtentionDueDate
        End Get
        Set
            If (Me._fldProject2ndExtentionDueDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldProject2ndExtentionDueDate = value
                Me.SendPropertyChanged("fldProject2ndExtentionDueDate")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Each of the four quarter dates is an independent column. The class does not order them or
    ''' relate them to the due or extension dates.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectEstimate1stQuarterDueDate", DbType:="DateTime")>  _
    Public Property fldProjectEstimate1stQuarterDueDate() As System.Nullable(Of Date)
        Get
            Return Me._fldProjectEstimate1stQuarterDueDate
        End Get
        Set
            If (Me._fldProjectEstimate1stQuarterDueDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldProjectEstimate1stQuarterDueDate = value
                Me.SendPropertyChanged("fldProjectEstimate1stQuarterDueDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectEstimate2ndQuarterDueDate", DbType:="DateTime")>  _
    Public Property fldProjectEstimate2ndQuarterDueDate() As System.Nullable(Of Date)
        Get
            Return Me._fldProjectEstimate2ndQuarterDueDate
        End Get
        Set
            If (Me._fldProjectEstimate2ndQuarterDueDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldProjectEstimate2ndQuarterDueDate = value
                Me.SendPropertyChanged("fldProjectEstimate2ndQuarterDueDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectEstimate3rdQuarterDueDate", DbType:="DateTime")>  _
    Public Property fldProjectEstimate3rdQuarterDueDate() As System.Nullable(Of Date)
        Get
            Return Me._fldProjectEstimate3rdQuarterDueDate
        End Get
        Set
            If (Me._fldProjectEstimate3rdQuarterDueDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldProjectEstimate3rdQuarterDueDate = value
                Me.SendPropertyChanged("fldProjectEstimate3rdQuarterDueDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectEstimate4thQuarterDueDate", DbType:="DateTime")>  _
    Public Property fldProjectEstimate4thQuarterDueDate() As System.Nullable(Of Date)
        Get
            Return Me._fldProjectEstimate4thQuarterDueDate
        End Get
        Set
            If (Me._fldProjectEstimate4thQuarterDueDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldProjectEstimate4thQuarterDueDate = value
                Me.SendPropertyChanged("fldProjectEstimate4thQuarterDueDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectCurrentStatusID", DbType:="Int")>  _
    Public Property fldProjectCurrentStatusID() As System.Nullable(Of Integer)
        Get
            Return Me._fldProjectCurrentStatusID
        End Get
        Set
            If (Me._fldProjectCurrentStatusID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldProjectCurrentStatusID = value
                Me.SendPropertyChanged("fldProjectCurrentStatusID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This is a different column from fldProjectCurrentStatusID, and nothing here makes the two
    ''' agree.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusID", DbType:="Int")>  _
    Public Property fldStatusID() As System.Nullable(Of Integer)
        Get
            Return Me._fldStatusID
        End Get
        Set
            If (Me._fldStatusID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldStatusID = value
                Me.SendPropertyChanged("fldStatusID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusLocationID", DbType:="Int")>  _
    Public Property fldStatusLocationID() As System.Nullable(Of Integer)
        Get
            Return Me._fldStatusLocationID
        End Get
        Set
            If (Me._fldStatusLocationID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldStatusLocationID = value
                Me.SendPropertyChanged("fldStatusLocationID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The NVarChar(50) length is not checked by this property, so a longer string is accepted
    ''' here. The limit applies only when the value reaches the database on submit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusNote", DbType:="NVarChar(50)")>  _
    Public Property fldStatusNote() As String
        Get
            Return Me._fldStatusNote
        End Get
        Set
            ' String.Equals is ordinal, case-sensitive and accepts Nothing on either side. With
            ' Nothing stored, assigning an empty string counts as a change, and changing "abc" to
            ' "ABC" also raises both events.
            If (String.Equals(Me._fldStatusNote, value) = false) Then
                Me.SendPropertyChanging
                Me._fldStatusNote = value
                Me.SendPropertyChanged("fldStatusNote")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusDescriptionID", DbType:="Int")>  _
    Public Property fldStatusDescriptionID() As System.Nullable(Of Integer)
        Get
            Return Me._fldStatusDescriptionID
        End Get
        Set
            If (Me._fldStatusDescriptionID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldStatusDescriptionID = value
                Me.SendPropertyChanged("fldStatusDescriptionID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldStatusEmployeeID", DbType:="Int")>  _
    Public Property fldStatusEmployeeID() As System.Nullable(Of Integer)
        Get
            Return Me._fldStatusEmployeeID
        End Get
        Set
            If (Me._fldStatusEmployeeID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldStatusEmployeeID = value
                Me.SendPropertyChanged("fldStatusEmployeeID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NVarChar(MAX) has no practical length cap, unlike the other text columns in this class.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectDesc", DbType:="NVarChar(MAX)")>  _
    Public Property ProjectDesc() As String
        Get
            Return Me._ProjectDesc
        End Get
        Set
            If (String.Equals(Me._ProjectDesc, value) = false) Then
                Me.SendPropertyChanging
                Me._ProjectDesc = value
                Me.SendPropertyChanged("ProjectDesc")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ProjectEmp and StatusEmp are text columns separate from the numeric fldProjectEmployeeID and
    ''' fldStatusEmployeeID. Setting an ID does not update the matching text.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectEmp", DbType:="NVarChar(80)")>  _
    Public Property ProjectEmp() As String
        Get
            Return Me._ProjectEmp
        End Get
        Set
            If (String.Equals(Me._ProjectEmp, value) = false) Then
                Me.SendPropertyChanging
                Me._ProjectEmp = value
                Me.SendPropertyChanged("ProjectEmp")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StatusEmp", DbType:="NVarChar(80)")>  _
    Public Property StatusEmp() As String
        Get
            Return Me._StatusEmp
        End Get
        Set
            If (String.Equals(Me._StatusEmp, value) = false) Then
                Me.SendPropertyChanging
                Me._StatusEmp = value
                Me.SendPropertyChanged("StatusEmp")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectStatusDesc", DbType:="NVarChar(80)")>  _
    Public Property fldProjectStatusDesc() As String
        Get
            Return Me._fldProjectStatusDesc
        End Get
        Set
            If (String.Equals(Me._fldProjectStatusDesc, value) = false) Then
                Me.SendPropertyChanging
                Me._fldProjectStatusDesc = value
                Me.SendPropertyChanged("fldProjectStatusDesc")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AccountManager", DbType:="NVarChar(80)")>  _
    Public Property AccountManager() As String
        Get
            Return Me._AccountManager
        End Get
        Set
            If (String.Equals(Me._AccountManager, value) = false) Then
                Me.SendPropertyChanging
                Me._AccountManager = value
                Me.SendPropertyChanged("AccountManager")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCompanyName", DbType:="NVarChar(80)")>  _
    Public Property fldCompanyName() As String
        Get
            Return Me._fldCompanyName
        End Get
        Set
            If (String.Equals(Me._fldCompanyName, value) = false) Then
                Me.SendPropertyChanging
                Me._fldCompanyName = value
                Me.SendPropertyChanged("fldCompanyName")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The three address lines are independent columns. Their order in this class does not affect
    ''' the SQL LINQ to SQL builds, which names each column explicitly.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAddressLine1", DbType:="NVarChar(80)")>  _
    Public Property fldAddressLine1() As String
        Get
            Return Me._fldAddressLine1
        End Get
        Set
            If (String.Equals(Me._fldAddressLine1, value) = false) Then
                Me.SendPropertyChanging
                Me._fldAddressLine1 = value
                Me.SendPropertyChanged("fldAddressLine1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAddressLine2", DbType:="NVarChar(80)")>  _
    Public Property fldAddressLine2() As String
        Get
            Return Me._fldAddressLine2
        End Get
        Set
            If (String.Equals(Me._fldAddressLine2, value) = false) Then
                Me.SendPropertyChanging
                Me._fldAddressLine2 = value
                Me.SendPropertyChanged("fldAddressLine2")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The database column is named State/Province, which the Name setting quotes in brackets
    ''' because the slash cannot appear in an identifier; the property uses an underscore instead.
    ''' LINQ to SQL uses Name for SQL and Storage for the field, so both strings must stay as they
    ''' are.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[State/Province]", Storage:="_State_Province", DbType:="NVarChar(50)")>  _
    Public Property State_Province() As String
        Get
            Return Me._State_Province
        End Get
        Set
            If (String.Equals(Me._State_Province, value) = false) Then
                Me.SendPropertyChanging
                Me._State_Province = value
                Me.SendPropertyChanged("State_Province")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldState", DbType:="Int")>  _
    Public Property fldState() As System.Nullable(Of Integer)
        Get
            Return Me._fldState
        End Get
        Set
            If (Me._fldState.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldState = value
                Me.SendPropertyChanged("fldState")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldAddressLine3", DbType:="NVarChar(80)")>  _
    Public Property fldAddressLine3() As String
        Get
            Return Me._fldAddressLine3
        End Get
        Set
            If (String.Equals(Me._fldAddressLine3, value) = false) Then
                Me.SendPropertyChanging
                Me._fldAddressLine3 = value
                Me.SendPropertyChanged("fldAddressLine3")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCity", DbType:="NVarChar(50)")>  _
    Public Property fldCity() As String
        Get
            Return Me._fldCity
        End Get
        Set
            If (String.Equals(Me._fldCity, value) = false) Then
                Me.SendPropertyChanging
                Me._fldCity = value
                Me.SendPropertyChanged("fldCity")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldZipCode", DbType:="NVarChar(50)")>  _
    Public Property fldZipCode() As String
        Get
            Return Me._fldZipCode
        End Get
        Set
            ' The zip code is stored as text, so leading zeros and dashes are kept exactly as
            ' entered.
            If (String.Equals(Me._fldZipCode, value) = false) Then
                Me.SendPropertyChanging
                Me._fldZipCode = value
                Me.SendPropertyChanged("fldZipCode")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEntityTypeID", DbType:="Int")>  _
    Public Property fldEntityTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._fldEntityTypeID
        End Get
        Set
            If (Me._fldEntityTypeID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldEntityTypeID = value
                Me.SendPropertyChanged("fldEntityTypeID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactTypeID", DbType:="Int")>  _
    Public Property fldContactTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._fldContactTypeID
        End Get
        Set
            If (Me._fldContactTypeID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldContactTypeID = value
                Me.SendPropertyChanged("fldContactTypeID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldContactID", DbType:="Int")>  _
    Public Property fldContactID() As System.Nullable(Of Integer)
        Get
            Return Me._fldContactID
        End Get
        Set
            If (Me._fldContactID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldContactID = value
                Me.SendPropertyChanged("fldContactID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldSalutation", DbType:="NVarChar(50)")>  _
    Public Property fldSalutation() As String
        Get
            Return Me._fldSalutation
        End Get
        Set
            If (String.Equals(Me._fldSalutation, value) = false) Then
                Me.SendPropertyChanging
                Me._fldSalutation = value
                Me.SendPropertyChanged("fldSalutation")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ContactName is its own column, so assigning fldFirstName or fldLastName does not change it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ContactName", DbType:="NVarChar(80)")>  _
    Public Property ContactName() As String
        Get
            Return Me._ContactName
        End Get
        Set
            If (String.Equals(Me._ContactName, value) = false) Then
                Me.SendPropertyChanging
                Me._ContactName = value
                Me.SendPropertyChanged("ContactName")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' No format check is made on the address; any string is stored, with the 200-character limit
    ''' applying only in the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldEmailAddress", DbType:="NVarChar(200)")>  _
    Public Property fldEmailAddress() As String
        Get
            Return Me._fldEmailAddress
        End Get
        Set
            If (String.Equals(Me._fldEmailAddress, value) = false) Then
                Me.SendPropertyChanging
                Me._fldEmailAddress = value
                Me.SendPropertyChanged("fldEmailAddress")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Held as text of up to 50 characters, with no format enforced by this class.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldFEIN", DbType:="NVarChar(50)")>  _
    Public Property fldFEIN() As String
        Get
            Return Me._fldFEIN
        End Get
        Set
            If (String.Equals(Me._fldFEIN, value) = false) Then
                Me.SendPropertyChanging
                Me._fldFEIN = value
                Me.SendPropertyChanged("fldFEIN")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' SQL Server money keeps four decimal places, so digits past the fourth in the Decimal do not
    ''' survive a round trip.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldTaxPrepFee", DbType:="Money")>  _
    Public Property fldTaxPrepFee() As System.Nullable(Of Decimal)
        Get
            Return Me._fldTaxPrepFee
        End Get
        Set
            ' Decimal equality ignores scale, so with 100.5 stored, assigning 100.50 compares
            ' equal and raises nothing.
            If (Me._fldTaxPrepFee.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldTaxPrepFee = value
                Me.SendPropertyChanged("fldTaxPrepFee")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldPrintAs", DbType:="NVarChar(80)")>  _
    Public Property fldPrintAs() As String
        Get
            Return Me._fldPrintAs
        End Get
        Set
            If (String.Equals(Me._fldPrintAs, value) = false) Then
                Me.SendPropertyChanging
                Me._fldPrintAs = value
                Me.SendPropertyChanged("fldPrintAs")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' fldCountry is an Int, not text; the class holds only the number and does no lookup.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldCountry", DbType:="Int")>  _
    Public Property fldCountry() As System.Nullable(Of Integer)
        Get
            Return Me._fldCountry
        End Get
        Set
            If (Me._fldCountry.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldCountry = value
                Me.SendPropertyChanged("fldCountry")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldFirstName", DbType:="NVarChar(50)")>  _
    Public Property fldFirstName() As String
        Get
            Return Me._fldFirstName
        End Get
        Set
            If (String.Equals(Me._fldFirstName, value) = false) Then
                Me.SendPropertyChanging
                Me._fldFirstName = value
                Me.SendPropertyChanged("fldFirstName")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLastName", DbType:="NVarChar(50)")>  _
    Public Property fldLastName() As String
        Get
            Return Me._fldLastName
        End Get
        Set
            If (String.Equals(Me._fldLastName, value) = false) Then
                Me.SendPropertyChanging
                Me._fldLastName = value
                Me.SendPropertyChanged("fldLastName")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Mapping Bit to Nullable(Of Boolean) gives three states: True, False and Nothing. Code
    ''' testing this property must handle Nothing separately from False.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldProjectCompleted", DbType:="Bit")>  _
    Public Property fldProjectCompleted() As System.Nullable(Of Boolean)
        Get
            Return Me._fldProjectCompleted
        End Get
        Set
            ' Going from Nothing to False is a change, because Nullable.Equals does not treat
            ' Nothing as False.
            If (Me._fldProjectCompleted.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldProjectCompleted = value
                Me.SendPropertyChanged("fldProjectCompleted")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This text column is separate from fldStatusLocationID, and the class does not keep the two
    ''' in step.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldLocationDesc", DbType:="NVarChar(50)")>  _
    Public Property fldLocationDesc() As String
        Get
            Return Me._fldLocationDesc
        End Get
        Set
            If (String.Equals(Me._fldLocationDesc, value) = false) Then
                Me.SendPropertyChanging
                Me._fldLocationDesc = value
                Me.SendPropertyChanged("fldLocationDesc")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' A new column needs three things: a field, a property whose ColumnAttribute Storage names
    ''' that field, and a setter following the same check, changing, store, changed order.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fldFormLetterID", DbType:="Int")>  _
    Public Property fldFormLetterID() As System.Nullable(Of Integer)
        Get
            Return Me._fldFormLetterID
        End Get
        Set
            If (Me._fldFormLetterID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._fldFormLetterID = value
                Me.SendPropertyChanged("fldFormLetterID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' PropertyChangingEvent is the hidden delegate field Visual Basic creates for the event, and
    ''' it is Nothing when no handler is attached, in which case nothing is raised. A derived class
    ''' may override this method, but an override that stops raising the event would hide changes
    ''' from a tracking DataContext.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging() 
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            ' The shared argument object is passed rather than a new one being built per call.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Each setter passes its property name as a string literal. A renamed property must have its
    ''' literal updated, or bindings listening for the new name will not refresh.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String) 
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            ' The arguments object is built only after a handler is known to exist, so unwatched
            ' objects pay no allocation per assignment.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
