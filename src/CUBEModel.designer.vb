Option Strict On
Option Explicit On

Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

' The lookup tables, the Fax table and the membership role tables of the CUBE database, mapped as
' the entity classes beside them are.

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Level")>  _
Partial Public Class Level
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Name As String
	
	Private _Companies As EntitySet(Of Company)
	
	Private _CompanyFaxes As EntitySet(Of CompanyFax)
	
	Private _FaxCommissions As EntitySet(Of FaxCommission)
	
	Private _ProductLevels As EntitySet(Of ProductLevel)
	
	Public Sub New()
		MyBase.New
		Me._Companies = New EntitySet(Of Company)(AddressOf Me.attach_Companies, AddressOf Me.detach_Companies)
		Me._CompanyFaxes = New EntitySet(Of CompanyFax)(AddressOf Me.attach_CompanyFaxes, AddressOf Me.detach_CompanyFaxes)
		Me._FaxCommissions = New EntitySet(Of FaxCommission)(AddressOf Me.attach_FaxCommissions, AddressOf Me.detach_FaxCommissions)
		Me._ProductLevels = New EntitySet(Of ProductLevel)(AddressOf Me.attach_ProductLevels, AddressOf Me.detach_ProductLevels)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="Int NOT NULL IDENTITY", AutoSync:=AutoSync.OnInsert, IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Level_Company", Storage:="_Companies", ThisKey:="ID", OtherKey:="LevelID")>  _
	Public Property Companies() As EntitySet(Of Company)
		Get
			Return Me._Companies
		End Get
		Set
			Me._Companies.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Level_CompanyFax", Storage:="_CompanyFaxes", ThisKey:="ID", OtherKey:="LevelID")>  _
	Public Property CompanyFaxes() As EntitySet(Of CompanyFax)
		Get
			Return Me._CompanyFaxes
		End Get
		Set
			Me._CompanyFaxes.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Level_FaxCommission", Storage:="_FaxCommissions", ThisKey:="ID", OtherKey:="LevelID")>  _
	Public Property FaxCommissions() As EntitySet(Of FaxCommission)
		Get
			Return Me._FaxCommissions
		End Get
		Set
			Me._FaxCommissions.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Level_ProductLevel", Storage:="_ProductLevels", ThisKey:="ID", OtherKey:="LevelID")>  _
	Public Property ProductLevels() As EntitySet(Of ProductLevel)
		Get
			Return Me._ProductLevels
		End Get
		Set
			Me._ProductLevels.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent) Is Nothing) = false Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent) Is Nothing) = false Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_Companies(ByVal entity As Company)
		Me.SendPropertyChanging
		entity.Level = Me
	End Sub
	
	Private Sub detach_Companies(ByVal entity As Company)
		Me.SendPropertyChanging
		entity.Level = Nothing
	End Sub
	
	Private Sub attach_CompanyFaxes(ByVal entity As CompanyFax)
		Me.SendPropertyChanging
		entity.Level = Me
	End Sub
	
	Private Sub detach_CompanyFaxes(ByVal entity As CompanyFax)
		Me.SendPropertyChanging
		entity.Level = Nothing
	End Sub
	
	Private Sub attach_FaxCommissions(ByVal entity As FaxCommission)
		Me.SendPropertyChanging
		entity.Level = Me
	End Sub
	
	Private Sub detach_FaxCommissions(ByVal entity As FaxCommission)
		Me.SendPropertyChanging
		entity.Level = Nothing
	End Sub
	
	Private Sub attach_ProductLevels(ByVal entity As ProductLevel)
		Me.SendPropertyChanging
		entity.Level = Me
	End Sub
	
	Private Sub detach_ProductLevels(ByVal entity As ProductLevel)
		Me.SendPropertyChanging
		entity.Level = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.CommissionType")>  _
