<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Settings_Global")>  _
Public Class Settings_Global
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Long
	
	Private _TimerInterval As Long
	
	Private _DefaultCompanyID As Long
	
	Private _RightFaxDBNAme As String
	
	Private _RightFaxServerIP As String
	
	Private _FromEmail As String
	
	Private _EmailUsername As String
	
	Private _EmailPassword As String
	
	Private _EmailServer As String
	
	Private _DefaultRouteType As String
	
	Private _InboundGroupcode As String
	
	Private _AccountsDeptEmail As String
	
	Private _BulkFaxRecipients As String
	
	Private _BulkFaxFromEmail As String
	
	Private _SendInvitationsToAdministrator As Boolean
	
	Private _EnableNumberBankSelection As Boolean
	
	Private _EnableUsername As Boolean
	
	Private _EnableBilling As Boolean
	
	Private _SendEmails As Boolean
	
	Private _EnableNumberBank As Boolean
	
	Private _EnableProvisionImmediately As Boolean
	
	Private _Corporate As Boolean
	
	Private _InvitationExpiryDays As Long
	
	Private _LimitGroupCodes As Boolean
	
	Private _BaseURL As String
	
	Private _API_URL As String
	
	Private _PolicyURL As String
	
	Private _ReportFileSizeLimit As Long
	
	Private _ReleaseNotesPath As String
	
	Private _ManualsPath As String
	
	Private _OffineExcelPath As String
	
	Private _ReportFilesPath As String
	
	Private _ApplicationDBName As String
	
	Private _ADusername As String
	
	Private _ADDomainString As String
	
	Private _ADPass As String
	
	Private _UseLotusEmailServer As Boolean
	
	Private _LotusNotesDatabase As String
	
	Private _LotusSyntax As String
	
	Private _Callback_url As String
	
	Private _ContactSubject As String
	
	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="BigInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TimerInterval", DbType:="BigInt NOT NULL")>  _
	Public Property TimerInterval() As Long
		Get
			Return Me._TimerInterval
		End Get
		Set
			If ((Me._TimerInterval = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._TimerInterval = value
				Me.SendPropertyChanged("TimerInterval")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DefaultCompanyID", DbType:="BigInt NOT NULL")>  _
	Public Property DefaultCompanyID() As Long
		Get
			Return Me._DefaultCompanyID
		End Get
		Set
			If ((Me._DefaultCompanyID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._DefaultCompanyID = value
				Me.SendPropertyChanged("DefaultCompanyID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RightFaxDBNAme", DbType:="NVarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property RightFaxDBNAme() As String
		Get
			Return Me._RightFaxDBNAme
		End Get
		Set
			If (String.Equals(Me._RightFaxDBNAme, value) = false) Then
				Me.SendPropertyChanging
				Me._RightFaxDBNAme = value
				Me.SendPropertyChanged("RightFaxDBNAme")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RightFaxServerIP", DbType:="NVarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property RightFaxServerIP() As String
		Get
			Return Me._RightFaxServerIP
		End Get
		Set
			If (String.Equals(Me._RightFaxServerIP, value) = false) Then
				Me.SendPropertyChanging
				Me._RightFaxServerIP = value
				Me.SendPropertyChanged("RightFaxServerIP")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromEmail", DbType:="NVarChar(100) NOT NULL", CanBeNull:=false)>  _
	Public Property FromEmail() As String
		Get
			Return Me._FromEmail
		End Get
		Set
			If (String.Equals(Me._FromEmail, value) = false) Then
				Me.SendPropertyChanging
				Me._FromEmail = value
				Me.SendPropertyChanged("FromEmail")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EmailUsername", DbType:="NVarChar(100) NOT NULL", CanBeNull:=false)>  _
	Public Property EmailUsername() As String
		Get
			Return Me._EmailUsername
		End Get
		Set
			If (String.Equals(Me._EmailUsername, value) = false) Then
				Me.SendPropertyChanging
				Me._EmailUsername = value
				Me.SendPropertyChanged("EmailUsername")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EmailPassword", DbType:="NVarChar(100) NOT NULL", CanBeNull:=false)>  _
	Public Property EmailPassword() As String
		Get
			Return Me._EmailPassword
		End Get
		Set
			If (String.Equals(Me._EmailPassword, value) = false) Then
				Me.SendPropertyChanging
				Me._EmailPassword = value
				Me.SendPropertyChanged("EmailPassword")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EmailServer", DbType:="NVarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property EmailServer() As String
		Get
			Return Me._EmailServer
		End Get
		Set
			If (String.Equals(Me._EmailServer, value) = false) Then
				Me.SendPropertyChanging
				Me._EmailServer = value
				Me.SendPropertyChanged("EmailServer")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DefaultRouteType", DbType:="NVarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property DefaultRouteType() As String
		Get
			Return Me._DefaultRouteType
		End Get
		Set
			If (String.Equals(Me._DefaultRouteType, value) = false) Then
				Me.SendPropertyChanging
				Me._DefaultRouteType = value
				Me.SendPropertyChanged("DefaultRouteType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_InboundGroupcode", DbType:="NVarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property InboundGroupcode() As String
		Get
			Return Me._InboundGroupcode
		End Get
		Set
			If (String.Equals(Me._InboundGroupcode, value) = false) Then
				Me.SendPropertyChanging
				Me._InboundGroupcode = value
				Me.SendPropertyChanged("InboundGroupcode")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AccountsDeptEmail", DbType:="NVarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property AccountsDeptEmail() As String
		Get
			Return Me._AccountsDeptEmail
		End Get
		Set
			If (String.Equals(Me._AccountsDeptEmail, value) = false) Then
				Me.SendPropertyChanging
				Me._AccountsDeptEmail = value
				Me.SendPropertyChanged("AccountsDeptEmail")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BulkFaxRecipients", DbType:="NVarChar(100) NOT NULL", CanBeNull:=false)>  _
	Public Property BulkFaxRecipients() As String
		Get
			Return Me._BulkFaxRecipients
		End Get
		Set
			If (String.Equals(Me._BulkFaxRecipients, value) = false) Then
				Me.SendPropertyChanging
				Me._BulkFaxRecipients = value
				Me.SendPropertyChanged("BulkFaxRecipients")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BulkFaxFromEmail", DbType:="NVarChar(100) NOT NULL", CanBeNull:=false)>  _
	Public Property BulkFaxFromEmail() As String
		Get
			Return Me._BulkFaxFromEmail
		End Get
		Set
			If (String.Equals(Me._BulkFaxFromEmail, value) = false) Then
				Me.SendPropertyChanging
				Me._BulkFaxFromEmail = value
				Me.SendPropertyChanged("BulkFaxFromEmail")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SendInvitationsToAdministrator", DbType:="Bit NOT NULL")>  _
	Public Property SendInvitationsToAdministrator() As Boolean
		Get
			Return Me._SendInvitationsToAdministrator
		End Get
		Set
			If ((Me._SendInvitationsToAdministrator = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._SendInvitationsToAdministrator = value
				Me.SendPropertyChanged("SendInvitationsToAdministrator")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EnableNumberBankSelection", DbType:="Bit NOT NULL")>  _
	Public Property EnableNumberBankSelection() As Boolean
		Get
			Return Me._EnableNumberBankSelection
		End Get
		Set
			If ((Me._EnableNumberBankSelection = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._EnableNumberBankSelection = value
				Me.SendPropertyChanged("EnableNumberBankSelection")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EnableUsername", DbType:="Bit NOT NULL")>  _
	Public Property EnableUsername() As Boolean
		Get
			Return Me._EnableUsername
		End Get
		Set
			If ((Me._EnableUsername = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._EnableUsername = value
				Me.SendPropertyChanged("EnableUsername")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EnableBilling", DbType:="Bit NOT NULL")>  _
	Public Property EnableBilling() As Boolean
		Get
			Return Me._EnableBilling
		End Get
		Set
			If ((Me._EnableBilling = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._EnableBilling = value
				Me.SendPropertyChanged("EnableBilling")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SendEmails", DbType:="Bit NOT NULL")>  _
	Public Property SendEmails() As Boolean
		Get
			Return Me._SendEmails
		End Get
		Set
			If ((Me._SendEmails = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._SendEmails = value
				Me.SendPropertyChanged("SendEmails")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EnableNumberBank", DbType:="Bit NOT NULL")>  _
	Public Property EnableNumberBank() As Boolean
		Get
			Return Me._EnableNumberBank
		End Get
		Set
			If ((Me._EnableNumberBank = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._EnableNumberBank = value
				Me.SendPropertyChanged("EnableNumberBank")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EnableProvisionImmediately", DbType:="Bit NOT NULL")>  _
	Public Property EnableProvisionImmediately() As Boolean
		Get
			Return Me._EnableProvisionImmediately
		End Get
		Set
			If ((Me._EnableProvisionImmediately = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._EnableProvisionImmediately = value
				Me.SendPropertyChanged("EnableProvisionImmediately")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Corporate", DbType:="Bit NOT NULL")>  _
	Public Property Corporate() As Boolean
		Get
			Return Me._Corporate
		End Get
		Set
			If ((Me._Corporate = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Corporate = value
				Me.SendPropertyChanged("Corporate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_InvitationExpiryDays", DbType:="BigInt NOT NULL")>  _
	Public Property InvitationExpiryDays() As Long
		Get
			Return Me._InvitationExpiryDays
		End Get
		Set
			If ((Me._InvitationExpiryDays = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._InvitationExpiryDays = value
				Me.SendPropertyChanged("InvitationExpiryDays")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LimitGroupCodes", DbType:="Bit NOT NULL")>  _
	Public Property LimitGroupCodes() As Boolean
		Get
			Return Me._LimitGroupCodes
		End Get
		Set
			If ((Me._LimitGroupCodes = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._LimitGroupCodes = value
				Me.SendPropertyChanged("LimitGroupCodes")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BaseURL", DbType:="NVarChar(100) NOT NULL", CanBeNull:=false)>  _
	Public Property BaseURL() As String
		Get
			Return Me._BaseURL
		End Get
		Set
			If (String.Equals(Me._BaseURL, value) = false) Then
				Me.SendPropertyChanging
				Me._BaseURL = value
				Me.SendPropertyChanged("BaseURL")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_API_URL", DbType:="NVarChar(80) NOT NULL", CanBeNull:=false)>  _
	Public Property API_URL() As String
		Get
			Return Me._API_URL
		End Get
		Set
			If (String.Equals(Me._API_URL, value) = false) Then
				Me.SendPropertyChanging
				Me._API_URL = value
				Me.SendPropertyChanged("API_URL")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PolicyURL", DbType:="NVarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property PolicyURL() As String
		Get
			Return Me._PolicyURL
		End Get
		Set
			If (String.Equals(Me._PolicyURL, value) = false) Then
				Me.SendPropertyChanging
				Me._PolicyURL = value
				Me.SendPropertyChanged("PolicyURL")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ReportFileSizeLimit", DbType:="BigInt NOT NULL")>  _
	Public Property ReportFileSizeLimit() As Long
		Get
			Return Me._ReportFileSizeLimit
		End Get
		Set
			If ((Me._ReportFileSizeLimit = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ReportFileSizeLimit = value
				Me.SendPropertyChanged("ReportFileSizeLimit")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ReleaseNotesPath", DbType:="NVarChar(150) NOT NULL", CanBeNull:=false)>  _
	Public Property ReleaseNotesPath() As String
		Get
			Return Me._ReleaseNotesPath
		End Get
		Set
			If (String.Equals(Me._ReleaseNotesPath, value) = false) Then
				Me.SendPropertyChanging
				Me._ReleaseNotesPath = value
				Me.SendPropertyChanged("ReleaseNotesPath")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ManualsPath", DbType:="NVarChar(200) NOT NULL", CanBeNull:=false)>  _
	Public Property ManualsPath() As String
		Get
			Return Me._ManualsPath
		End Get
		Set
			If (String.Equals(Me._ManualsPath, value) = false) Then
				Me.SendPropertyChanging
				Me._ManualsPath = value
				Me.SendPropertyChanged("ManualsPath")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OffineExcelPath", DbType:="NVarChar(200) NOT NULL", CanBeNull:=false)>  _
	Public Property OffineExcelPath() As String
		Get
			Return Me._OffineExcelPath
		End Get
		Set
			If (String.Equals(Me._OffineExcelPath, value) = false) Then
				Me.SendPropertyChanging
				Me._OffineExcelPath = value
				Me.SendPropertyChanged("OffineExcelPath")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ReportFilesPath", DbType:="NVarChar(200) NOT NULL", CanBeNull:=false)>  _
	Public Property ReportFilesPath() As String
		Get
			Return Me._ReportFilesPath
		End Get
		Set
			If (String.Equals(Me._ReportFilesPath, value) = false) Then
				Me.SendPropertyChanging
				Me._ReportFilesPath = value
				Me.SendPropertyChanged("ReportFilesPath")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ApplicationDBName", DbType:="NVarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property ApplicationDBName() As String
		Get
			Return Me._ApplicationDBName
		End Get
		Set
			If (String.Equals(Me._ApplicationDBName, value) = false) Then
				Me.SendPropertyChanging
				Me._ApplicationDBName = value
				Me.SendPropertyChanged("ApplicationDBName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ADusername", DbType:="NVarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property ADusername() As String
		Get
			Return Me._ADusername
		End Get
		Set
			If (String.Equals(Me._ADusername, value) = false) Then
				Me.SendPropertyChanging
				Me._ADusername = value
				Me.SendPropertyChanged("ADusername")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ADDomainString", DbType:="NVarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property ADDomainString() As String
		Get
			Return Me._ADDomainString
		End Get
		Set
			If (String.Equals(Me._ADDomainString, value) = false) Then
				Me.SendPropertyChanging
				Me._ADDomainString = value
				Me.SendPropertyChanged("ADDomainString")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ADPass", DbType:="NVarChar(100) NOT NULL", CanBeNull:=false)>  _
	Public Property ADPass() As String
		Get
			Return Me._ADPass
		End Get
		Set
			If (String.Equals(Me._ADPass, value) = false) Then
				Me.SendPropertyChanging
				Me._ADPass = value
				Me.SendPropertyChanged("ADPass")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UseLotusEmailServer", DbType:="Bit NOT NULL")>  _
	Public Property UseLotusEmailServer() As Boolean
		Get
			Return Me._UseLotusEmailServer
		End Get
		Set
			If ((Me._UseLotusEmailServer = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._UseLotusEmailServer = value
				Me.SendPropertyChanged("UseLotusEmailServer")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LotusNotesDatabase", DbType:="NVarChar(100) NOT NULL", CanBeNull:=false)>  _
	Public Property LotusNotesDatabase() As String
		Get
			Return Me._LotusNotesDatabase
		End Get
		Set
			If (String.Equals(Me._LotusNotesDatabase, value) = false) Then
				Me.SendPropertyChanging
				Me._LotusNotesDatabase = value
				Me.SendPropertyChanged("LotusNotesDatabase")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LotusSyntax", DbType:="NVarChar(50) NOT NULL", CanBeNull:=false)>  _
	Public Property LotusSyntax() As String
		Get
			Return Me._LotusSyntax
		End Get
		Set
			If (String.Equals(Me._LotusSyntax, value) = false) Then
				Me.SendPropertyChanging
				Me._LotusSyntax = value
				Me.SendPropertyChanged("LotusSyntax")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Callback_url", DbType:="NVarChar(250)")>  _
	Public Property Callback_url() As String
		Get
			Return Me._Callback_url
		End Get
		Set
			If (String.Equals(Me._Callback_url, value) = false) Then
				Me.SendPropertyChanging
				Me._Callback_url = value
				Me.SendPropertyChanged("Callback_url")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ContactSubject", DbType:="NVarChar(50)")>  _
	Public Property ContactSubject() As String
		Get
			Return Me._ContactSubject
		End Get
		Set
			If (String.Equals(Me._ContactSubject, value) = false) Then
				Me.SendPropertyChanging
				Me._ContactSubject = value
				Me.SendPropertyChanged("ContactSubject")
			End If
		End Set
	End Property
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
       Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
           If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                       = True) Then
               RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
           End If
       End Sub
   End Class

   Public Class GetMinutesAndCommissionByCompanyAndProductResult
       Private _Column1 As System.Nullable(Of Integer)

       Private _Column2 As System.Nullable(Of Decimal)

       Public Sub New()
           MyBase.New()
       End Sub

       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Column1", DbType:="Int")> _
       Public Property Column1() As System.Nullable(Of Integer)
           Get
               Return Me._Column1
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._Column1.Equals(value) = False) Then
                   Me._Column1 = value
               End If
           End Set
       End Property

       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Column2", DbType:="Money")> _
       Public Property Column2() As System.Nullable(Of Decimal)
           Get
               Return Me._Column2
           End Get
           Set(ByVal value As System.Nullable(Of Decimal))
               If (Me._Column2.Equals(value) = False) Then
                   Me._Column2 = value
               End If
           End Set
       End Property
   End Class

   Public Class GetAllInactiveUsersByCompanyResult
       Private _UserID As System.Nullable(Of System.Guid)

       Private _Firstname As String

       Private _Surname As String

       Private _Reference As String

       Private _Fax As String

       Private _Phone As String

       Private _CreatedBy As String

       Private _UpdatedBy As String

       Private _DateUpdated As String

       Private _CreateDate As Date

       Private _CompanyID As System.Nullable(Of Long)

       Private _FormatID As System.Nullable(Of Integer)

       Private _Deleted As System.Nullable(Of Boolean)

       Private _SendLoginDetails As System.Nullable(Of Boolean)

       Private _NumberBank As String

       Private _Username As String

       Private _password As String

       Private _Name As String

       Private _Email As String

       Public Sub New()
           MyBase.New()
       End Sub

       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserID", DbType:="UniqueIdentifier")> _
       Public Property UserID() As System.Nullable(Of System.Guid)
           Get
               Return Me._UserID
           End Get
           Set(ByVal value As System.Nullable(Of System.Guid))
               If (Me._UserID.Equals(value) = False) Then
                   Me._UserID = value
               End If
           End Set
       End Property

       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Firstname", DbType:="NVarChar(500)")> _
       Public Property Firstname() As String
           Get
               Return Me._Firstname
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._Firstname, value) = False) Then
                   Me._Firstname = value
               End If
           End Set
       End Property

       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Surname", DbType:="NVarChar(500)")> _
       Public Property Surname() As String
           Get
               Return Me._Surname
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._Surname, value) = False) Then
                   Me._Surname = value
               End If
           End Set
       End Property

       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Reference", DbType:="NVarChar(50)")> _
       Public Property Reference() As String
           Get
               Return Me._Reference
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._Reference, value) = False) Then
                   Me._Reference = value
               End If
           End Set
       End Property

       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fax", DbType:="NVarChar(500)")> _
       Public Property Fax() As String
           Get
               Return Me._Fax
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._Fax, value) = False) Then
                   Me._Fax = value
               End If
           End Set
       End Property

       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Phone", DbType:="NVarChar(50)")> _
       Public Property Phone() As String
           Get
               Return Me._Phone
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._Phone, value) = False) Then
                   Me._Phone = value
               End If
           End Set
       End Property

       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedBy", DbType:="NVarChar(50)")> _
       Public Property CreatedBy() As String
           Get
               Return Me._CreatedBy
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._CreatedBy, value) = False) Then
                   Me._CreatedBy = value
               End If
           End Set
       End Property

       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UpdatedBy", DbType:="NVarChar(50)")> _
       Public Property UpdatedBy() As String
           Get
               Return Me._UpdatedBy
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._UpdatedBy, value) = False) Then
                   Me._UpdatedBy = value
               End If
           End Set
       End Property

       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DateUpdated", DbType:="NVarChar(50)")> _
       Public Property DateUpdated() As String
           Get
               Return Me._DateUpdated
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._DateUpdated, value) = False) Then
                   Me._DateUpdated = value
               End If
           End Set
       End Property

       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateDate", DbType:="DateTime NOT NULL")> _
       Public Property CreateDate() As Date
           Get
               Return Me._CreateDate
           End Get
           Set(ByVal value As Date)
               If (Date.Compare(Me._CreateDate, value) <> 0) Then
                   Me._CreateDate = value
               End If
           End Set
       End Property

       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CompanyID", DbType:="BigInt")> _
       Public Property CompanyID() As System.Nullable(Of Long)
           Get
               Return Me._CompanyID
           End Get
           Set(ByVal value As System.Nullable(Of Long))
               If (Me._CompanyID.Equals(value) = False) Then
                   Me._CompanyID = value
               End If
           End Set
       End Property

       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FormatID", DbType:="Int")> _
       Public Property FormatID() As System.Nullable(Of Integer)
           Get
               Return Me._FormatID
           End Get
           Set(ByVal value As System.Nullable(Of Integer))
               If (Me._FormatID.Equals(value) = False) Then
                   Me._FormatID = value
               End If
           End Set
       End Property

       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Deleted", DbType:="Bit")> _
       Public Property Deleted() As System.Nullable(Of Boolean)
           Get
               Return Me._Deleted
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._Deleted.Equals(value) = False) Then
                   Me._Deleted = value
               End If
           End Set
       End Property

       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SendLoginDetails", DbType:="Bit")> _
       Public Property SendLoginDetails() As System.Nullable(Of Boolean)
           Get
               Return Me._SendLoginDetails
           End Get
           Set(ByVal value As System.Nullable(Of Boolean))
               If (Me._SendLoginDetails.Equals(value) = False) Then
                   Me._SendLoginDetails = value
               End If
           End Set
       End Property

       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NumberBank", DbType:="NVarChar(500)")> _
       Public Property NumberBank() As String
           Get
               Return Me._NumberBank
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._NumberBank, value) = False) Then
                   Me._NumberBank = value
               End If
           End Set
       End Property

       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Username", DbType:="NVarChar(256) NOT NULL", CanBeNull:=False)> _
       Public Property Username() As String
           Get
               Return Me._Username
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._Username, value) = False) Then
                   Me._Username = value
               End If
           End Set
       End Property

       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_password", DbType:="NVarChar(128) NOT NULL", CanBeNull:=False)> _
       Public Property password() As String
           Get
               Return Me._password
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._password, value) = False) Then
                   Me._password = value
               End If
           End Set
       End Property

       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="VarChar(500)")> _
       Public Property Name() As String
           Get
               Return Me._Name
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._Name, value) = False) Then
                   Me._Name = value
               End If
           End Set
       End Property

       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Email", DbType:="NVarChar(256)")> _
       Public Property Email() As String
           Get
               Return Me._Email
           End Get
           Set(ByVal value As String)
               If (String.Equals(Me._Email, value) = False) Then
                   Me._Email = value
               End If
           End Set
       End Property
   End Class
