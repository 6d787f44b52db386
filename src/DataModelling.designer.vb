Option Strict On
Option Explicit On


Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Collections.Generic
Imports System.Linq.Expressions



<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ServerType")>  _
Public Class ServerType
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Name As String
	
	Private _IsAlternate As System.Nullable(Of Boolean)
	
	Private _IsExtension As System.Nullable(Of Boolean)
	
	Private _AlternateServers As EntitySet(Of AlternateServer)
	
	Public Sub New()
		MyBase.New
		Me._AlternateServers = New EntitySet(Of AlternateServer)(AddressOf Me.attach_AlternateServers, AddressOf Me.detach_AlternateServers)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="NVarChar(500)")>  _
	Public Property Name() As String
		Get
			Return Me._Name
		End Get
		Set
			If (String.Equals(Me._Name, value) = false) Then
				Me.SendPropertyChanging
				Me._Name = value
				Me.SendPropertyChanged("Name")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsAlternate", DbType:="Bit")>  _
	Public Property IsAlternate() As System.Nullable(Of Boolean)
		Get
			Return Me._IsAlternate
		End Get
		Set
			If (Me._IsAlternate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._IsAlternate = value
				Me.SendPropertyChanged("IsAlternate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsExtension", DbType:="Bit")>  _
	Public Property IsExtension() As System.Nullable(Of Boolean)
		Get
			Return Me._IsExtension
		End Get
		Set
			If (Me._IsExtension.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._IsExtension = value
				Me.SendPropertyChanged("IsExtension")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ServerType_AlternateServer", Storage:="_AlternateServers", ThisKey:="ID", OtherKey:="ServerTypeID")>  _
	Public Property AlternateServers() As EntitySet(Of AlternateServer)
		Get
			Return Me._AlternateServers
		End Get
		Set
			Me._AlternateServers.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_AlternateServers(ByVal entity As AlternateServer)
		Me.SendPropertyChanging
		entity.ServerType = Me
	End Sub
	
	Private Sub detach_AlternateServers(ByVal entity As AlternateServer)
		Me.SendPropertyChanging
		entity.ServerType = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.SalesPerson")>  _
Public Class SalesPerson
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Name As String
	
	Private _Email As String
	
	Private _Target As System.Nullable(Of Decimal)
	
	Private _Commission As System.Nullable(Of Decimal)
	
	Private _UserID As System.Nullable(Of System.Guid)
	
	Private _SalesPersonGroupCodes As EntitySet(Of SalesPersonGroupCode)
	
	Private _Companies As EntitySet(Of Company)
	
	Private _aspnet_User As EntityRef(Of aspnet_User)
	
	Public Sub New()
		MyBase.New
		Me._SalesPersonGroupCodes = New EntitySet(Of SalesPersonGroupCode)(AddressOf Me.attach_SalesPersonGroupCodes, AddressOf Me.detach_SalesPersonGroupCodes)
		Me._Companies = New EntitySet(Of Company)(AddressOf Me.attach_Companies, AddressOf Me.detach_Companies)
		Me._aspnet_User = New EntityRef(Of aspnet_User)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="NVarChar(500)")>  _
	Public Property Name() As String
		Get
			Return Me._Name
		End Get
		Set
			If (String.Equals(Me._Name, value) = false) Then
				Me.SendPropertyChanging
				Me._Name = value
				Me.SendPropertyChanged("Name")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Email", DbType:="NVarChar(500)")>  _
	Public Property Email() As String
		Get
			Return Me._Email
		End Get
		Set
			If (String.Equals(Me._Email, value) = false) Then
				Me.SendPropertyChanging
				Me._Email = value
				Me.SendPropertyChanged("Email")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Target", DbType:="Money")>  _
	Public Property Target() As System.Nullable(Of Decimal)
		Get
			Return Me._Target
		End Get
		Set
			If (Me._Target.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Target = value
				Me.SendPropertyChanged("Target")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Commission", DbType:="Money")>  _
	Public Property Commission() As System.Nullable(Of Decimal)
		Get
			Return Me._Commission
		End Get
		Set
			If (Me._Commission.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Commission = value
				Me.SendPropertyChanged("Commission")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserID", DbType:="UniqueIdentifier")>  _
	Public Property UserID() As System.Nullable(Of System.Guid)
		Get
			Return Me._UserID
		End Get
		Set
			If (Me._UserID.Equals(value) = false) Then
				If Me._aspnet_User.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._UserID = value
				Me.SendPropertyChanged("UserID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="SalesPerson_SalesPersonGroupCode", Storage:="_SalesPersonGroupCodes", ThisKey:="ID", OtherKey:="SalesPersonID")>  _
	Public Property SalesPersonGroupCodes() As EntitySet(Of SalesPersonGroupCode)
		Get
			Return Me._SalesPersonGroupCodes
		End Get
		Set
			Me._SalesPersonGroupCodes.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="SalesPerson_Company", Storage:="_Companies", ThisKey:="ID", OtherKey:="SalesPersonID")>  _
	Public Property Companies() As EntitySet(Of Company)
		Get
			Return Me._Companies
		End Get
		Set
			Me._Companies.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="aspnet_User_SalesPerson", Storage:="_aspnet_User", ThisKey:="UserID", OtherKey:="UserId", IsForeignKey:=true)>  _
	Public Property aspnet_User() As aspnet_User
		Get
			Return Me._aspnet_User.Entity
		End Get
		Set
			Dim previousValue As aspnet_User = Me._aspnet_User.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._aspnet_User.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((Not (previousValue) Is Nothing)  _
							= true) Then
					Me._aspnet_User.Entity = Nothing
					previousValue.SalesPersons.Remove(Me)
				End If
				Me._aspnet_User.Entity = value
				If ((Not (value) Is Nothing)  _
							= true) Then
					value.SalesPersons.Add(Me)
					Me._UserID = value.UserId
				Else
					Me._UserID = CType(Nothing,System.Nullable(Of System.Guid))
				End If
				Me.SendPropertyChanged("aspnet_User")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_SalesPersonGroupCodes(ByVal entity As SalesPersonGroupCode)
		Me.SendPropertyChanging
		entity.SalesPerson = Me
	End Sub
	
	Private Sub detach_SalesPersonGroupCodes(ByVal entity As SalesPersonGroupCode)
		Me.SendPropertyChanging
		entity.SalesPerson = Nothing
	End Sub
	
	Private Sub attach_Companies(ByVal entity As Company)
		Me.SendPropertyChanging
		entity.SalesPerson = Me
	End Sub
	
	Private Sub detach_Companies(ByVal entity As Company)
		Me.SendPropertyChanging
		entity.SalesPerson = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.RecurrenceDefinations")>  _
Public Class RecurrenceDefination
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Recurrence As String
	
	Private _Description As String
	
	Private _ReportParameters As EntitySet(Of ReportParameter)
	
	Public Sub New()
		MyBase.New
		Me._ReportParameters = New EntitySet(Of ReportParameter)(AddressOf Me.attach_ReportParameters, AddressOf Me.detach_ReportParameters)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Recurrence", DbType:="NVarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property Recurrence() As String
		Get
			Return Me._Recurrence
		End Get
		Set
			If (String.Equals(Me._Recurrence, value) = false) Then
				Me.SendPropertyChanging
				Me._Recurrence = value
				Me.SendPropertyChanged("Recurrence")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="RecurrenceDefination_ReportParameter", Storage:="_ReportParameters", ThisKey:="ID", OtherKey:="Frequency")>  _
	Public Property ReportParameters() As EntitySet(Of ReportParameter)
		Get
			Return Me._ReportParameters
		End Get
		Set
			Me._ReportParameters.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_ReportParameters(ByVal entity As ReportParameter)
		Me.SendPropertyChanging
		entity.RecurrenceDefination = Me
	End Sub
	
	Private Sub detach_ReportParameters(ByVal entity As ReportParameter)
		Me.SendPropertyChanging
		entity.RecurrenceDefination = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ReportParameters")>  _
Public Class ReportParameter
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _UserID As System.Guid
	
	Private _UserEmail As String
	
	Private _ReportType As String
	
	Private _StartDate As Date
	
	Private _EndDate As Date
	
	Private _CompanyID As Long
	
	Private _SubCompanies As Boolean
	
	Private _CallRecords As Boolean
	
	Private _Frequency As Integer
	
	Private _LastSentDate As System.Nullable(Of Date)
	
	Private _NextSendDate As Date
	
	Private _ErrorDetail As String
	
	Private _Name As String
	
	Private _aspnet_Membership As EntityRef(Of aspnet_Membership)
	
	Private _RecurrenceDefination As EntityRef(Of RecurrenceDefination)
	
	Private _Company As EntityRef(Of Company)
	
	Public Sub New()
		MyBase.New
		Me._aspnet_Membership = New EntityRef(Of aspnet_Membership)
		Me._RecurrenceDefination = New EntityRef(Of RecurrenceDefination)
		Me._Company = New EntityRef(Of Company)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserID", DbType:="UniqueIdentifier NOT NULL")>  _
	Public Property UserID() As System.Guid
		Get
			Return Me._UserID
		End Get
		Set
			If ((Me._UserID = value)  _
						= false) Then
				If Me._aspnet_Membership.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._UserID = value
				Me.SendPropertyChanged("UserID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserEmail", DbType:="NVarChar(250) NOT NULL", CanBeNull:=false)>  _
	Public Property UserEmail() As String
		Get
			Return Me._UserEmail
		End Get
		Set
			If (String.Equals(Me._UserEmail, value) = false) Then
				Me.SendPropertyChanging
				Me._UserEmail = value
				Me.SendPropertyChanged("UserEmail")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ReportType", DbType:="NVarChar(250) NOT NULL", CanBeNull:=false)>  _
	Public Property ReportType() As String
		Get
			Return Me._ReportType
		End Get
		Set
			If (String.Equals(Me._ReportType, value) = false) Then
				Me.SendPropertyChanging
				Me._ReportType = value
				Me.SendPropertyChanged("ReportType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StartDate", DbType:="DateTime NOT NULL")>  _
	Public Property StartDate() As Date
		Get
			Return Me._StartDate
		End Get
		Set
			If ((Me._StartDate = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._StartDate = value
				Me.SendPropertyChanged("StartDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndDate", DbType:="DateTime NOT NULL")>  _
	Public Property EndDate() As Date
		Get
			Return Me._EndDate
		End Get
		Set
			If ((Me._EndDate = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._EndDate = value
				Me.SendPropertyChanged("EndDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CompanyID", DbType:="BigInt NOT NULL")>  _
	Public Property CompanyID() As Long
		Get
			Return Me._CompanyID
		End Get
		Set
			If ((Me._CompanyID = value)  _
						= false) Then
				If Me._Company.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._CompanyID = value
				Me.SendPropertyChanged("CompanyID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SubCompanies", DbType:="Bit NOT NULL")>  _
	Public Property SubCompanies() As Boolean
		Get
			Return Me._SubCompanies
		End Get
		Set
			If ((Me._SubCompanies = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._SubCompanies = value
				Me.SendPropertyChanged("SubCompanies")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CallRecords", DbType:="Bit NOT NULL")>  _
	Public Property CallRecords() As Boolean
		Get
			Return Me._CallRecords
		End Get
		Set
			If ((Me._CallRecords = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._CallRecords = value
				Me.SendPropertyChanged("CallRecords")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Frequency", DbType:="Int NOT NULL")>  _
	Public Property Frequency() As Integer
		Get
			Return Me._Frequency
		End Get
		Set
			If ((Me._Frequency = value)  _
						= false) Then
				If Me._RecurrenceDefination.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._Frequency = value
				Me.SendPropertyChanged("Frequency")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LastSentDate", DbType:="DateTime")>  _
	Public Property LastSentDate() As System.Nullable(Of Date)
		Get
			Return Me._LastSentDate
		End Get
		Set
			If (Me._LastSentDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._LastSentDate = value
				Me.SendPropertyChanged("LastSentDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NextSendDate", DbType:="DateTime NOT NULL")>  _
	Public Property NextSendDate() As Date
		Get
			Return Me._NextSendDate
		End Get
		Set
			If ((Me._NextSendDate = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._NextSendDate = value
				Me.SendPropertyChanged("NextSendDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ErrorDetail", DbType:="Text", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property ErrorDetail() As String
		Get
			Return Me._ErrorDetail
		End Get
		Set
			If (String.Equals(Me._ErrorDetail, value) = false) Then
				Me.SendPropertyChanging
				Me._ErrorDetail = value
				Me.SendPropertyChanged("ErrorDetail")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="NVarChar(250)")>  _
	Public Property Name() As String
		Get
			Return Me._Name
		End Get
		Set
			If (String.Equals(Me._Name, value) = false) Then
				Me.SendPropertyChanging
				Me._Name = value
				Me.SendPropertyChanged("Name")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="aspnet_Membership_ReportParameter", Storage:="_aspnet_Membership", ThisKey:="UserID", OtherKey:="UserId", IsForeignKey:=true)>  _
	Public Property aspnet_Membership() As aspnet_Membership
		Get
			Return Me._aspnet_Membership.Entity
		End Get
		Set
			Dim previousValue As aspnet_Membership = Me._aspnet_Membership.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._aspnet_Membership.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((Not (previousValue) Is Nothing)  _
							= true) Then
					Me._aspnet_Membership.Entity = Nothing
					previousValue.ReportParameters.Remove(Me)
				End If
				Me._aspnet_Membership.Entity = value
				If ((Not (value) Is Nothing)  _
							= true) Then
					value.ReportParameters.Add(Me)
					Me._UserID = value.UserId
				Else
					Me._UserID = CType(Nothing,System.Guid)
				End If
				Me.SendPropertyChanged("aspnet_Membership")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="RecurrenceDefination_ReportParameter", Storage:="_RecurrenceDefination", ThisKey:="Frequency", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property RecurrenceDefination() As RecurrenceDefination
		Get
			Return Me._RecurrenceDefination.Entity
		End Get
		Set
			Dim previousValue As RecurrenceDefination = Me._RecurrenceDefination.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._RecurrenceDefination.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((Not (previousValue) Is Nothing)  _
							= true) Then
					Me._RecurrenceDefination.Entity = Nothing
					previousValue.ReportParameters.Remove(Me)
				End If
				Me._RecurrenceDefination.Entity = value
				If ((Not (value) Is Nothing)  _
							= true) Then
					value.ReportParameters.Add(Me)
					Me._Frequency = value.ID
				Else
					Me._Frequency = CType(Nothing,Integer)
				End If
				Me.SendPropertyChanged("RecurrenceDefination")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Company_ReportParameter", Storage:="_Company", ThisKey:="CompanyID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property Company() As Company
		Get
			Return Me._Company.Entity
		End Get
		Set
			Dim previousValue As Company = Me._Company.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._Company.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((Not (previousValue) Is Nothing)  _
							= true) Then
					Me._Company.Entity = Nothing
					previousValue.ReportParameters.Remove(Me)
				End If
				Me._Company.Entity = value
				If ((Not (value) Is Nothing)  _
							= true) Then
					value.ReportParameters.Add(Me)
					Me._CompanyID = value.ID
				Else
					Me._CompanyID = CType(Nothing,Long)
				End If
				Me.SendPropertyChanged("Company")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
