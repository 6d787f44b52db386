' Maps the dbo.Batch table for LINQ to SQL. Each mapped property is backed by the private field
' named in its Column attribute, and two association properties link a row to its BatchFax
' children and to one aspnet_User. Every scalar setter runs in the same order: return early on an
' equal value, call the partial Changing hook, raise PropertyChanging, store the value, raise
' PropertyChanged with the property name, then call the Changed hook. The UserID column and the
' aspnet_User reference share state, so UserID can be set directly only while no user entity has
' been loaded or assigned. The attach and detach callbacks given to the BatchFaxes set keep each
' child's Batch reference in step with the collection.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.ComponentModel


<Table(Name:="dbo.Batch")> _
Partial Public Class Batch
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' A single shared args instance with an empty property name serves every PropertyChanging
	''' event. Listeners learn that some value is about to change, but not which one; only
	''' PropertyChanged carries the name.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Long
	
	Private _Name As String
	
	''' <summary>
	''' Foreign key behind the aspnet_User association. It is written either by the UserID setter or
	''' directly by the aspnet_User setter, which keeps it equal to the assigned user's UserId, or
	''' null when no user is assigned.
	''' </summary>
	Private _UserID As System.Nullable(Of System.Guid)
	
	Private _FaxNoField As String
	
	Private _SpecialRequests As String
	
	Private _WordDoc As System.Data.Linq.Binary
	
	Private _List As System.Data.Linq.Binary
	
	Private _DateCreated As System.Nullable(Of Date)
	
	Private _DateApproved As System.Nullable(Of Date)
	
	Private _DateDispatched As System.Nullable(Of Date)
	
	Private _DeclinedDate As System.Nullable(Of Date)
	
	Private _FileExtension As String
	
	Private _DateAuthorised As System.Nullable(Of Date)
	
	Private _FileSize As String
	
	Private _UserGroupCode As String
	
	Private _DeclinedEmailMsg As String
	
	Private _emailAddress As String
	
	Private _FullName As String
	
	Private _Pages As System.Nullable(Of Integer)
	
	Private _Notes As String
	
	Private _SubjectField As String
	
	''' <summary>
	''' Child rows of this batch. The constructor creates this set with the attach and detach
	''' callbacks, so adding or removing a BatchFax also updates that fax's Batch reference.
	''' </summary>
	Private _BatchFaxes As EntitySet(Of BatchFax)
	
	Private _aspnet_User As EntityRef(Of aspnet_User)
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnLoaded()
	End Sub
	Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
	End Sub
	Partial Private Sub OnCreated()
	End Sub
	Partial Private Sub OnIDChanging(ByVal value As Long)
	End Sub
	Partial Private Sub OnIDChanged()
	End Sub
	Partial Private Sub OnNameChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnNameChanged()
	End Sub
	Partial Private Sub OnUserIDChanging(ByVal value As System.Nullable(Of System.Guid))
	End Sub
	Partial Private Sub OnUserIDChanged()
	End Sub
	Partial Private Sub OnFaxNoFieldChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnFaxNoFieldChanged()
	End Sub
	Partial Private Sub OnSpecialRequestsChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnSpecialRequestsChanged()
	End Sub
	Partial Private Sub OnWordDocChanging(ByVal value As System.Data.Linq.Binary)
	End Sub
	Partial Private Sub OnWordDocChanged()
	End Sub
	Partial Private Sub OnListChanging(ByVal value As System.Data.Linq.Binary)
	End Sub
	Partial Private Sub OnListChanged()
	End Sub
	Partial Private Sub OnDateCreatedChanging(ByVal value As System.Nullable(Of Date))
	End Sub
	Partial Private Sub OnDateCreatedChanged()
	End Sub
	Partial Private Sub OnDateApprovedChanging(ByVal value As System.Nullable(Of Date))
	End Sub
	Partial Private Sub OnDateApprovedChanged()
	End Sub
	Partial Private Sub OnDateDispatchedChanging(ByVal value As System.Nullable(Of Date))
	End Sub
	Partial Private Sub OnDateDispatchedChanged()
	End Sub
	Partial Private Sub OnDeclinedDateChanging(ByVal value As System.Nullable(Of Date))
	End Sub
	Partial Private Sub OnDeclinedDateChanged()
	End Sub
	Partial Private Sub OnFileExtensionChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnFileExtensionChanged()
	End Sub
	Partial Private Sub OnDateAuthorisedChanging(ByVal value As System.Nullable(Of Date))
	End Sub
	Partial Private Sub OnDateAuthorisedChanged()
	End Sub
	Partial Private Sub OnFileSizeChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnFileSizeChanged()
	End Sub
	Partial Private Sub OnUserGroupCodeChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnUserGroupCodeChanged()
	End Sub
	Partial Private Sub OnDeclinedEmailMsgChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnDeclinedEmailMsgChanged()
	End Sub
	Partial Private Sub OnemailAddressChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnemailAddressChanged()
	End Sub
	Partial Private Sub OnFullNameChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnFullNameChanged()
	End Sub
	Partial Private Sub OnPagesChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnPagesChanged()
	End Sub
	Partial Private Sub OnNotesChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnNotesChanged()
	End Sub
	Partial Private Sub OnSubjectFieldChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnSubjectFieldChanged()
	End Sub
	#End Region
	
	''' <summary>
	''' Both association holders are built before OnCreated runs, so a hook in another partial part
	''' never meets a null holder. Any setter, which may read _aspnet_User, is also safe to call.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._BatchFaxes = New EntitySet(Of BatchFax)(AddressOf Me.attach_BatchFaxes, AddressOf Me.detach_BatchFaxes)
		Me._aspnet_User = New EntityRef(Of aspnet_User)()
		Me.OnCreated
	End Sub
	
	''' <summary>
	''' Identity key assigned by the database; AutoSync OnInsert copies it back after the insert. A
	''' new Batch therefore reads 0 until it is saved.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="BigInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Long
		Get
			Return Me._ID
		End Get
		Set
			' An equal value returns before any hook or event runs, so the change tracker sees
			' nothing and no event is raised.
			If ((Me._ID = value)  _
						= false) Then
				Me.OnIDChanging(value)
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
				Me.OnIDChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="NVarChar(500)")>  _
	Public Property Name() As String
		Get
			Return Me._Name
		End Get
		Set
			' String.Equals compares ordinally and case-sensitively and treats two Nothing values
			' as equal. Changing "abc" to "ABC" counts as a change, Nothing to Nothing does not,
			' and an empty string differs from Nothing.
			If (String.Equals(Me._Name, value) = false) Then
				Me.OnNameChanging(value)
				' PropertyChanging has to come before the assignment. LINQ to SQL change tracking
				' uses that event to record original values before they are overwritten, so
				' reversing these steps would lose the old value for the update.
				Me.SendPropertyChanging
				Me._Name = value
				Me.SendPropertyChanged("Name")
				Me.OnNameChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserID", DbType:="UniqueIdentifier")>  _
	Public Property UserID() As System.Nullable(Of System.Guid)
		Get
			Return Me._UserID
		End Get
		Set
			' Nullable Equals treats two nulls as equal and a null as different from any value.
			' Setting Nothing over Nothing is skipped, while setting an empty Guid over Nothing is
			' a change.
			If (Me._UserID.Equals(value) = false) Then
				' Once the aspnet_User reference has been loaded or assigned, the key must change
				' through that association so the key and the referenced user cannot disagree. The
				' throw happens before any hook or event, so the object is left unchanged.
				If Me._aspnet_User.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnUserIDChanging(value)
				Me.SendPropertyChanging
				Me._UserID = value
				Me.SendPropertyChanged("UserID")
				Me.OnUserIDChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FaxNoField", DbType:="NVarChar(50)")>  _
	Public Property FaxNoField() As String
		Get
			Return Me._FaxNoField
		End Get
		Set
			If (String.Equals(Me._FaxNoField, value) = false) Then
				Me.OnFaxNoFieldChanging(value)
				Me.SendPropertyChanging
				Me._FaxNoField = value
				Me.SendPropertyChanged("FaxNoField")
				Me.OnFaxNoFieldChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NText, Text and Image columns in this class are marked UpdateCheck.Never. Their values are
	''' left out of the optimistic concurrency check when the row is updated.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SpecialRequests", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property SpecialRequests() As String
		Get
			Return Me._SpecialRequests
		End Get
		Set
			If (String.Equals(Me._SpecialRequests, value) = false) Then
				Me.OnSpecialRequestsChanging(value)
				Me.SendPropertyChanging
				Me._SpecialRequests = value
				Me.SendPropertyChanged("SpecialRequests")
				Me.OnSpecialRequestsChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_WordDoc", DbType:="Image", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property WordDoc() As System.Data.Linq.Binary
		Get
			Return Me._WordDoc
		End Get
		Set
			' Object.Equals returns True for two Nothing values and otherwise defers to the
			' Binary's own Equals. Assigning Nothing over Nothing raises no events.
			If (Object.Equals(Me._WordDoc, value) = false) Then
				Me.OnWordDocChanging(value)
				Me.SendPropertyChanging
				Me._WordDoc = value
				Me.SendPropertyChanged("WordDoc")
				Me.OnWordDocChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_List", DbType:="Image", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property List() As System.Data.Linq.Binary
		Get
			Return Me._List
		End Get
		Set
			If (Object.Equals(Me._List, value) = false) Then
				Me.OnListChanging(value)
				Me.SendPropertyChanging
				Me._List = value
				Me.SendPropertyChanged("List")
				Me.OnListChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DateCreated", DbType:="DateTime")>  _
	Public Property DateCreated() As System.Nullable(Of Date)
		Get
			Return Me._DateCreated
		End Get
		Set
			If (Me._DateCreated.Equals(value) = false) Then
				Me.OnDateCreatedChanging(value)
				Me.SendPropertyChanging
				Me._DateCreated = value
				Me.SendPropertyChanged("DateCreated")
				Me.OnDateCreatedChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DateApproved", DbType:="DateTime")>  _
	Public Property DateApproved() As System.Nullable(Of Date)
		Get
			Return Me._DateApproved
		End Get
		Set
			If (Me._DateApproved.Equals(value) = false) Then
				Me.OnDateApprovedChanging(value)
				Me.SendPropertyChanging
				Me._DateApproved = value
				Me.SendPropertyChanged("DateApproved")
				Me.OnDateApprovedChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DateDispatched", DbType:="DateTime")>  _
	Public Property DateDispatched() As System.Nullable(Of Date)
		Get
			Return Me._DateDispatched
		End Get
		Set
			If (Me._DateDispatched.Equals(value) = false) Then
				Me.OnDateDispatchedChanging(value)
				Me.SendPropertyChanging
				Me._DateDispatched = value
				Me.SendPropertyChanged("DateDispatched")
				Me.OnDateDispatchedChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DeclinedDate", DbType:="DateTime")>  _
	Public Property DeclinedDate() As System.Nullable(Of Date)
		Get
			Return Me._DeclinedDate
		End Get
		Set
			If (Me._DeclinedDate.Equals(value) = false) Then
				Me.OnDeclinedDateChanging(value)
				Me.SendPropertyChanging
				Me._DeclinedDate = value
				Me.SendPropertyChanged("DeclinedDate")
				Me.OnDeclinedDateChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FileExtension", DbType:="NVarChar(50)")>  _
	Public Property FileExtension() As String
		Get
			Return Me._FileExtension
		End Get
		Set
			If (String.Equals(Me._FileExtension, value) = false) Then
				Me.OnFileExtensionChanging(value)
				Me.SendPropertyChanging
				Me._FileExtension = value
				Me.SendPropertyChanged("FileExtension")
				Me.OnFileExtensionChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DateAuthorised", DbType:="DateTime")>  _
	Public Property DateAuthorised() As System.Nullable(Of Date)
		Get
			Return Me._DateAuthorised
		End Get
		Set
			If (Me._DateAuthorised.Equals(value) = false) Then
				Me.OnDateAuthorisedChanging(value)
				Me.SendPropertyChanging
				Me._DateAuthorised = value
				Me.SendPropertyChanged("DateAuthorised")
				Me.OnDateAuthorisedChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FileSize", DbType:="NVarChar(500)")>  _
	Public Property FileSize() As String
		Get
			Return Me._FileSize
		End Get
		Set
			If (String.Equals(Me._FileSize, value) = false) Then
				Me.OnFileSizeChanging(value)
				Me.SendPropertyChanging
				Me._FileSize = value
				Me.SendPropertyChanged("FileSize")
				Me.OnFileSizeChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' NChar(10) is fixed width, so a value read back from the database can carry trailing spaces.
	''' String.Equals then treats it as different from the same text without padding.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserGroupCode", DbType:="NChar(10)")>  _
	Public Property UserGroupCode() As String
		Get
			Return Me._UserGroupCode
		End Get
		Set
			If (String.Equals(Me._UserGroupCode, value) = false) Then
				Me.OnUserGroupCodeChanging(value)
				Me.SendPropertyChanging
				Me._UserGroupCode = value
				Me.SendPropertyChanged("UserGroupCode")
				Me.OnUserGroupCodeChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DeclinedEmailMsg", DbType:="Text", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property DeclinedEmailMsg() As String
		Get
			Return Me._DeclinedEmailMsg
		End Get
		Set
			If (String.Equals(Me._DeclinedEmailMsg, value) = false) Then
				Me.OnDeclinedEmailMsgChanging(value)
				Me.SendPropertyChanging
				Me._DeclinedEmailMsg = value
				Me.SendPropertyChanged("DeclinedEmailMsg")
				Me.OnDeclinedEmailMsgChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_emailAddress", DbType:="NVarChar(500)")>  _
	Public Property emailAddress() As String
		Get
			Return Me._emailAddress
		End Get
		Set
			If (String.Equals(Me._emailAddress, value) = false) Then
				Me.OnemailAddressChanging(value)
				Me.SendPropertyChanging
				Me._emailAddress = value
				Me.SendPropertyChanged("emailAddress")
				Me.OnemailAddressChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FullName", DbType:="NVarChar(500)")>  _
	Public Property FullName() As String
		Get
			Return Me._FullName
		End Get
		Set
			If (String.Equals(Me._FullName, value) = false) Then
				Me.OnFullNameChanging(value)
				Me.SendPropertyChanging
				Me._FullName = value
				Me.SendPropertyChanged("FullName")
				Me.OnFullNameChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Pages", DbType:="Int")>  _
	Public Property Pages() As System.Nullable(Of Integer)
		Get
			Return Me._Pages
		End Get
		Set
			If (Me._Pages.Equals(value) = false) Then
				Me.OnPagesChanging(value)
				Me.SendPropertyChanging
				Me._Pages = value
				Me.SendPropertyChanged("Pages")
				Me.OnPagesChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Notes", DbType:="Text", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Notes() As String
		Get
			Return Me._Notes
		End Get
		Set
			If (String.Equals(Me._Notes, value) = false) Then
				Me.OnNotesChanging(value)
				Me.SendPropertyChanging
				Me._Notes = value
				Me.SendPropertyChanged("Notes")
				Me.OnNotesChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SubjectField", DbType:="NVarChar(50)")>  _
	Public Property SubjectField() As String
		Get
			Return Me._SubjectField
		End Get
		Set
			If (String.Equals(Me._SubjectField, value) = false) Then
				Me.OnSubjectFieldChanging(value)
				Me.SendPropertyChanging
				Me._SubjectField = value
				Me.SendPropertyChanged("SubjectField")
				Me.OnSubjectFieldChanged
			End If
		End Set
	End Property
	
	''' <summary>
	''' One-to-many link to the BatchFax rows whose BatchID equals this ID. The setter calls Assign,
	''' which replaces the contents and runs the attach and detach callbacks for each item, instead
	''' of replacing the EntitySet the constructor wired up.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Batch_BatchFax", Storage:="_BatchFaxes", ThisKey:="ID", OtherKey:="BatchID")>  _
	Public Property BatchFaxes() As EntitySet(Of BatchFax)
		Get
			Return Me._BatchFaxes
		End Get
		Set
			Me._BatchFaxes.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Foreign-key side of the link to aspnet_User, matching this row's UserID against the user's
	''' UserId. Once a user has been loaded or assigned, this is the only way to change the owner.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="aspnet_User_Batch", Storage:="_aspnet_User", ThisKey:="UserID", OtherKey:="UserId", IsForeignKey:=true)>  _
	Public Property aspnet_User() As aspnet_User
		Get
			Return Me._aspnet_User.Entity
		End Get
		Set
			Dim previousValue As aspnet_User = Me._aspnet_User.Entity
			' The OrElse lets the first assignment through even when the value equals the current
			' entity, for example Nothing on a new Batch. The reference then becomes marked as
			' assigned and UserID is written.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._aspnet_User.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' The old entity is cleared before this batch is removed from the old user's
				' Batches. If that removal sets this property back to Nothing, the setter finds an
				' equal, assigned value and stops.
				If (Not (previousValue) Is Nothing) Then
					Me._aspnet_User.Entity = Nothing
					previousValue.Batches.Remove(Me)
				End If
				' The new entity is stored before this batch is added to its Batches for the same
				' reason: a re-entrant set with the same user sees an equal, assigned value and
				' does nothing.
				Me._aspnet_User.Entity = value
				If (Not (value) Is Nothing) Then
					value.Batches.Add(Me)
					' The key field is written directly because the UserID setter would now throw,
					' since the reference holds a value. For a user whose UserId is g, UserID
					' becomes g; for Nothing it becomes a null Guid. No separate UserID event is
					' raised.
					Me._UserID = value.UserId
				Else
					Me._UserID = New Nullable(Of Guid)()
				End If
				Me.SendPropertyChanged("aspnet_User")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' The listener check avoids allocating a PropertyChangedEventArgs when nobody is subscribed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' The BatchFaxes set calls this when a fax is added. PropertyChanging is raised on the batch
	''' first, then the fax's Batch setter links back and copies this ID into the fax's BatchID.
	''' </summary>
	Private Sub attach_BatchFaxes(ByVal entity As BatchFax)
		Me.SendPropertyChanging
		entity.Batch = Me
	End Sub
	
	''' <summary>
	''' The BatchFaxes set calls this when a fax is removed. Setting the fax's Batch to Nothing also
	''' resets its BatchID to null.
	''' </summary>
	Private Sub detach_BatchFaxes(ByVal entity As BatchFax)
		Me.SendPropertyChanging
		entity.Batch = Nothing
	End Sub
End Class