Partial Public Class CommissionType
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Name As String
	
	Private _Companies As EntitySet(Of Company)
	
	Private _Companies1 As EntitySet(Of Company)
	
	Private _Products As EntitySet(Of Product)
	
	Public Sub New()
		MyBase.New
		Me._Companies = New EntitySet(Of Company)(AddressOf Me.attach_Companies, AddressOf Me.detach_Companies)
		Me._Companies1 = New EntitySet(Of Company)(AddressOf Me.attach_Companies1, AddressOf Me.detach_Companies1)
		Me._Products = New EntitySet(Of Product)(AddressOf Me.attach_Products, AddressOf Me.detach_Products)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="Int NOT NULL IDENTITY", AutoSync:=AutoSync.OnInsert, IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="CommissionType_Company", Storage:="_Companies", ThisKey:="ID", OtherKey:="OverrideInboundCommissionTypeID")>  _
	Public Property Companies() As EntitySet(Of Company)
		Get
			Return Me._Companies
		End Get
		Set
			Me._Companies.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="CommissionType_Company1", Storage:="_Companies1", ThisKey:="ID", OtherKey:="OverrideOutboundCommissionTypeID")>  _
	Public Property Companies1() As EntitySet(Of Company)
		Get
			Return Me._Companies1
		End Get
		Set
			Me._Companies1.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="CommissionType_Product", Storage:="_Products", ThisKey:="ID", OtherKey:="CommissionTypeID")>  _
	Public Property Products() As EntitySet(Of Product)
		Get
			Return Me._Products
		End Get
		Set
			Me._Products.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent) Is Nothing) = false Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent) Is Nothing) = false Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_Companies(ByVal entity As Company)
		Me.SendPropertyChanging
		entity.CommissionType = Me
	End Sub
	
	Private Sub detach_Companies(ByVal entity As Company)
		Me.SendPropertyChanging
		entity.CommissionType = Nothing
	End Sub
	
	Private Sub attach_Companies1(ByVal entity As Company)
		Me.SendPropertyChanging
		entity.CommissionType1 = Me
	End Sub
	
	Private Sub detach_Companies1(ByVal entity As Company)
		Me.SendPropertyChanging
		entity.CommissionType1 = Nothing
	End Sub
	
	Private Sub attach_Products(ByVal entity As Product)
		Me.SendPropertyChanging
		entity.CommissionType = Me
	End Sub
	
	Private Sub detach_Products(ByVal entity As Product)
		Me.SendPropertyChanging
		entity.CommissionType = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.CompanyType")>  _
Partial Public Class CompanyType
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Name As String
	
	Private _Companies As EntitySet(Of Company)
	
	Private _UserDatas As EntitySet(Of UserData)
	
	Public Sub New()
		MyBase.New
		Me._Companies = New EntitySet(Of Company)(AddressOf Me.attach_Companies, AddressOf Me.detach_Companies)
		Me._UserDatas = New EntitySet(Of UserData)(AddressOf Me.attach_UserDatas, AddressOf Me.detach_UserDatas)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="Int NOT NULL IDENTITY", AutoSync:=AutoSync.OnInsert, IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="CompanyType_Company", Storage:="_Companies", ThisKey:="ID", OtherKey:="CompanyTypeID")>  _
	Public Property Companies() As EntitySet(Of Company)
		Get
			Return Me._Companies
		End Get
		Set
			Me._Companies.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="CompanyType_UserData", Storage:="_UserDatas", ThisKey:="ID", OtherKey:="CompanyTypeID")>  _
	Public Property UserDatas() As EntitySet(Of UserData)
		Get
			Return Me._UserDatas
		End Get
		Set
			Me._UserDatas.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent) Is Nothing) = false Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent) Is Nothing) = false Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_Companies(ByVal entity As Company)
		Me.SendPropertyChanging
		entity.CompanyType = Me
	End Sub
	
	Private Sub detach_Companies(ByVal entity As Company)
		Me.SendPropertyChanging
		entity.CompanyType = Nothing
	End Sub
	
	Private Sub attach_UserDatas(ByVal entity As UserData)
		Me.SendPropertyChanging
		entity.CompanyType = Me
	End Sub
	
	Private Sub detach_UserDatas(ByVal entity As UserData)
		Me.SendPropertyChanging
		entity.CompanyType = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Direction")>  _
