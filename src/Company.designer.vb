Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Company")>  _
Public Class Company
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Long
	
	Private _ParentID As System.Nullable(Of Long)
	
	Private _LevelID As System.Nullable(Of Integer)
	
	Private _CompanyTypeID As System.Nullable(Of Integer)
	
	Private _FormatID As System.Nullable(Of Integer)
	
	Private _Name As String
	
	Private _VATNumber As String
	
	Private _IDNumber As String
	
	Private _Phone As String
	
	Private _ContactPerson As String
	
	Private _PostalAddress As String
	
	Private _PhysicalAddress As String
	
	Private _GroupCode As String
	
	Private _IsAgent As System.Nullable(Of Boolean)
	
	Private _IsActive As System.Nullable(Of Boolean)
	
	Private _RequestConfirmation As System.Nullable(Of Boolean)
	
	Private _CreatedBy As String
	
	Private _DateCreated As System.Nullable(Of Date)
	
	Private _UpdatedBy As String
	
	Private _DateUpdated As System.Nullable(Of Date)
	
	Private _Deleted As System.Nullable(Of Boolean)
	
	Private _OutboundConfirmed As System.Nullable(Of Boolean)
	
	Private _URL As String
	
	Private _Skin As String
	
	Private _MaxImportRecords As System.Nullable(Of Integer)
	
	Private _ImportedRecords As System.Nullable(Of Integer)
	
	Private _Target As System.Nullable(Of Long)
	
	Private _Reference As String
	
	Private _Enable087 As System.Nullable(Of Boolean)
	
	Private _MinimumBilling As System.Nullable(Of Decimal)
	
	Private _MinimumBillingCode As String
	
	Private _ServerID As System.Nullable(Of Integer)
	
	Private _SalesPersonID As System.Nullable(Of Integer)
	
	Private _OverrideInbound As System.Nullable(Of Double)
	
	Private _OverrideOutbound As System.Nullable(Of Double)
	
	Private _OverrideInboundCommissionTypeID As System.Nullable(Of Integer)
	
	Private _OverrideOutboundCommissionTypeID As System.Nullable(Of Integer)
	
	Private _EnableCustomUsernames As System.Nullable(Of Boolean)
	
	Private _CompanyFaxes As EntitySet(Of CompanyFax)
	
	Private _CoverPages As EntitySet(Of CoverPage)
	
	Private _Errors As EntitySet(Of [Error])
	
	Private _ReportParameters As EntitySet(Of ReportParameter)
	
	Private _CompanyProductStats As EntitySet(Of CompanyProductStat)
	
	Private _NumberBanks As EntitySet(Of NumberBank)
	
	Private _Numbers As EntitySet(Of Number)
	
	Private _Faxes As EntitySet(Of Fax)
	
	Private _Invitations As EntitySet(Of Invitation)
	
	Private _UserDatas As EntitySet(Of UserData)
	
	Private _Companies As EntitySet(Of Company)
	
	Private _Settings As EntitySet(Of Setting)
	
	Private _StratusRateCards As EntitySet(Of StratusRateCard)
	
	Private _CommissionType As EntityRef(Of CommissionType)
	
	Private _CommissionType1 As EntityRef(Of CommissionType)
	
	Private _Company As EntityRef(Of Company)
	
	Private _CompanyType As EntityRef(Of CompanyType)
	
	Private _Format As EntityRef(Of Format)
	
	Private _Level As EntityRef(Of Level)
	
	Private _SalesPerson As EntityRef(Of SalesPerson)
	
	Private _Server As EntityRef(Of Server)
	
	Public Sub New()
		MyBase.New
		Me._CompanyFaxes = New EntitySet(Of CompanyFax)(AddressOf Me.attach_CompanyFaxes, AddressOf Me.detach_CompanyFaxes)
		Me._CoverPages = New EntitySet(Of CoverPage)(AddressOf Me.attach_CoverPages, AddressOf Me.detach_CoverPages)
		Me._Errors = New EntitySet(Of [Error])(AddressOf Me.attach_Errors, AddressOf Me.detach_Errors)
		Me._ReportParameters = New EntitySet(Of ReportParameter)(AddressOf Me.attach_ReportParameters, AddressOf Me.detach_ReportParameters)
		Me._CompanyProductStats = New EntitySet(Of CompanyProductStat)(AddressOf Me.attach_CompanyProductStats, AddressOf Me.detach_CompanyProductStats)
		Me._NumberBanks = New EntitySet(Of NumberBank)(AddressOf Me.attach_NumberBanks, AddressOf Me.detach_NumberBanks)
		Me._Numbers = New EntitySet(Of Number)(AddressOf Me.attach_Numbers, AddressOf Me.detach_Numbers)
		Me._Faxes = New EntitySet(Of Fax)(AddressOf Me.attach_Faxes, AddressOf Me.detach_Faxes)
		Me._Invitations = New EntitySet(Of Invitation)(AddressOf Me.attach_Invitations, AddressOf Me.detach_Invitations)
		Me._UserDatas = New EntitySet(Of UserData)(AddressOf Me.attach_UserDatas, AddressOf Me.detach_UserDatas)
		Me._Companies = New EntitySet(Of Company)(AddressOf Me.attach_Companies, AddressOf Me.detach_Companies)
		Me._Settings = New EntitySet(Of Setting)(AddressOf Me.attach_Settings, AddressOf Me.detach_Settings)
		Me._StratusRateCards = New EntitySet(Of StratusRateCard)(AddressOf Me.attach_StratusRateCards, AddressOf Me.detach_StratusRateCards)
		Me._CommissionType = Nothing
		Me._CommissionType1 = Nothing
		Me._Company = Nothing
		Me._CompanyType = Nothing
		Me._Format = Nothing
		Me._Level = Nothing
		Me._SalesPerson = Nothing
		Me._Server = Nothing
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParentID", DbType:="BigInt")>  _
	Public Property ParentID() As System.Nullable(Of Long)
		Get
			Return Me._ParentID
		End Get
		Set
			If (Me._ParentID.Equals(value) = false) Then
				If Me._Company.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._ParentID = value
				Me.SendPropertyChanged("ParentID")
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
				If Me._Level.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._LevelID = value
				Me.SendPropertyChanged("LevelID")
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
				If Me._CompanyType.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._CompanyTypeID = value
				Me.SendPropertyChanged("CompanyTypeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FormatID", DbType:="Int")>  _
	Public Property FormatID() As System.Nullable(Of Integer)
		Get
			Return Me._FormatID
		End Get
		Set
			If (Me._FormatID.Equals(value) = false) Then
				If Me._Format.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._FormatID = value
				Me.SendPropertyChanged("FormatID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="VarChar(500)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_VATNumber", DbType:="NVarChar(50)")>  _
	Public Property VATNumber() As String
		Get
			Return Me._VATNumber
		End Get
		Set
			If (String.Equals(Me._VATNumber, value) = false) Then
				Me.SendPropertyChanging
				Me._VATNumber = value
				Me.SendPropertyChanged("VATNumber")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IDNumber", DbType:="NVarChar(50)")>  _
	Public Property IDNumber() As String
		Get
			Return Me._IDNumber
		End Get
		Set
			If (String.Equals(Me._IDNumber, value) = false) Then
				Me.SendPropertyChanging
				Me._IDNumber = value
				Me.SendPropertyChanged("IDNumber")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Phone", DbType:="NVarChar(50)")>  _
	Public Property Phone() As String
		Get
			Return Me._Phone
		End Get
		Set
			If (String.Equals(Me._Phone, value) = false) Then
				Me.SendPropertyChanging
				Me._Phone = value
				Me.SendPropertyChanged("Phone")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ContactPerson", DbType:="NVarChar(500)")>  _
	Public Property ContactPerson() As String
		Get
			Return Me._ContactPerson
		End Get
		Set
			If (String.Equals(Me._ContactPerson, value) = false) Then
				Me.SendPropertyChanging
				Me._ContactPerson = value
				Me.SendPropertyChanged("ContactPerson")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PostalAddress", DbType:="Text", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property PostalAddress() As String
		Get
			Return Me._PostalAddress
		End Get
		Set
			If (String.Equals(Me._PostalAddress, value) = false) Then
				Me.SendPropertyChanging
				Me._PostalAddress = value
				Me.SendPropertyChanged("PostalAddress")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PhysicalAddress", DbType:="Text", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property PhysicalAddress() As String
		Get
			Return Me._PhysicalAddress
		End Get
		Set
			If (String.Equals(Me._PhysicalAddress, value) = false) Then
				Me.SendPropertyChanging
				Me._PhysicalAddress = value
				Me.SendPropertyChanged("PhysicalAddress")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GroupCode", DbType:="NVarChar(500)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsAgent", DbType:="Bit")>  _
	Public Property IsAgent() As System.Nullable(Of Boolean)
		Get
			Return Me._IsAgent
		End Get
		Set
			If (Me._IsAgent.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._IsAgent = value
				Me.SendPropertyChanged("IsAgent")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsActive", DbType:="Bit")>  _
	Public Property IsActive() As System.Nullable(Of Boolean)
		Get
			Return Me._IsActive
		End Get
		Set
			If (Me._IsActive.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._IsActive = value
				Me.SendPropertyChanged("IsActive")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RequestConfirmation", DbType:="Bit")>  _
	Public Property RequestConfirmation() As System.Nullable(Of Boolean)
		Get
			Return Me._RequestConfirmation
		End Get
		Set
			If (Me._RequestConfirmation.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._RequestConfirmation = value
				Me.SendPropertyChanged("RequestConfirmation")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedBy", DbType:="NVarChar(500)")>  _
	Public Property CreatedBy() As String
		Get
			Return Me._CreatedBy
		End Get
		Set
			If (String.Equals(Me._CreatedBy, value) = false) Then
				Me.SendPropertyChanging
				Me._CreatedBy = value
				Me.SendPropertyChanged("CreatedBy")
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
				Me.SendPropertyChanging
				Me._DateCreated = value
				Me.SendPropertyChanged("DateCreated")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UpdatedBy", DbType:="NVarChar(500)")>  _
	Public Property UpdatedBy() As String
		Get
			Return Me._UpdatedBy
		End Get
		Set
			If (String.Equals(Me._UpdatedBy, value) = false) Then
				Me.SendPropertyChanging
				Me._UpdatedBy = value
				Me.SendPropertyChanged("UpdatedBy")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DateUpdated", DbType:="DateTime")>  _
	Public Property DateUpdated() As System.Nullable(Of Date)
		Get
			Return Me._DateUpdated
		End Get
		Set
			If (Me._DateUpdated.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._DateUpdated = value
				Me.SendPropertyChanged("DateUpdated")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Deleted", DbType:="Bit")>  _
	Public Property Deleted() As System.Nullable(Of Boolean)
		Get
			Return Me._Deleted
		End Get
		Set
			If (Me._Deleted.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Deleted = value
				Me.SendPropertyChanged("Deleted")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OutboundConfirmed", DbType:="Bit")>  _
	Public Property OutboundConfirmed() As System.Nullable(Of Boolean)
		Get
			Return Me._OutboundConfirmed
		End Get
		Set
			If (Me._OutboundConfirmed.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._OutboundConfirmed = value
				Me.SendPropertyChanged("OutboundConfirmed")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_URL", DbType:="VarChar(500)")>  _
	Public Property URL() As String
		Get
			Return Me._URL
		End Get
		Set
			If (String.Equals(Me._URL, value) = false) Then
				Me.SendPropertyChanging
				Me._URL = value
				Me.SendPropertyChanged("URL")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Skin", DbType:="VarChar(50)")>  _
	Public Property Skin() As String
		Get
			Return Me._Skin
		End Get
		Set
			If (String.Equals(Me._Skin, value) = false) Then
				Me.SendPropertyChanging
				Me._Skin = value
				Me.SendPropertyChanged("Skin")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxImportRecords", DbType:="Int")>  _
	Public Property MaxImportRecords() As System.Nullable(Of Integer)
		Get
			Return Me._MaxImportRecords
		End Get
		Set
			If (Me._MaxImportRecords.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MaxImportRecords = value
				Me.SendPropertyChanged("MaxImportRecords")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ImportedRecords", DbType:="Int")>  _
	Public Property ImportedRecords() As System.Nullable(Of Integer)
		Get
			Return Me._ImportedRecords
		End Get
		Set
			If (Me._ImportedRecords.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ImportedRecords = value
				Me.SendPropertyChanged("ImportedRecords")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Target", DbType:="BigInt")>  _
	Public Property Target() As System.Nullable(Of Long)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Reference", DbType:="NVarChar(50)")>  _
	Public Property Reference() As String
		Get
			Return Me._Reference
		End Get
		Set
			If (String.Equals(Me._Reference, value) = false) Then
				Me.SendPropertyChanging
				Me._Reference = value
				Me.SendPropertyChanged("Reference")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Enable087", DbType:="Bit")>  _
	Public Property Enable087() As System.Nullable(Of Boolean)
		Get
			Return Me._Enable087
		End Get
		Set
			If (Me._Enable087.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Enable087 = value
				Me.SendPropertyChanged("Enable087")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MinimumBilling", DbType:="Money")>  _
	Public Property MinimumBilling() As System.Nullable(Of Decimal)
		Get
			Return Me._MinimumBilling
		End Get
		Set
			If (Me._MinimumBilling.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MinimumBilling = value
				Me.SendPropertyChanged("MinimumBilling")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MinimumBillingCode", DbType:="NVarChar(50)")>  _
	Public Property MinimumBillingCode() As String
		Get
			Return Me._MinimumBillingCode
		End Get
		Set
			If (String.Equals(Me._MinimumBillingCode, value) = false) Then
				Me.SendPropertyChanging
				Me._MinimumBillingCode = value
				Me.SendPropertyChanged("MinimumBillingCode")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ServerID", DbType:="Int")>  _
	Public Property ServerID() As System.Nullable(Of Integer)
		Get
			Return Me._ServerID
		End Get
		Set
			If (Me._ServerID.Equals(value) = false) Then
				If Me._Server.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._ServerID = value
				Me.SendPropertyChanged("ServerID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SalesPersonID", DbType:="Int")>  _
	Public Property SalesPersonID() As System.Nullable(Of Integer)
		Get
			Return Me._SalesPersonID
		End Get
		Set
			If (Me._SalesPersonID.Equals(value) = false) Then
				If Me._SalesPerson.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._SalesPersonID = value
				Me.SendPropertyChanged("SalesPersonID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OverrideInbound", DbType:="Float")>  _
	Public Property OverrideInbound() As System.Nullable(Of Double)
		Get
			Return Me._OverrideInbound
		End Get
		Set
			If (Me._OverrideInbound.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._OverrideInbound = value
				Me.SendPropertyChanged("OverrideInbound")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OverrideOutbound", DbType:="Float")>  _
	Public Property OverrideOutbound() As System.Nullable(Of Double)
		Get
			Return Me._OverrideOutbound
		End Get
		Set
			If (Me._OverrideOutbound.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._OverrideOutbound = value
				Me.SendPropertyChanged("OverrideOutbound")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OverrideInboundCommissionTypeID", DbType:="Int")>  _
	Public Property OverrideInboundCommissionTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._OverrideInboundCommissionTypeID
		End Get
		Set
			If (Me._OverrideInboundCommissionTypeID.Equals(value) = false) Then
				If Me._CommissionType.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._OverrideInboundCommissionTypeID = value
				Me.SendPropertyChanged("OverrideInboundCommissionTypeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OverrideOutboundCommissionTypeID", DbType:="Int")>  _
	Public Property OverrideOutboundCommissionTypeID() As System.Nullable(Of Integer)
		Get
			Return Me._OverrideOutboundCommissionTypeID
		End Get
		Set
			If (Me._OverrideOutboundCommissionTypeID.Equals(value) = false) Then
				If Me._CommissionType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._OverrideOutboundCommissionTypeID = value
				Me.SendPropertyChanged("OverrideOutboundCommissionTypeID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EnableCustomUsernames", DbType:="Bit")>  _
	Public Property EnableCustomUsernames() As System.Nullable(Of Boolean)
		Get
			Return Me._EnableCustomUsernames
		End Get
		Set
			If (Me._EnableCustomUsernames.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._EnableCustomUsernames = value
				Me.SendPropertyChanged("EnableCustomUsernames")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Company_CompanyFax", Storage:="_CompanyFaxes", ThisKey:="ID", OtherKey:="CompanyID")>  _
	Public Property CompanyFaxes() As EntitySet(Of CompanyFax)
		Get
			Return Me._CompanyFaxes
		End Get
		Set
			Me._CompanyFaxes.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Company_CoverPage", Storage:="_CoverPages", ThisKey:="ID", OtherKey:="CompanyID")>  _
	Public Property CoverPages() As EntitySet(Of CoverPage)
		Get
			Return Me._CoverPages
		End Get
		Set
			Me._CoverPages.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Company_Error", Storage:="_Errors", ThisKey:="ID", OtherKey:="CompanyID")>  _
	Public Property Errors() As EntitySet(Of [Error])
		Get
			Return Me._Errors
		End Get
		Set
			Me._Errors.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Company_ReportParameter", Storage:="_ReportParameters", ThisKey:="ID", OtherKey:="CompanyID")>  _
	Public Property ReportParameters() As EntitySet(Of ReportParameter)
		Get
			Return Me._ReportParameters
		End Get
		Set
			Me._ReportParameters.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Company_CompanyProductStat", Storage:="_CompanyProductStats", ThisKey:="ID", OtherKey:="CompanyID")>  _
	Public Property CompanyProductStats() As EntitySet(Of CompanyProductStat)
		Get
			Return Me._CompanyProductStats
		End Get
		Set
			Me._CompanyProductStats.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Company_NumberBank", Storage:="_NumberBanks", ThisKey:="ID", OtherKey:="CompanyID")>  _
	Public Property NumberBanks() As EntitySet(Of NumberBank)
		Get
			Return Me._NumberBanks
		End Get
		Set
			Me._NumberBanks.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Company_Number", Storage:="_Numbers", ThisKey:="ID", OtherKey:="CompanyID")>  _
	Public Property Numbers() As EntitySet(Of Number)
		Get
			Return Me._Numbers
		End Get
		Set
			Me._Numbers.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Company_Fax", Storage:="_Faxes", ThisKey:="ID", OtherKey:="CompanyID")>  _
	Public Property Faxes() As EntitySet(Of Fax)
		Get
			Return Me._Faxes
		End Get
		Set
			Me._Faxes.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Company_Invitation", Storage:="_Invitations", ThisKey:="ID", OtherKey:="companyID")>  _
	Public Property Invitations() As EntitySet(Of Invitation)
		Get
			Return Me._Invitations
		End Get
		Set
			Me._Invitations.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Company_UserData", Storage:="_UserDatas", ThisKey:="ID", OtherKey:="CompanyID")>  _
	Public Property UserDatas() As EntitySet(Of UserData)
		Get
			Return Me._UserDatas
		End Get
		Set
			Me._UserDatas.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Company_Company", Storage:="_Companies", ThisKey:="ID", OtherKey:="ParentID")>  _
	Public Property Companies() As EntitySet(Of Company)
		Get
			Return Me._Companies
		End Get
		Set
			Me._Companies.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Company_Setting", Storage:="_Settings", ThisKey:="ID", OtherKey:="CompanyID")>  _
	Public Property Settings() As EntitySet(Of Setting)
		Get
			Return Me._Settings
		End Get
		Set
			Me._Settings.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Company_StratusRateCard", Storage:="_StratusRateCards", ThisKey:="ID", OtherKey:="CompanyID")>  _
	Public Property StratusRateCards() As EntitySet(Of StratusRateCard)
		Get
			Return Me._StratusRateCards
		End Get
		Set
			Me._StratusRateCards.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="CommissionType_Company", Storage:="_CommissionType", ThisKey:="OverrideInboundCommissionTypeID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property CommissionType() As CommissionType
		Get
			Return Me._CommissionType.Entity
		End Get
		Set
			Dim previousValue As CommissionType = Me._CommissionType.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._CommissionType.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._CommissionType.Entity = Nothing
					previousValue.Companies.Remove(Me)
				End If
				Me._CommissionType.Entity = value
				If (Not (value) Is Nothing) Then
					value.Companies.Add(Me)
					Me._OverrideInboundCommissionTypeID = value.ID
				Else
					Me._OverrideInboundCommissionTypeID = Nothing
				End If
				Me.SendPropertyChanged("CommissionType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="CommissionType_Company1", Storage:="_CommissionType1", ThisKey:="OverrideOutboundCommissionTypeID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property CommissionType1() As CommissionType
		Get
			Return Me._CommissionType1.Entity
		End Get
		Set
			Dim previousValue As CommissionType = Me._CommissionType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._CommissionType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._CommissionType1.Entity = Nothing
					previousValue.Companies1.Remove(Me)
				End If
				Me._CommissionType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.Companies1.Add(Me)
					Me._OverrideOutboundCommissionTypeID = value.ID
				Else
					Me._OverrideOutboundCommissionTypeID = Nothing
				End If
				Me.SendPropertyChanged("CommissionType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Company_Company", Storage:="_Company", ThisKey:="ParentID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ParentCompany() As Company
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
					previousValue.Companies.Remove(Me)
				End If
				Me._Company.Entity = value
				If (Not (value) Is Nothing) Then
					value.Companies.Add(Me)
					Me._ParentID = value.ID
				Else
					Me._ParentID = Nothing
				End If
				Me.SendPropertyChanged("ParentCompany")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="CompanyType_Company", Storage:="_CompanyType", ThisKey:="CompanyTypeID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property CompanyType() As CompanyType
		Get
			Return Me._CompanyType.Entity
		End Get
		Set
			Dim previousValue As CompanyType = Me._CompanyType.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._CompanyType.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._CompanyType.Entity = Nothing
					previousValue.Companies.Remove(Me)
				End If
				Me._CompanyType.Entity = value
				If (Not (value) Is Nothing) Then
					value.Companies.Add(Me)
					Me._CompanyTypeID = value.ID
				Else
					Me._CompanyTypeID = Nothing
				End If
				Me.SendPropertyChanged("CompanyType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Format_Company", Storage:="_Format", ThisKey:="FormatID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property Format() As Format
		Get
			Return Me._Format.Entity
		End Get
		Set
			Dim previousValue As Format = Me._Format.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._Format.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._Format.Entity = Nothing
					previousValue.Companies.Remove(Me)
				End If
				Me._Format.Entity = value
				If (Not (value) Is Nothing) Then
					value.Companies.Add(Me)
					Me._FormatID = value.ID
				Else
					Me._FormatID = Nothing
				End If
				Me.SendPropertyChanged("Format")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Level_Company", Storage:="_Level", ThisKey:="LevelID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property Level() As Level
		Get
			Return Me._Level.Entity
		End Get
		Set
			Dim previousValue As Level = Me._Level.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._Level.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._Level.Entity = Nothing
					previousValue.Companies.Remove(Me)
				End If
				Me._Level.Entity = value
				If (Not (value) Is Nothing) Then
					value.Companies.Add(Me)
					Me._LevelID = value.ID
				Else
					Me._LevelID = Nothing
				End If
				Me.SendPropertyChanged("Level")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="SalesPerson_Company", Storage:="_SalesPerson", ThisKey:="SalesPersonID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property SalesPerson() As SalesPerson
		Get
			Return Me._SalesPerson.Entity
		End Get
		Set
			Dim previousValue As SalesPerson = Me._SalesPerson.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._SalesPerson.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._SalesPerson.Entity = Nothing
					previousValue.Companies.Remove(Me)
				End If
				Me._SalesPerson.Entity = value
				If (Not (value) Is Nothing) Then
					value.Companies.Add(Me)
					Me._SalesPersonID = value.ID
				Else
					Me._SalesPersonID = Nothing
				End If
				Me.SendPropertyChanged("SalesPerson")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Server_Company", Storage:="_Server", ThisKey:="ServerID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property Server() As Server
		Get
			Return Me._Server.Entity
		End Get
		Set
			Dim previousValue As Server = Me._Server.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._Server.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._Server.Entity = Nothing
					previousValue.Companies.Remove(Me)
				End If
				Me._Server.Entity = value
				If (Not (value) Is Nothing) Then
					value.Companies.Add(Me)
					Me._ServerID = value.ID
				Else
					Me._ServerID = Nothing
				End If
				Me.SendPropertyChanged("Server")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_CompanyFaxes(ByVal entity As CompanyFax)
		Me.SendPropertyChanging
		entity.Company = Me
	End Sub
	
	Private Sub detach_CompanyFaxes(ByVal entity As CompanyFax)
		Me.SendPropertyChanging
		entity.Company = Nothing
	End Sub
	
	Private Sub attach_CoverPages(ByVal entity As CoverPage)
		Me.SendPropertyChanging
		entity.Company = Me
	End Sub
	
	Private Sub detach_CoverPages(ByVal entity As CoverPage)
		Me.SendPropertyChanging
		entity.Company = Nothing
	End Sub
	
	Private Sub attach_Errors(ByVal entity As [Error])
		Me.SendPropertyChanging
		entity.Company = Me
	End Sub
	
	Private Sub detach_Errors(ByVal entity As [Error])
		Me.SendPropertyChanging
		entity.Company = Nothing
	End Sub
	
	Private Sub attach_ReportParameters(ByVal entity As ReportParameter)
		Me.SendPropertyChanging
		entity.Company = Me
	End Sub
	
	Private Sub detach_ReportParameters(ByVal entity As ReportParameter)
		Me.SendPropertyChanging
		entity.Company = Nothing
	End Sub
	
	Private Sub attach_CompanyProductStats(ByVal entity As CompanyProductStat)
		Me.SendPropertyChanging
		entity.Company = Me
	End Sub
	
	Private Sub detach_CompanyProductStats(ByVal entity As CompanyProductStat)
		Me.SendPropertyChanging
		entity.Company = Nothing
	End Sub
	
	Private Sub attach_NumberBanks(ByVal entity As NumberBank)
		Me.SendPropertyChanging
		entity.Company = Me
	End Sub
	
	Private Sub detach_NumberBanks(ByVal entity As NumberBank)
		Me.SendPropertyChanging
		entity.Company = Nothing
	End Sub
	
	Private Sub attach_Numbers(ByVal entity As Number)
		Me.SendPropertyChanging
		entity.Company = Me
	End Sub
	
	Private Sub detach_Numbers(ByVal entity As Number)
		Me.SendPropertyChanging
		entity.Company = Nothing
	End Sub
	
	Private Sub attach_Faxes(ByVal entity As Fax)
		Me.SendPropertyChanging
		entity.Company = Me
	End Sub
	
	Private Sub detach_Faxes(ByVal entity As Fax)
		Me.SendPropertyChanging
		entity.Company = Nothing
	End Sub
	
	Private Sub attach_Invitations(ByVal entity As Invitation)
		Me.SendPropertyChanging
		entity.Company = Me
	End Sub
	
	Private Sub detach_Invitations(ByVal entity As Invitation)
		Me.SendPropertyChanging
		entity.Company = Nothing
	End Sub
	
	Private Sub attach_UserDatas(ByVal entity As UserData)
		Me.SendPropertyChanging
		entity.Company = Me
	End Sub
	
	Private Sub detach_UserDatas(ByVal entity As UserData)
		Me.SendPropertyChanging
		entity.Company = Nothing
	End Sub
	
	Private Sub attach_Companies(ByVal entity As Company)
		Me.SendPropertyChanging
		entity.ParentCompany = Me
	End Sub
	
	Private Sub detach_Companies(ByVal entity As Company)
		Me.SendPropertyChanging
		entity.ParentCompany = Nothing
	End Sub
	
	Private Sub attach_Settings(ByVal entity As Setting)
		Me.SendPropertyChanging
		entity.Company = Me
	End Sub
	
	Private Sub detach_Settings(ByVal entity As Setting)
		Me.SendPropertyChanging
		entity.Company = Nothing
	End Sub
	
	Private Sub attach_StratusRateCards(ByVal entity As StratusRateCard)
		Me.SendPropertyChanging
		entity.Company = Me
	End Sub
	
	Private Sub detach_StratusRateCards(ByVal entity As StratusRateCard)
		Me.SendPropertyChanging
		entity.Company = Nothing
	End Sub
End Class
