' Gives typed LINQ to SQL access to one SQL Server database. Each read-only property hands back
' the Table(Of T) for one mapped entity type, and each function forwards its arguments to the
' stored procedure or user-defined function named in its FunctionAttribute. All mapping comes from
' attributes, read through one AttributeMappingSource that every instance shares unless a
' constructor is given another. Queries built on the tables are deferred and run only when
' enumerated, while the procedure wrappers run at once through ExecuteMethodCall. An instance
' tracks the entities it loads, so edits to them reach the database only through SubmitChanges on
' that same instance.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Reflection
Imports System.ComponentModel

''' <summary>
''' The Name here is the database name the attribute mapping reports; LINQ to SQL uses it when the
''' connection does not name a database, as with CreateDatabase.
''' </summary>
<Global.System.Data.Linq.Mapping.DatabaseAttribute(Name:="CubeWixInstaller")>  _
Public Class DBDataContext
	Inherits System.Data.Linq.DataContext
	
	''' <summary>
	''' Shared so the attribute model is built once and reused by every context made through the
	''' first two constructors; building it reflects over each mapped type, so a per-instance source
	''' would repeat that work. It is private and only assigned here, so all those contexts see one
	''' identical mapping.
	''' </summary>
	Private Shared mappingSource As MappingSource = New AttributeMappingSource()
	
	''' <summary>
	''' With only a connection string, the context creates its own connection and opens and closes
	''' it around each query or SubmitChanges.
	''' </summary>
	Public Sub New(ByVal connection As String)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' Uses a connection the caller already holds; if it arrives open the context leaves it open,
	''' so closing and disposing it remains the caller's job.
	''' </summary>
	Public Sub New(ByVal connection As IDbConnection)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' The mappingSource parameter hides the shared field of the same name, so this overload maps
	''' with whatever source the caller passes, such as an XmlMappingSource, rather than the shared
	''' attribute model.
	''' </summary>
	Public Sub New(ByVal connection As String, ByVal mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' Same as the previous overload but over an existing connection, which stays under the
	''' caller's control as in the single-argument form.
	''' </summary>
	Public Sub New(ByVal connection As IDbConnection, ByVal mappingSource As MappingSource)
		MyBase.New(connection, mappingSource)
	End Sub
	
	''' <summary>
	''' Every table property calls GetTable on each access; the context keeps one Table(Of T) per
	''' entity type, so repeated reads return the same object with the same change tracking. Nothing
	''' is fetched here: SQL runs only when a LINQ expression over the table is enumerated.
	''' </summary>
	Public ReadOnly Property CommissionTypes() As Table(Of CommissionType)
		Get
			' GetTable throws InvalidOperationException when the type is not mapped as a table, so
			' a broken mapping on an entity class first shows up on the first access of its
			' property.
			Return Me.GetTable(Of CommissionType)()
		End Get
	End Property
	
	Public ReadOnly Property CompanyTypes() As Table(Of CompanyType)
		Get
			Return Me.GetTable(Of CompanyType)()
		End Get
	End Property
	
	Public ReadOnly Property Directions() As Table(Of Direction)
		Get
			Return Me.GetTable(Of Direction)()
		End Get
	End Property
	
	Public ReadOnly Property Formats() As Table(Of Format)
		Get
			Return Me.GetTable(Of Format)()
		End Get
	End Property
	
	Public ReadOnly Property Levels() As Table(Of Level)
		Get
			Return Me.GetTable(Of Level)()
		End Get
	End Property
	
	''' <summary>
	''' The entity class is itself named Users, so the property and its element type share one name,
	''' unlike the singular-type pattern used elsewhere here.
	''' </summary>
	Public ReadOnly Property Users() As Table(Of Users)
		Get
			Return Me.GetTable(Of Users)()
		End Get
	End Property
	
	Public ReadOnly Property ProductLevels() As Table(Of ProductLevel)
		Get
			Return Me.GetTable(Of ProductLevel)()
		End Get
	End Property
	
	Public ReadOnly Property vProductLevels() As Table(Of vProductLevel)
		Get
			Return Me.GetTable(Of vProductLevel)()
		End Get
	End Property
	
	Public ReadOnly Property ProductTypes() As Table(Of ProductType)
		Get
			Return Me.GetTable(Of ProductType)()
		End Get
	End Property
	
	Public ReadOnly Property CompanyFaxes() As Table(Of CompanyFax)
		Get
			Return Me.GetTable(Of CompanyFax)()
		End Get
	End Property
	
	Public ReadOnly Property Internationals() As Table(Of International)
		Get
			Return Me.GetTable(Of International)()
		End Get
	End Property
	
	Public ReadOnly Property ProductStartsWiths() As Table(Of ProductStartsWith)
		Get
			Return Me.GetTable(Of ProductStartsWith)()
		End Get
	End Property
	
	Public ReadOnly Property companyadmins() As Table(Of companyadmin)
		Get
			Return Me.GetTable(Of companyadmin)()
		End Get
	End Property
	
	Public ReadOnly Property activeusers() As Table(Of activeuser)
		Get
			Return Me.GetTable(Of activeuser)()
		End Get
	End Property
	
	Public ReadOnly Property UserGrids() As Table(Of UserGrid)
		Get
			Return Me.GetTable(Of UserGrid)()
		End Get
	End Property
	
	Public ReadOnly Property CoverPages() As Table(Of CoverPage)
		Get
			Return Me.GetTable(Of CoverPage)()
		End Get
	End Property
	
	''' <summary>
	''' Error is a Visual Basic keyword, so the entity type has to be written in brackets wherever
	''' it is named.
	''' </summary>
	Public ReadOnly Property Errors() As Table(Of [Error])
		Get
			Return Me.GetTable(Of [Error])()
		End Get
	End Property
	
	Public ReadOnly Property MergeFields() As Table(Of MergeField)
		Get
			Return Me.GetTable(Of MergeField)()
		End Get
	End Property
	
	Public ReadOnly Property bfusers() As Table(Of bfuser)
		Get
			Return Me.GetTable(Of bfuser)()
		End Get
	End Property
	
	Public ReadOnly Property admins() As Table(Of admin)
		Get
			Return Me.GetTable(Of admin)()
		End Get
	End Property
	
	Public ReadOnly Property companyagencies() As Table(Of companyagency)
		Get
			Return Me.GetTable(Of companyagency)()
		End Get
	End Property
	
	Public ReadOnly Property ProvisionsWorkFlows() As Table(Of ProvisionsWorkFlow)
		Get
			Return Me.GetTable(Of ProvisionsWorkFlow)()
		End Get
	End Property
	
	''' <summary>
	''' Property and entity type are both named Status; the property name is not pluralized the way
	''' most others in this class are.
	''' </summary>
	Public ReadOnly Property Status() As Table(Of Status)
		Get
			Return Me.GetTable(Of Status)()
		End Get
	End Property
	
	Public ReadOnly Property FaxCommissions() As Table(Of FaxCommission)
		Get
			Return Me.GetTable(Of FaxCommission)()
		End Get
	End Property
	
	Public ReadOnly Property companyagency2s() As Table(Of companyagency2)
		Get
			Return Me.GetTable(Of companyagency2)()
		End Get
	End Property
	
	''' <summary>
	''' These aspnet_ tables, together with the Memberships, Roles and UsersInRoles properties,
	''' expose the ASP.NET membership schema directly; changes written through them go straight to
	''' SQL, not through the membership API.
	''' </summary>
	Public ReadOnly Property aspnet_Users() As Table(Of aspnet_User)
		Get
			Return Me.GetTable(Of aspnet_User)()
		End Get
	End Property
	
	Public ReadOnly Property aspnet_Memberships() As Table(Of aspnet_Membership)
		Get
			Return Me.GetTable(Of aspnet_Membership)()
		End Get
	End Property
	
	Public ReadOnly Property FaxFolders() As Table(Of FaxFolder)
		Get
			Return Me.GetTable(Of FaxFolder)()
		End Get
	End Property
	
	Public ReadOnly Property FaxInFolders() As Table(Of FaxInFolder)
		Get
			Return Me.GetTable(Of FaxInFolder)()
		End Get
	End Property
	
	Public ReadOnly Property MinimumBillings() As Table(Of MinimumBilling)
		Get
			Return Me.GetTable(Of MinimumBilling)()
		End Get
	End Property
	
	Public ReadOnly Property SalesPersonGroupCodes() As Table(Of SalesPersonGroupCode)
		Get
			Return Me.GetTable(Of SalesPersonGroupCode)()
		End Get
	End Property
	
	Public ReadOnly Property Products() As Table(Of Product)
		Get
			Return Me.GetTable(Of Product)()
		End Get
	End Property
	
	Public ReadOnly Property Servers() As Table(Of Server)
		Get
			Return Me.GetTable(Of Server)()
		End Get
	End Property
	
	Public ReadOnly Property ServerTypes() As Table(Of ServerType)
		Get
			Return Me.GetTable(Of ServerType)()
		End Get
	End Property
	
	Public ReadOnly Property SalesPersons() As Table(Of SalesPerson)
		Get
			Return Me.GetTable(Of SalesPerson)()
		End Get
	End Property
	
	Public ReadOnly Property RecurrenceDefinations() As Table(Of RecurrenceDefination)
		Get
			Return Me.GetTable(Of RecurrenceDefination)()
		End Get
	End Property
	
	Public ReadOnly Property ReportParameters() As Table(Of ReportParameter)
		Get
			Return Me.GetTable(Of ReportParameter)()
		End Get
	End Property
	
	Public ReadOnly Property AlternateServers() As Table(Of AlternateServer)
		Get
			Return Me.GetTable(Of AlternateServer)()
		End Get
	End Property
	
	Public ReadOnly Property CompanyProductStats() As Table(Of CompanyProductStat)
		Get
			Return Me.GetTable(Of CompanyProductStat)()
		End Get
	End Property
	
	Public ReadOnly Property PeriodTypes() As Table(Of PeriodType)
		Get
			Return Me.GetTable(Of PeriodType)()
		End Get
	End Property
	
	Public ReadOnly Property NumberBanks() As Table(Of NumberBank)
		Get
			Return Me.GetTable(Of NumberBank)()
		End Get
	End Property
	
	Public ReadOnly Property Numbers() As Table(Of Number)
		Get
			Return Me.GetTable(Of Number)()
		End Get
	End Property
	
	Public ReadOnly Property Faxes() As Table(Of Fax)
		Get
			Return Me.GetTable(Of Fax)()
		End Get
	End Property
	
	Public ReadOnly Property Batches() As Table(Of Batch)
		Get
			Return Me.GetTable(Of Batch)()
		End Get
	End Property
	
	Public ReadOnly Property BatchFaxes() As Table(Of BatchFax)
		Get
			Return Me.GetTable(Of BatchFax)()
		End Get
	End Property
	
	Public ReadOnly Property Conversions() As Table(Of Conversion)
		Get
			Return Me.GetTable(Of Conversion)()
		End Get
	End Property
	
	Public ReadOnly Property Invitations() As Table(Of Invitation)
		Get
			Return Me.GetTable(Of Invitation)()
		End Get
	End Property
	
	Public ReadOnly Property UserDatas() As Table(Of UserData)
		Get
			Return Me.GetTable(Of UserData)()
		End Get
	End Property
	
	Public ReadOnly Property Companies() As Table(Of Company)
		Get
			Return Me.GetTable(Of Company)()
		End Get
	End Property
	
	Public ReadOnly Property ReleaseNotes() As Table(Of ReleaseNote)
		Get
			Return Me.GetTable(Of ReleaseNote)()
		End Get
	End Property
	
	Public ReadOnly Property Manuals() As Table(Of Manual)
		Get
			Return Me.GetTable(Of Manual)()
		End Get
	End Property
	
	Public ReadOnly Property UserImports() As Table(Of UserImport)
		Get
			Return Me.GetTable(Of UserImport)()
		End Get
	End Property
	
	''' <summary>
	''' Setting rows can also be changed by the UpdateSetting procedure below; Setting entities
	''' already loaded into this context keep their cached values after that call until refreshed or
	''' reloaded in a new context.
	''' </summary>
	Public ReadOnly Property Settings() As Table(Of Setting)
		Get
			Return Me.GetTable(Of Setting)()
		End Get
	End Property
	
	Public ReadOnly Property StratusConfigurations() As Table(Of StratusConfiguration)
		Get
			Return Me.GetTable(Of StratusConfiguration)()
		End Get
	End Property
	
	Public ReadOnly Property StratusRateCards() As Table(Of StratusRateCard)
		Get
			Return Me.GetTable(Of StratusRateCard)()
		End Get
	End Property
	
	Public ReadOnly Property StratusDestinations() As Table(Of StratusDestination)
		Get
			Return Me.GetTable(Of StratusDestination)()
		End Get
	End Property
	
	Public ReadOnly Property ScheduledEmails() As Table(Of ScheduledEmail)
		Get
			Return Me.GetTable(Of ScheduledEmail)()
		End Get
	End Property
	
	Public ReadOnly Property aspnet_Roles() As Table(Of aspnet_Role)
		Get
			Return Me.GetTable(Of aspnet_Role)()
		End Get
	End Property
	
	Public ReadOnly Property aspnet_UsersInRoles() As Table(Of aspnet_UsersInRole)
		Get
			Return Me.GetTable(Of aspnet_UsersInRole)()
		End Get
	End Property
	
	Public ReadOnly Property Settings_Globals() As Table(Of Settings_Global)
		Get
			Return Me.GetTable(Of Settings_Global)()
		End Get
	End Property
	
	''' <summary>
	''' Every wrapper follows one pattern: ExecuteMethodCall takes the running method's MethodInfo,
	''' reads its FunctionAttribute for the procedure name and each ParameterAttribute for the SQL
	''' parameter name and type, then binds the values positionally. The value list passed in must
	''' therefore keep the same order as the method's parameters.
	''' </summary>
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.AddPrirenexAdministrator")>  _
	Public Function AddPrirenexAdministrator(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Username", DbType:="VarChar(500)")> ByVal username As String) As Integer
		' GetCurrentMethod must be called inside the wrapper itself; moving this call into a
		' shared helper would pass the helper's MethodInfo, which has no FunctionAttribute to map
		' from.
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), username)
		' For an Integer return type, ReturnValue is the procedure's RETURN value, not a row
		' count; a procedure that ends without an explicit RETURN yields 0, so 0 alone does not
		' show what the procedure did.
		Return CType(result.ReturnValue,Integer)
	End Function
	
	''' <summary>
	''' Same shape as the wrapper above; only the procedure name differs. The username is sent as
	''' VarChar(500), a non-Unicode type, unlike the NVarChar usernames used by the user lookups
	''' further down.
	''' </summary>
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.AddGod")>  _
	Public Function AddGod(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Username", DbType:="VarChar(500)")> ByVal username As String) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), username)
		Return CType(result.ReturnValue,Integer)
	End Function
	
	''' <summary>
	''' Takes no arguments, so ExecuteMethodCall receives only the context and the MethodInfo, and
	''' all the work is decided by the procedure on the server.
	''' </summary>
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.ImportFaxes")>  _
	Public Function ImportFaxes() As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo))
		Return CType(result.ReturnValue,Integer)
	End Function
	
	''' <summary>
	''' Row-returning procedures come back as ISingleResult(Of T), a forward-only sequence that can
	''' be enumerated only once and whose reader stays open until fully read or disposed. Call
	''' ToList if the rows are needed twice or another command must run on the connection first.
	''' </summary>
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.GetMinutesAndCommissionByCompanyAndProduct")>  _
	Public Function GetMinutesAndCommissionByCompanyAndProduct(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="ProductID", DbType:="Int")> ByVal productID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="StartDate", DbType:="DateTime")> ByVal startDate As System.Nullable(Of Date), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="EndDate", DbType:="DateTime")> ByVal endDate As System.Nullable(Of Date)) As ISingleResult(Of GetMinutesAndCommissionByCompanyAndProductResult)
		' Passing Nothing for any Nullable argument sends SQL NULL; how a missing product or date
		' bound is treated is left to the procedure.
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID, productID, startDate, endDate)
		' The cast changes only the static type; rows are read from the open result as the caller
		' enumerates them.
		Return CType(result.ReturnValue,ISingleResult(Of GetMinutesAndCommissionByCompanyAndProductResult))
	End Function
	
	''' <summary>
	''' Shares its single CompanyID argument with GetInactiveUsersByCompany further down; the two
	''' call different procedures and read rows into different result classes, so their results
	''' cannot be swapped.
	''' </summary>
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.GetAllInactiveUsersByCompany")>  _
	Public Function GetAllInactiveUsersByCompany(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As System.Nullable(Of Integer)) As ISingleResult(Of GetAllInactiveUsersByCompanyResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID)
		Return CType(result.ReturnValue,ISingleResult(Of GetAllInactiveUsersByCompanyResult))
	End Function
	
	''' <summary>
	''' CompanyID goes out as Int and Username as NVarChar(150), each set by its ParameterAttribute.
	''' The email, fax and surname lookups that follow use the same company-plus-text pattern, with
	''' NVarChar(500) text and a result class of their own.
	''' </summary>
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.GetAllUsersByCompanyAndUsername")>  _
	Public Function GetAllUsersByCompanyAndUsername(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Username", DbType:="NVarChar(150)")> ByVal username As String) As ISingleResult(Of GetAllUsersByCompanyAndUsernameResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID, username)
		Return CType(result.ReturnValue,ISingleResult(Of GetAllUsersByCompanyAndUsernameResult))
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.GetAllUsersByCompany")>  _
	Public Function GetAllUsersByCompany(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As System.Nullable(Of Integer)) As ISingleResult(Of GetAllUsersByCompanyResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID)
		Return CType(result.ReturnValue,ISingleResult(Of GetAllUsersByCompanyResult))
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.GetAllUsersByCompanyAndEmail")>  _
	Public Function GetAllUsersByCompanyAndEmail(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Email", DbType:="NVarChar(500)")> ByVal email As String) As ISingleResult(Of GetAllUsersByCompanyAndEmailResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID, email)
		Return CType(result.ReturnValue,ISingleResult(Of GetAllUsersByCompanyAndEmailResult))
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.GetAllUsersByCompanyAndFax")>  _
	Public Function GetAllUsersByCompanyAndFax(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Fax", DbType:="NVarChar(500)")> ByVal fax As String) As ISingleResult(Of GetAllUsersByCompanyAndFaxResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID, fax)
		Return CType(result.ReturnValue,ISingleResult(Of GetAllUsersByCompanyAndFaxResult))
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.GetAllUsersByCompanyAndSurname")>  _
	Public Function GetAllUsersByCompanyAndSurname(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Surname", DbType:="NVarChar(500)")> ByVal surname As String) As ISingleResult(Of GetAllUsersByCompanyAndSurnameResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID, surname)
		Return CType(result.ReturnValue,ISingleResult(Of GetAllUsersByCompanyAndSurnameResult))
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.GetInactiveUsersByCompany")>  _
	Public Function GetInactiveUsersByCompany(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As System.Nullable(Of Integer)) As ISingleResult(Of GetInactiveUsersByCompanyResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID)
		Return CType(result.ReturnValue,ISingleResult(Of GetInactiveUsersByCompanyResult))
	End Function
	
	''' <summary>
	''' Only CompanyID is passed, so any limit on how many rows return is applied inside the
	''' procedure, not by this wrapper.
	''' </summary>
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.GetTop10UsersByCompany")>  _
	Public Function GetTop10UsersByCompany(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As System.Nullable(Of Integer)) As ISingleResult(Of GetTop10UsersByCompanyResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID)
		Return CType(result.ReturnValue,ISingleResult(Of GetTop10UsersByCompanyResult))
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.GetUsersByCompany")>  _
	Public Function GetUsersByCompany(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As System.Nullable(Of Integer)) As ISingleResult(Of GetUsersByCompanyResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID)
		Return CType(result.ReturnValue,ISingleResult(Of GetUsersByCompanyResult))
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.GetAllAgentsByCompany")>  _
	Public Function GetAllAgentsByCompany(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As System.Nullable(Of Integer)) As ISingleResult(Of GetAllAgentsByCompanyResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID)
		Return CType(result.ReturnValue,ISingleResult(Of GetAllAgentsByCompanyResult))
	End Function
	
	''' <summary>
	''' Like GetMinutesAndCommissionByCompanyAndProduct but with LevelID added last. The call below
	''' must keep the order company, product, start, end, level, because values bind by position.
	''' </summary>
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.GetMinutesAndCommissionByThisCompanyAndProduct")>  _
	Public Function GetMinutesAndCommissionByThisCompanyAndProduct(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="ProductID", DbType:="Int")> ByVal productID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="StartDate", DbType:="DateTime")> ByVal startDate As System.Nullable(Of Date), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="EndDate", DbType:="DateTime")> ByVal endDate As System.Nullable(Of Date), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="LevelID", DbType:="Int")> ByVal levelID As System.Nullable(Of Integer)) As ISingleResult(Of GetMinutesAndCommissionByThisCompanyAndProductResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID, productID, startDate, endDate, levelID)
		Return CType(result.ReturnValue,ISingleResult(Of GetMinutesAndCommissionByThisCompanyAndProductResult))
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.GetAllCompaniesByCompany")>  _
	Public Function GetAllCompaniesByCompany(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As System.Nullable(Of Integer)) As ISingleResult(Of GetAllCompaniesByCompanyResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID)
		Return CType(result.ReturnValue,ISingleResult(Of GetAllCompaniesByCompanyResult))
	End Function
	
	''' <summary>
	''' Takes the same three arguments as GetErrorLogByCompany below, in the same order; the two
	''' differ only in the procedure invoked and in the result class their rows are read into.
	''' </summary>
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.GetAllErrorLogByCompany")>  _
	Public Function GetAllErrorLogByCompany(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="StartDate", DbType:="DateTime")> ByVal startDate As System.Nullable(Of Date), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="EndDate", DbType:="DateTime")> ByVal endDate As System.Nullable(Of Date)) As ISingleResult(Of GetAllErrorLogByCompanyResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID, startDate, endDate)
		Return CType(result.ReturnValue,ISingleResult(Of GetAllErrorLogByCompanyResult))
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.GetErrorLogByCompany")>  _
	Public Function GetErrorLogByCompany(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="StartDate", DbType:="DateTime")> ByVal startDate As System.Nullable(Of Date), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="EndDate", DbType:="DateTime")> ByVal endDate As System.Nullable(Of Date)) As ISingleResult(Of GetErrorLogByCompanyResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID, startDate, endDate)
		Return CType(result.ReturnValue,ISingleResult(Of GetErrorLogByCompanyResult))
	End Function
	
	''' <summary>
	''' This wrapper changes data: rows updated by the procedure change directly in the database, so
	''' Company entities already cached by this context keep their old values until refreshed or
	''' reloaded in a new context. The Integer is the procedure's RETURN value.
	''' </summary>
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.UpdateAllCompanyGroupCode")>  _
	Public Function UpdateAllCompanyGroupCode(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="NewGC", DbType:="NVarChar(150)")> ByVal newGC As String) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID, newGC)
		Return CType(result.ReturnValue,Integer)
	End Function
	
	''' <summary>
	''' GroupID is typed VarChar(22), far narrower than the NVarChar(150) group codes taken by
	''' UpdateAllCompanyGroupCode and the bill lookups, so values must fit that shorter non-Unicode
	''' type.
	''' </summary>
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.ModifyUserGroupCode")>  _
	Public Function ModifyUserGroupCode(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="UserName", DbType:="NVarChar(150)")> ByVal userName As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Fax", DbType:="NVarChar(150)")> ByVal fax As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Email", DbType:="NVarChar(150)")> ByVal email As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="GroupID", DbType:="VarChar(22)")> ByVal groupID As String) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), userName, fax, email, groupID)
		Return CType(result.ReturnValue,Integer)
	End Function
	
	''' <summary>
	''' Argument order is company, group code, start, end, which differs from GetItemizedBill's
	''' company, start, end, user. The call below has to mirror this signature exactly.
	''' </summary>
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.GetAllItemizedBillByCompany")>  _
	Public Function GetAllItemizedBillByCompany(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="GCode", DbType:="NVarChar(150)")> ByVal gCode As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="StartDate", DbType:="DateTime")> ByVal startDate As System.Nullable(Of Date), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="EndDate", DbType:="DateTime")> ByVal endDate As System.Nullable(Of Date)) As ISingleResult(Of GetAllItemizedBillByCompanyResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID, gCode, startDate, endDate)
		Return CType(result.ReturnValue,ISingleResult(Of GetAllItemizedBillByCompanyResult))
	End Function
	
	''' <summary>
	''' UserID is sent as text, NVarChar(100), rather than as a numeric key.
	''' </summary>
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.GetItemizedBill")>  _
	Public Function GetItemizedBill(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="StartDate", DbType:="DateTime")> ByVal startDate As System.Nullable(Of Date), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="EndDate", DbType:="DateTime")> ByVal endDate As System.Nullable(Of Date), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="UserID", DbType:="NVarChar(100)")> ByVal userID As String) As ISingleResult(Of GetItemizedBillResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID, startDate, endDate, userID)
		Return CType(result.ReturnValue,ISingleResult(Of GetItemizedBillResult))
	End Function
	
	''' <summary>
	''' Besides the company and group code it also takes NewGC and a Subs bit. Subs is Nullable(Of
	''' Boolean), so Nothing sends NULL rather than False.
	''' </summary>
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.GetAllUsersAndCompanyByCompanyAndGroupCode")>  _
	Public Function GetAllUsersAndCompanyByCompanyAndGroupCode(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="GroupID", DbType:="NVarChar(150)")> ByVal groupID As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="NewGC", DbType:="NVarChar(150)")> ByVal newGC As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Subs", DbType:="Bit")> ByVal subs As System.Nullable(Of Boolean)) As ISingleResult(Of GetAllUsersAndCompanyByCompanyAndGroupCodeResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID, groupID, newGC, subs)
		Return CType(result.ReturnValue,ISingleResult(Of GetAllUsersAndCompanyByCompanyAndGroupCodeResult))
	End Function
	
	''' <summary>
	''' IsComposable marks a scalar user-defined function. When it is used inside a LINQ query over
	''' a table, the call is translated into the generated SQL and runs on the server for each row;
	''' when called directly from ordinary code, it runs a separate SELECT of the function.
	''' </summary>
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.udf_StripHTML", IsComposable:=true)>  _
	Public Function udf_StripHTML(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="HTMLText", DbType:="VarChar(MAX)")> ByVal hTMLText As String) As String
		' The function returns a single scalar, so ReturnValue is cast straight to String with no
		' ISingleResult; a SQL NULL comes back as Nothing.
		Return CType(Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), hTMLText).ReturnValue,String)
	End Function
	
	''' <summary>
	''' CompanyID here is BigInt and Long, while the other company lookups use Int and Integer. An
	''' Integer argument widens to Long implicitly, so callers passing Integer IDs still compile.
	''' </summary>
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.GetAllCompaniesByCompanyUpline")>  _
	Public Function GetAllCompaniesByCompanyUpline(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="BigInt")> ByVal companyID As System.Nullable(Of Long)) As ISingleResult(Of GetAllCompaniesByCompanyUplineResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID)
		Return CType(result.ReturnValue,ISingleResult(Of GetAllCompaniesByCompanyUplineResult))
	End Function
	
	''' <summary>
	''' The ParameterAttribute sets no Name, so the SQL parameter takes the VB parameter's name, id.
	''' Renaming the VB parameter therefore renames the parameter sent to the procedure.
	''' </summary>
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.NumberbankWithNumbersbyCompany")>  _
	Public Function NumberbankWithNumbersbyCompany(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="BigInt")> ByVal id As System.Nullable(Of Long)) As ISingleResult(Of NumberbankWithNumbersbyCompanyResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id)
		Return CType(result.ReturnValue,ISingleResult(Of NumberbankWithNumbersbyCompanyResult))
	End Function
	
	''' <summary>
	''' Here Name is given explicitly as ID, so renaming the VB parameter iD would not change what
	''' the procedure receives.
	''' </summary>
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.GetTemplateContent")>  _
	Public Function GetTemplateContent(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="ID", DbType:="BigInt")> ByVal iD As System.Nullable(Of Long)) As ISingleResult(Of GetTemplateContentResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), iD)
		Return CType(result.ReturnValue,ISingleResult(Of GetTemplateContentResult))
	End Function
	
	''' <summary>
	''' None of the three attributes sets a Name, so id, setting and content are sent under exactly
	''' those names, and renaming any VB parameter changes the call. Content is typed NText for long
	''' text.
	''' </summary>
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.UpdateSetting")>  _
	Public Function UpdateSetting(<Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="BigInt")> ByVal id As System.Nullable(Of Long), <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="NVarChar(500)")> ByVal setting As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="NText")> ByVal content As String) As Integer
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), id, setting, content)
		Return CType(result.ReturnValue,Integer)
	End Function
	
	''' <summary>
	''' Only lid lacks an explicit Name, so it is sent under that exact name alongside the named
	''' CompanyID and Username parameters.
	''' </summary>
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.GetAllUsersByCompanyAndUsernameOneLevel")>  _
	Public Function GetAllUsersByCompanyAndUsernameOneLevel(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="Username", DbType:="NVarChar(150)")> ByVal username As String, <Global.System.Data.Linq.Mapping.ParameterAttribute(DbType:="Int")> ByVal lid As System.Nullable(Of Integer)) As ISingleResult(Of GetAllUsersByCompanyAndUsernameOneLevelResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID, username, lid)
		Return CType(result.ReturnValue,ISingleResult(Of GetAllUsersByCompanyAndUsernameOneLevelResult))
	End Function
	
	''' <summary>
	''' Pairs with GetAllUsersByCompanyWithAccountTypes below: both take a single Int CompanyID but
	''' call separate procedures and return separate result classes.
	''' </summary>
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.GetUsersByCompanyWithAccountTypes")>  _
	Public Function GetUsersByCompanyWithAccountTypes(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As System.Nullable(Of Integer)) As ISingleResult(Of GetUsersByCompanyWithAccountTypesResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID)
		Return CType(result.ReturnValue,ISingleResult(Of GetUsersByCompanyWithAccountTypesResult))
	End Function
	
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.GetAllUsersByCompanyWithAccountTypes")>  _
	Public Function GetAllUsersByCompanyWithAccountTypes(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As System.Nullable(Of Integer)) As ISingleResult(Of GetAllUsersByCompanyWithAccountTypesResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID)
		Return CType(result.ReturnValue,ISingleResult(Of GetAllUsersByCompanyWithAccountTypesResult))
	End Function
	
	''' <summary>
	''' Takes the same company and date range as GetFaxesByCompany below. The results are separate
	''' classes, so code that switches between the two calls must switch result types too.
	''' </summary>
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.GetFaxesByAllCompany")>  _
	Public Function GetFaxesByAllCompany(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="StartDate", DbType:="DateTime")> ByVal startDate As System.Nullable(Of Date), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="EndDate", DbType:="DateTime")> ByVal endDate As System.Nullable(Of Date)) As ISingleResult(Of GetFaxesByAllCompanyResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID, startDate, endDate)
		Return CType(result.ReturnValue,ISingleResult(Of GetFaxesByAllCompanyResult))
	End Function
	
	''' <summary>
	''' Dates go out as DateTime, and a Date with no time part is midnight of that day. Whether rows
	''' later on the end day are included therefore depends on how the procedure compares EndDate.
	''' </summary>
	<Global.System.Data.Linq.Mapping.FunctionAttribute(Name:="dbo.GetFaxesByCompany")>  _
	Public Function GetFaxesByCompany(<Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="CompanyID", DbType:="Int")> ByVal companyID As System.Nullable(Of Integer), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="StartDate", DbType:="DateTime")> ByVal startDate As System.Nullable(Of Date), <Global.System.Data.Linq.Mapping.ParameterAttribute(Name:="EndDate", DbType:="DateTime")> ByVal endDate As System.Nullable(Of Date)) As ISingleResult(Of GetFaxesByCompanyResult)
		Dim result As IExecuteResult = Me.ExecuteMethodCall(Me, CType(MethodInfo.GetCurrentMethod,MethodInfo), companyID, startDate, endDate)
		Return CType(result.ReturnValue,ISingleResult(Of GetFaxesByCompanyResult))
	End Function
End Class