Partial Public Class Direction
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Name As String
	
	Private _Products As EntitySet(Of Product)
	
	Public Sub New()
		MyBase.New
		Me._Products = New EntitySet(Of Product)(AddressOf Me.attach_Products, AddressOf Me.detach_Products)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="Int NOT NULL IDENTITY", AutoSync:=AutoSync.OnInsert, IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Direction_Product", Storage:="_Products", ThisKey:="ID", OtherKey:="DirectionID")>  _
	Public Property Products() As EntitySet(Of Product)
		Get
			Return Me._Products
		End Get
		Set
			Me._Products.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent) Is Nothing) = false Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent) Is Nothing) = false Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_Products(ByVal entity As Product)
		Me.SendPropertyChanging
		entity.Direction = Me
	End Sub
	
	Private Sub detach_Products(ByVal entity As Product)
		Me.SendPropertyChanging
		entity.Direction = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Format")>  _
Partial Public Class Format
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Name As String
	
	Private _Companies As EntitySet(Of Company)
	
	Private _UserDatas As EntitySet(Of UserData)
	
	Public Sub New()
		MyBase.New
		Me._Companies = New EntitySet(Of Company)(AddressOf Me.attach_Companies, AddressOf Me.detach_Companies)
		Me._UserDatas = New EntitySet(Of UserData)(AddressOf Me.attach_UserDatas, AddressOf Me.detach_UserDatas)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="Int NOT NULL IDENTITY", AutoSync:=AutoSync.OnInsert, IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Format_Company", Storage:="_Companies", ThisKey:="ID", OtherKey:="FormatID")>  _
	Public Property Companies() As EntitySet(Of Company)
		Get
			Return Me._Companies
		End Get
		Set
			Me._Companies.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Format_UserData", Storage:="_UserDatas", ThisKey:="ID", OtherKey:="FormatID")>  _
	Public Property UserDatas() As EntitySet(Of UserData)
		Get
			Return Me._UserDatas
		End Get
		Set
			Me._UserDatas.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent) Is Nothing) = false Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent) Is Nothing) = false Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_Companies(ByVal entity As Company)
		Me.SendPropertyChanging
		entity.Format = Me
	End Sub
	
	Private Sub detach_Companies(ByVal entity As Company)
		Me.SendPropertyChanging
		entity.Format = Nothing
	End Sub
	
	Private Sub attach_UserDatas(ByVal entity As UserData)
		Me.SendPropertyChanging
		entity.Format = Me
	End Sub
	
	Private Sub detach_UserDatas(ByVal entity As UserData)
		Me.SendPropertyChanging
		entity.Format = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Fax")>  _
