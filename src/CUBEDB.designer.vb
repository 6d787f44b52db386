Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions



<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.FaxCommission")>  _
Public Class FaxCommission
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Long
	
	Private _FaxID As System.Nullable(Of Long)
	
	Private _LevelID As System.Nullable(Of Integer)
	
	Private _Commission As System.Nullable(Of Decimal)
	
	Private _Level As EntityRef(Of Level)
	
	Private _Fax As EntityRef(Of Fax)
	
	Public Sub New()
		MyBase.New
		Me._Level = New EntityRef(Of Level)()
		Me._Fax = New EntityRef(Of Fax)()
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="BigInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Long
		Get
			Return Me._ID
		End Get
		Set
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FaxID", DbType:="BigInt")>  _
	Public Property FaxID() As System.Nullable(Of Long)
		Get
			Return Me._FaxID
		End Get
		Set
			If (_FaxID.Equals(value) = false) Then
				If Me._Fax.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._FaxID = value
				Me.SendPropertyChanged("FaxID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LevelID", DbType:="Int")>  _
	Public Property LevelID() As System.Nullable(Of Integer)
		Get
			Return Me._LevelID
		End Get
		Set
			If (_LevelID.Equals(value) = false) Then
				If Me._Level.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._LevelID = value
				Me.SendPropertyChanged("LevelID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Commission", DbType:="Money")>  _
	Public Property Commission() As System.Nullable(Of Decimal)
		Get
			Return Me._Commission
		End Get
		Set
			If (_Commission.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Commission = value
				Me.SendPropertyChanged("Commission")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Level_FaxCommission", Storage:="_Level", ThisKey:="LevelID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property Level() As Level
		Get
			Return Me._Level.Entity
		End Get
		Set
			Dim previousValue As Level = Me._Level.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._Level.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._Level.Entity = Nothing
					previousValue.FaxCommissions.Remove(Me)
				End If
				Me._Level.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.FaxCommissions.Add(Me)
					Me._LevelID = value.ID
				Else
					Me._LevelID = CType(Nothing, System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("Level")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Fax_FaxCommission", Storage:="_Fax", ThisKey:="FaxID", OtherKey:="FID", IsForeignKey:=true)>  _
	Public Property Fax() As Fax
		Get
			Return Me._Fax.Entity
		End Get
		Set
			Dim previousValue As Fax = Me._Fax.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._Fax.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._Fax.Entity = Nothing
					previousValue.FaxCommissions.Remove(Me)
				End If
				Me._Fax.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.FaxCommissions.Add(Me)
					Me._FaxID = value.FID
				Else
					Me._FaxID = CType(Nothing, System.Nullable(Of Long))
				End If
				Me.SendPropertyChanged("Fax")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.companyagency2")>  _
Public Class companyagency2
	Inherits Object
	
	Private _Parent_Id As System.Nullable(Of Double)
	
	Private _Id As System.Nullable(Of Double)
	
	Private _Type As String
	
	Private _Name As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Parent Id]", Storage:="_Parent_Id", DbType:="Float")>  _
	Public Property Parent_Id() As System.Nullable(Of Double)
		Get
			Return Me._Parent_Id
		End Get
		Set
			If (_Parent_Id.Equals(value) = false) Then
				Me._Parent_Id = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Id", DbType:="Float")>  _
	Public Property Id() As System.Nullable(Of Double)
		Get
			Return Me._Id
		End Get
		Set
			If (_Id.Equals(value) = false) Then
				Me._Id = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Type", DbType:="NVarChar(255)")>  _
	Public Property Type() As String
		Get
			Return Me._Type
		End Get
		Set
			If (String.Equals(Me._Type, value) = false) Then
				Me._Type = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="NVarChar(500)")>  _
	Public Property Name() As String
		Get
			Return Me._Name
		End Get
		Set
			If (String.Equals(Me._Name, value) = false) Then
				Me._Name = value
			End If
		End Set
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.aspnet_Users")>  _
Public Class aspnet_User
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ApplicationId As System.Guid
	
	Private _UserId As System.Guid
	
	Private _UserName As String
	
	Private _LoweredUserName As String
	
	Private _MobileAlias As String
	
	Private _IsAnonymous As Boolean
	
	Private _LastActivityDate As Date
	
	Private _aspnet_Membership As EntityRef(Of aspnet_Membership)
	
	Private _SalesPersons As EntitySet(Of SalesPerson)
	
	Private _Batches As EntitySet(Of Batch)
	
	Private _UserDatas As EntitySet(Of UserData)
	
	Private _aspnet_UsersInRoles As EntitySet(Of aspnet_UsersInRole)
	
	Public Sub New()
		MyBase.New
		Me._aspnet_Membership = New EntityRef(Of aspnet_Membership)()
		Me._SalesPersons = New EntitySet(Of SalesPerson)(AddressOf Me.attach_SalesPersons, AddressOf Me.detach_SalesPersons)
		Me._Batches = New EntitySet(Of Batch)(AddressOf Me.attach_Batches, AddressOf Me.detach_Batches)
		Me._UserDatas = New EntitySet(Of UserData)(AddressOf Me.attach_UserDatas, AddressOf Me.detach_UserDatas)
		Me._aspnet_UsersInRoles = New EntitySet(Of aspnet_UsersInRole)(AddressOf Me.attach_aspnet_UsersInRoles, AddressOf Me.detach_aspnet_UsersInRoles)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ApplicationId", DbType:="UniqueIdentifier NOT NULL")>  _
	Public Property ApplicationId() As System.Guid
		Get
			Return Me._ApplicationId
		End Get
		Set
			If ((Me._ApplicationId = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ApplicationId = value
				Me.SendPropertyChanged("ApplicationId")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserId", DbType:="UniqueIdentifier NOT NULL", IsPrimaryKey:=true)>  _
	Public Property UserId() As System.Guid
		Get
			Return Me._UserId
		End Get
		Set
			If ((Me._UserId = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._UserId = value
				Me.SendPropertyChanged("UserId")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserName", DbType:="NVarChar(256) NOT NULL", CanBeNull:=false)>  _
	Public Property UserName() As String
		Get
			Return Me._UserName
		End Get
		Set
			If (String.Equals(Me._UserName, value) = false) Then
				Me.SendPropertyChanging
				Me._UserName = value
				Me.SendPropertyChanged("UserName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LoweredUserName", DbType:="NVarChar(256) NOT NULL", CanBeNull:=false)>  _
	Public Property LoweredUserName() As String
		Get
			Return Me._LoweredUserName
		End Get
		Set
			If (String.Equals(Me._LoweredUserName, value) = false) Then
				Me.SendPropertyChanging
				Me._LoweredUserName = value
				Me.SendPropertyChanged("LoweredUserName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MobileAlias", DbType:="NVarChar(16)")>  _
	Public Property MobileAlias() As String
		Get
			Return Me._MobileAlias
		End Get
		Set
			If (String.Equals(Me._MobileAlias, value) = false) Then
				Me.SendPropertyChanging
				Me._MobileAlias = value
				Me.SendPropertyChanged("MobileAlias")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsAnonymous", DbType:="Bit NOT NULL")>  _
	Public Property IsAnonymous() As Boolean
		Get
			Return Me._IsAnonymous
		End Get
		Set
			If ((Me._IsAnonymous = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._IsAnonymous = value
				Me.SendPropertyChanged("IsAnonymous")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LastActivityDate", DbType:="DateTime NOT NULL")>  _
	Public Property LastActivityDate() As Date
		Get
			Return Me._LastActivityDate
		End Get
		Set
			If ((Me._LastActivityDate = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._LastActivityDate = value
				Me.SendPropertyChanged("LastActivityDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="aspnet_User_aspnet_Membership", Storage:="_aspnet_Membership", ThisKey:="UserId", OtherKey:="UserId", IsUnique:=true, IsForeignKey:=false)>  _
	Public Property aspnet_Membership() As aspnet_Membership
		Get
			Return Me._aspnet_Membership.Entity
		End Get
		Set
			Dim previousValue As aspnet_Membership = Me._aspnet_Membership.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._aspnet_Membership.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._aspnet_Membership.Entity = Nothing
					previousValue.aspnet_User = Nothing
				End If
				Me._aspnet_Membership.Entity = value
				If (Object.Equals(value, Nothing) = false) Then
					value.aspnet_User = Me
				End If
				Me.SendPropertyChanged("aspnet_Membership")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="aspnet_User_SalesPerson", Storage:="_SalesPersons", ThisKey:="UserId", OtherKey:="UserID")>  _
	Public Property SalesPersons() As EntitySet(Of SalesPerson)
		Get
			Return Me._SalesPersons
		End Get
		Set
			Me._SalesPersons.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="aspnet_User_Batch", Storage:="_Batches", ThisKey:="UserId", OtherKey:="UserID")>  _
	Public Property Batches() As EntitySet(Of Batch)
		Get
			Return Me._Batches
		End Get
		Set
			Me._Batches.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="aspnet_User_UserData", Storage:="_UserDatas", ThisKey:="UserId", OtherKey:="Userid")>  _
	Public Property UserDatas() As EntitySet(Of UserData)
		Get
			Return Me._UserDatas
		End Get
		Set
			Me._UserDatas.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="aspnet_User_aspnet_UsersInRole", Storage:="_aspnet_UsersInRoles", ThisKey:="UserId", OtherKey:="UserId")>  _
	Public Property aspnet_UsersInRoles() As EntitySet(Of aspnet_UsersInRole)
		Get
			Return Me._aspnet_UsersInRoles
		End Get
		Set
			Me._aspnet_UsersInRoles.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_SalesPersons(ByVal entity As SalesPerson)
		Me.SendPropertyChanging
		entity.aspnet_User = Me
	End Sub
	
	Private Sub detach_SalesPersons(ByVal entity As SalesPerson)
		Me.SendPropertyChanging
		entity.aspnet_User = Nothing
	End Sub
	
	Private Sub attach_Batches(ByVal entity As Batch)
		Me.SendPropertyChanging
		entity.aspnet_User = Me
	End Sub
	
	Private Sub detach_Batches(ByVal entity As Batch)
		Me.SendPropertyChanging
		entity.aspnet_User = Nothing
	End Sub
	
	Private Sub attach_UserDatas(ByVal entity As UserData)
		Me.SendPropertyChanging
		entity.aspnet_User = Me
	End Sub
	
	Private Sub detach_UserDatas(ByVal entity As UserData)
		Me.SendPropertyChanging
		entity.aspnet_User = Nothing
	End Sub
	
	Private Sub attach_aspnet_UsersInRoles(ByVal entity As aspnet_UsersInRole)
		Me.SendPropertyChanging
		entity.aspnet_User = Me
	End Sub
	
	Private Sub detach_aspnet_UsersInRoles(ByVal entity As aspnet_UsersInRole)
		Me.SendPropertyChanging
		entity.aspnet_User = Nothing
	End Sub
End Class
