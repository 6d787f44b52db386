' Holds one row of template and setting content: an expiring notification, many large text bodies
' and a few email addresses and titles. LINQ to SQL writes each column straight into the field
' named as Storage, and application code changes values through setters that assign only when the
' value differs. The NText columns are marked UpdateCheck.Never, and one column has a name that
' cannot be a .NET identifier, so it is mapped explicitly by Name. All properties are Strings
' except the nullable expiry date.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


Public Class GetTemplateContentResult
	
	''' <summary>
	''' The only non-text member; Nothing means no expiry is stored.
	''' </summary>
	Private _Application_Notification_Expiry As System.Nullable(Of Date)
	
	Private _Application_Notification As String
	
	Private _Terms___Conditions As String
	
	Private _Login_Template As String
	
	Private _Support_Email_Address As String
	
	Private _Administrator_Email_Address As String
	
	Private _From_Email_Address As String
	
	Private _Product_Request_Email_Address As String
	
	Private _Fax_Notification_Body As String
	
	Private _Page_Title As String
	
	Private _Technical_Support As String
	
	Private _Website_Header As String
	
	Private _Product_Activation_Email As String
	
	Private _Product_Request_Email As String
	
	Private _welcome_email As String
	
	Private _Invitation_Email_Body As String
	
	Private _Email_Footer As String
	
	Private _Email_Header As String
	
	''' <summary>
	''' Every property starts as Nothing until it is loaded or assigned, including the expiry date.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' DbType Date holds no time of day, so a value read from the column always has its time set to
	''' midnight.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Application_Notification_Expiry", DbType:="Date")>  _
	Public Property Application_Notification_Expiry() As System.Nullable(Of Date)
		Get
			Return Me._Application_Notification_Expiry
		End Get
		Set
			' Nullable Date equality treats two empty values as equal and compares set values by
			' ticks.
			If (Me._Application_Notification_Expiry.Equals(value) = false) Then
				Me._Application_Notification_Expiry = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' UpdateCheck.Never leaves this column out of optimistic-concurrency comparisons; SQL Server
	''' cannot compare NText values with equality.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Application_Notification", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Application_Notification() As String
		Get
			Return Me._Application_Notification
		End Get
		Set
			' Ordinal, case-sensitive comparison, so a body that differs only in letter case still
			' replaces the stored one.
			If (String.Equals(Me._Application_Notification, value) = false) Then
				Me._Application_Notification = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Name gives the real column name in brackets because it contains an ampersand; without it the
	''' column name would default to the property name, which does not match.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Terms_&_Conditions]", Storage:="_Terms___Conditions", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Terms___Conditions() As String
		Get
			Return Me._Terms___Conditions
		End Get
		Set
			If (String.Equals(Me._Terms___Conditions, value) = false) Then
				Me._Terms___Conditions = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Login_Template", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Login_Template() As String
		Get
			Return Me._Login_Template
		End Get
		Set
			If (String.Equals(Me._Login_Template, value) = false) Then
				Me._Login_Template = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' The 50-character limit belongs to the column; the setter accepts longer strings.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Support_Email_Address", DbType:="NVarChar(50)")>  _
	Public Property Support_Email_Address() As String
		Get
			Return Me._Support_Email_Address
		End Get
		Set
			If (String.Equals(Me._Support_Email_Address, value) = false) Then
				Me._Support_Email_Address = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Administrator_Email_Address", DbType:="NVarChar(50)")>  _
	Public Property Administrator_Email_Address() As String
		Get
			Return Me._Administrator_Email_Address
		End Get
		Set
			If (String.Equals(Me._Administrator_Email_Address, value) = false) Then
				Me._Administrator_Email_Address = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_From_Email_Address", DbType:="NVarChar(50)")>  _
	Public Property From_Email_Address() As String
		Get
			Return Me._From_Email_Address
		End Get
		Set
			If (String.Equals(Me._From_Email_Address, value) = false) Then
				Me._From_Email_Address = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Declared VarChar(500), non-Unicode, unlike the NVarChar(50) address columns above.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Product_Request_Email_Address", DbType:="VarChar(500)")>  _
	Public Property Product_Request_Email_Address() As String
		Get
			Return Me._Product_Request_Email_Address
		End Get
		Set
			If (String.Equals(Me._Product_Request_Email_Address, value) = false) Then
				Me._Product_Request_Email_Address = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Large text body; like the other NText members it is excluded from update checks.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fax_Notification_Body", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Fax_Notification_Body() As String
		Get
			Return Me._Fax_Notification_Body
		End Get
		Set
			If (String.Equals(Me._Fax_Notification_Body, value) = false) Then
				Me._Fax_Notification_Body = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Page_Title is VarChar and so is compared in concurrency checks, unlike the NText members.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Page_Title", DbType:="VarChar(500)")>  _
	Public Property Page_Title() As String
		Get
			Return Me._Page_Title
		End Get
		Set
			If (String.Equals(Me._Page_Title, value) = false) Then
				Me._Page_Title = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same NText mapping and exclusion from update checks as the other bodies.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Technical_Support", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Technical_Support() As String
		Get
			Return Me._Technical_Support
		End Get
		Set
			If (String.Equals(Me._Technical_Support, value) = false) Then
				Me._Technical_Support = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Website_Header", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Website_Header() As String
		Get
			Return Me._Website_Header
		End Get
		Set
			If (String.Equals(Me._Website_Header, value) = false) Then
				Me._Website_Header = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Product_Activation_Email", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Product_Activation_Email() As String
		Get
			Return Me._Product_Activation_Email
		End Get
		Set
			If (String.Equals(Me._Product_Activation_Email, value) = false) Then
				Me._Product_Activation_Email = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Product_Request_Email", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Product_Request_Email() As String
		Get
			Return Me._Product_Request_Email
		End Get
		Set
			If (String.Equals(Me._Product_Request_Email, value) = false) Then
				Me._Product_Request_Email = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' With no Name argument the column name comes from the property name, so renaming this
	''' property changes which column it maps to.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_welcome_email", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property welcome_email() As String
		Get
			Return Me._welcome_email
		End Get
		Set
			If (String.Equals(Me._welcome_email, value) = false) Then
				Me._welcome_email = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Invitation_Email_Body", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Invitation_Email_Body() As String
		Get
			Return Me._Invitation_Email_Body
		End Get
		Set
			If (String.Equals(Me._Invitation_Email_Body, value) = false) Then
				Me._Invitation_Email_Body = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Email_Footer and Email_Header are separate columns; nothing in this class joins them to any
	''' body.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Email_Footer", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Email_Footer() As String
		Get
			Return Me._Email_Footer
		End Get
		Set
			If (String.Equals(Me._Email_Footer, value) = false) Then
				Me._Email_Footer = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Email_Header", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Email_Header() As String
		Get
			Return Me._Email_Header
		End Get
		Set
			If (String.Equals(Me._Email_Header, value) = false) Then
				Me._Email_Header = value
			End If
		End Set
	End Property
End Class