Partial Public Class Fax
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _FID As Long
	
	Private _Username As String
	
	Private _FromNumber As String
	
	Private _ToNumber As String
	
	Private _StatusID As System.Nullable(Of Long)
	
	Private _Pages As System.Nullable(Of Integer)
	
	Private _Minutes As System.Nullable(Of Integer)
	
	Private _DateSent As System.Nullable(Of Date)
	
	Private _Coversheet As System.Nullable(Of Boolean)
	
	Private _CompanyID As System.Nullable(Of Long)
	
	Private _Received As System.Nullable(Of Boolean)
	
	Private _LevelID As System.Nullable(Of Integer)
	
	Private _Price As System.Nullable(Of Decimal)
	
	Private _ProductID As System.Nullable(Of Integer)
	
	Private _GroupCode As String
	
	Private _Cost As System.Nullable(Of Decimal)
	
	Private _Commission As System.Nullable(Of Decimal)
	
	Private _SubCommission As System.Nullable(Of Decimal)
	
	Private _Seconds As System.Nullable(Of Long)
	
	Private _CompanyTypeID As System.Nullable(Of Integer)
	
	Private _Rated As System.Nullable(Of Boolean)
	
	Private _Delivered As System.Nullable(Of Boolean)
	
	Private _FaxCommissions As EntitySet(Of FaxCommission)
	
	Private _Company As EntityRef(Of Company)
	
	Private _Product As EntityRef(Of Product)
	
	Private _Status As EntityRef(Of Status)
	
	Public Sub New()
		MyBase.New
		Me._FaxCommissions = New EntitySet(Of FaxCommission)(AddressOf Me.attach_FaxCommissions, AddressOf Me.detach_FaxCommissions)
		Me._Company = CType(Nothing, EntityRef(Of Company))
		Me._Product = CType(Nothing, EntityRef(Of Product))
		Me._Status = CType(Nothing, EntityRef(Of Status))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FID", DbType:="BigInt NOT NULL IDENTITY", AutoSync:=AutoSync.OnInsert, IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property FID() As Long
		Get
			Return Me._FID
		End Get
		Set
			If ((Me._FID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._FID = value
				Me.SendPropertyChanged("FID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Username", DbType:="NVarChar(50)")>  _
	Public Property Username() As String
		Get
			Return Me._Username
		End Get
		Set
			If (String.Equals(Me._Username, value) = false) Then
				Me.SendPropertyChanging
				Me._Username = value
				Me.SendPropertyChanged("Username")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromNumber", DbType:="NVarChar(50)")>  _
	Public Property FromNumber() As String
		Get
			Return Me._FromNumber
		End Get
		Set
			If (String.Equals(Me._FromNumber, value) = false) Then
				Me.SendPropertyChanging
				Me._FromNumber = value
				Me.SendPropertyChanged("FromNumber")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ToNumber", DbType:="NVarChar(50)")>  _
	Public Property ToNumber() As String
		Get
			Return Me._ToNumber
		End Get
		Set
			If (String.Equals(Me._ToNumber, value) = false) Then
				Me.SendPropertyChanging
				Me._ToNumber = value
				Me.SendPropertyChanged("ToNumber")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StatusID", DbType:="BigInt")>  _
	Public Property StatusID() As System.Nullable(Of Long)
		Get
			Return Me._StatusID
		End Get
		Set
			If (Me._StatusID.Equals(value) = false) Then
				If Me._Status.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._StatusID = value
				Me.SendPropertyChanged("StatusID")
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
				Me.SendPropertyChanging
				Me._Pages = value
				Me.SendPropertyChanged("Pages")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Minutes", DbType:="Int")>  _
	Public Property Minutes() As System.Nullable(Of Integer)
		Get
			Return Me._Minutes
		End Get
		Set
			If (Me._Minutes.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Minutes = value
				Me.SendPropertyChanged("Minutes")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DateSent", DbType:="DateTime")>  _
	Public Property DateSent() As System.Nullable(Of Date)
		Get
			Return Me._DateSent
		End Get
		Set
			If (Me._DateSent.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._DateSent = value
				Me.SendPropertyChanged("DateSent")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Coversheet", DbType:="Bit")>  _
	Public Property Coversheet() As System.Nullable(Of Boolean)
		Get
			Return Me._Coversheet
		End Get
		Set
			If (Me._Coversheet.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Coversheet = value
				Me.SendPropertyChanged("Coversheet")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CompanyID", DbType:="BigInt")>  _
	Public Property CompanyID() As System.Nullable(Of Long)
		Get
			Return Me._CompanyID
		End Get
		Set
			If (Me._CompanyID.Equals(value) = false) Then
				If Me._Company.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._CompanyID = value
				Me.SendPropertyChanged("CompanyID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Received", DbType:="Bit")>  _
	Public Property Received() As System.Nullable(Of Boolean)
		Get
			Return Me._Received
		End Get
		Set
			If (Me._Received.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Received = value
				Me.SendPropertyChanged("Received")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LevelID", DbType:="Int")>  _
	Public Property LevelID() As System.Nullable(Of Integer)
		Get
			Return Me._LevelID
		End Get
		Set
			If (Me._LevelID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._LevelID = value
				Me.SendPropertyChanged("LevelID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Price", DbType:="Money")>  _
	Public Property Price() As System.Nullable(Of Decimal)
		Get
			Return Me._Price
		End Get
		Set
			If (Me._Price.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Price = value
				Me.SendPropertyChanged("Price")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProductID", DbType:="Int")>  _
	Public Property ProductID() As System.Nullable(Of Integer)
		Get
			Return Me._ProductID
		End Get
		Set
			If (Me._ProductID.Equals(value) = false) Then
				If Me._Product.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._ProductID = value
				Me.SendPropertyChanged("ProductID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GroupCode", DbType:="VarChar(500)")>  _
	Public Property GroupCode() As String
		Get
			Return Me._GroupCode
		End Get
		Set
			If (String.Equals(Me._GroupCode, value) = false) Then
				Me.SendPropertyChanging
				Me._GroupCode = value
				Me.SendPropertyChanged("GroupCode")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Cost", DbType:="Money")>  _
	Public Property Cost() As System.Nullable(Of Decimal)
		Get
			Return Me._Cost
		End Get
		Set
			If (Me._Cost.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Cost = value
				Me.SendPropertyChanged("Cost")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SubCommission", DbType:="Money")>  _
	Public Property SubCommission() As System.Nullable(Of Decimal)
		Get
			Return Me._SubCommission
		End Get
		Set
			If (Me._SubCommission.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SubCommission = value
				Me.SendPropertyChanged("SubCommission")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Seconds", DbType:="BigInt")>  _
	Public Property Seconds() As System.Nullable(Of Long)
		Get
			Return Me._Seconds
		End Get
		Set
			If (Me._Seconds.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Seconds = value
				Me.SendPropertyChanged("Seconds")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CompanyTypeID", DbType:="Int")>  _
	Public Property CompanyTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._CompanyTypeID
		End Get
		Set
			If (Me._CompanyTypeID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._CompanyTypeID = value
				Me.SendPropertyChanged("CompanyTypeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Rated", DbType:="Bit")>  _
	Public Property Rated() As System.Nullable(Of Boolean)
		Get
			Return Me._Rated
		End Get
		Set
			If (Me._Rated.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Rated = value
				Me.SendPropertyChanged("Rated")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Delivered", DbType:="Bit")>  _
	Public Property Delivered() As System.Nullable(Of Boolean)
		Get
			Return Me._Delivered
		End Get
		Set
			If (Me._Delivered.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Delivered = value
				Me.SendPropertyChanged("Delivered")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Fax_FaxCommission", Storage:="_FaxCommissions", ThisKey:="FID", OtherKey:="FaxID")>  _
	Public Property FaxCommissions() As EntitySet(Of FaxCommission)
		Get
			Return Me._FaxCommissions
		End Get
		Set
			Me._FaxCommissions.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Company_Fax", Storage:="_Company", ThisKey:="CompanyID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property Company() As Company
		Get
			Return Me._Company.Entity
		End Get
		Set
			Dim previousValue As Company = Me._Company.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._Company.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._Company.Entity = Nothing
					previousValue.Faxes.Remove(Me)
				End If
				Me._Company.Entity = value
				If (Not (value) Is Nothing) Then
					value.Faxes.Add(Me)
					Me._CompanyID = value.ID
				Else
					Me._CompanyID = Nothing
				End If
				Me.SendPropertyChanged("Company")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Product_Fax", Storage:="_Product", ThisKey:="ProductID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property Product() As Product
		Get
			Return Me._Product.Entity
		End Get
		Set
			Dim previousValue As Product = Me._Product.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._Product.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._Product.Entity = Nothing
					previousValue.Faxes.Remove(Me)
				End If
				Me._Product.Entity = value
				If (Not (value) Is Nothing) Then
					value.Faxes.Add(Me)
					Me._ProductID = value.ID
				Else
					Me._ProductID = Nothing
				End If
				Me.SendPropertyChanged("Product")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Status_Fax", Storage:="_Status", ThisKey:="StatusID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property Status() As Status
		Get
			Return Me._Status.Entity
		End Get
		Set
			Dim previousValue As Status = Me._Status.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._Status.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._Status.Entity = Nothing
					previousValue.Faxes.Remove(Me)
				End If
				Me._Status.Entity = value
				If (Not (value) Is Nothing) Then
					value.Faxes.Add(Me)
					Me._StatusID = value.ID
				Else
					Me._StatusID = Nothing
				End If
				Me.SendPropertyChanged("Status")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent) Is Nothing) = false Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent) Is Nothing) = false Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_FaxCommissions(ByVal entity As FaxCommission)
		Me.SendPropertyChanging
		entity.Fax = Me
	End Sub
	
	Private Sub detach_FaxCommissions(ByVal entity As FaxCommission)
		Me.SendPropertyChanging
		entity.Fax = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.aspnet_Roles")>  _
Partial Public Class aspnet_Role
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _RoleId As System.Guid
	
	Private _RoleName As String
	
	Private _aspnet_UsersInRoles As EntitySet(Of aspnet_UsersInRole)
	
	Public Sub New()
		MyBase.New
		Me._aspnet_UsersInRoles = New EntitySet(Of aspnet_UsersInRole)(AddressOf Me.attach_aspnet_UsersInRoles, AddressOf Me.detach_aspnet_UsersInRoles)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RoleId", DbType:="UniqueIdentifier NOT NULL", IsPrimaryKey:=true)>  _
	Public Property RoleId() As System.Guid
		Get
			Return Me._RoleId
		End Get
		Set
			If (Me._RoleId.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._RoleId = value
				Me.SendPropertyChanged("RoleId")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RoleName", DbType:="NVarChar(256) NOT NULL", CanBeNull:=false)>  _
	Public Property RoleName() As String
		Get
			Return Me._RoleName
		End Get
		Set
			If (String.Equals(Me._RoleName, value) = false) Then
				Me.SendPropertyChanging
				Me._RoleName = value
				Me.SendPropertyChanged("RoleName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="aspnet_Role_aspnet_UsersInRole", Storage:="_aspnet_UsersInRoles", ThisKey:="RoleId", OtherKey:="RoleId")>  _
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
		If ((Me.PropertyChangingEvent) Is Nothing) = false Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent) Is Nothing) = false Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_aspnet_UsersInRoles(ByVal entity As aspnet_UsersInRole)
		Me.SendPropertyChanging
		entity.aspnet_Role = Me
	End Sub
	
	Private Sub detach_aspnet_UsersInRoles(ByVal entity As aspnet_UsersInRole)
		Me.SendPropertyChanging
		entity.aspnet_Role = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.aspnet_UsersInRoles")>  _
Partial Public Class aspnet_UsersInRole
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _UserId As System.Guid
	
	Private _RoleId As System.Guid
	
	Private _aspnet_Role As EntityRef(Of aspnet_Role)
	
	Private _aspnet_User As EntityRef(Of aspnet_User)
	
	Public Sub New()
		MyBase.New
		Me._aspnet_Role = CType(Nothing, EntityRef(Of aspnet_Role))
		Me._aspnet_User = CType(Nothing, EntityRef(Of aspnet_User))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserId", DbType:="UniqueIdentifier NOT NULL", IsPrimaryKey:=true)>  _
	Public Property UserId() As System.Guid
		Get
			Return Me._UserId
		End Get
		Set
			If (Me._UserId.Equals(value) = false) Then
				If Me._aspnet_User.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._UserId = value
				Me.SendPropertyChanged("UserId")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RoleId", DbType:="UniqueIdentifier NOT NULL", IsPrimaryKey:=true)>  _
	Public Property RoleId() As System.Guid
		Get
			Return Me._RoleId
		End Get
		Set
			If (Me._RoleId.Equals(value) = false) Then
				If Me._aspnet_Role.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._RoleId = value
				Me.SendPropertyChanged("RoleId")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="aspnet_Role_aspnet_UsersInRole", Storage:="_aspnet_Role", ThisKey:="RoleId", OtherKey:="RoleId", IsForeignKey:=true)>  _
	Public Property aspnet_Role() As aspnet_Role
		Get
			Return Me._aspnet_Role.Entity
		End Get
		Set
			Dim previousValue As aspnet_Role = Me._aspnet_Role.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._aspnet_Role.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._aspnet_Role.Entity = Nothing
					previousValue.aspnet_UsersInRoles.Remove(Me)
				End If
				Me._aspnet_Role.Entity = value
				If (Not (value) Is Nothing) Then
					value.aspnet_UsersInRoles.Add(Me)
					Me._RoleId = value.RoleId
				Else
					Me._RoleId = Nothing
				End If
				Me.SendPropertyChanged("aspnet_Role")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="aspnet_User_aspnet_UsersInRole", Storage:="_aspnet_User", ThisKey:="UserId", OtherKey:="UserId", IsForeignKey:=true)>  _
	Public Property aspnet_User() As aspnet_User
		Get
			Return Me._aspnet_User.Entity
		End Get
		Set
			Dim previousValue As aspnet_User = Me._aspnet_User.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._aspnet_User.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._aspnet_User.Entity = Nothing
					previousValue.aspnet_UsersInRoles.Remove(Me)
				End If
				Me._aspnet_User.Entity = value
				If (Not (value) Is Nothing) Then
					value.aspnet_UsersInRoles.Add(Me)
					Me._UserId = value.UserId
				Else
					Me._UserId = Nothing
				End If
				Me.SendPropertyChanged("aspnet_User")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent) Is Nothing) = false Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent) Is Nothing) = false Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
