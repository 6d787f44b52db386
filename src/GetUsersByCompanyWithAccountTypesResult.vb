' Holds one row of a per-company user listing with four integer counts added for each user. LINQ
' to SQL writes each column directly into the Storage field named in its ColumnAttribute, and
' code-side changes go through setters that assign only when the new value differs. CreateDate,
' UserName and Password are NOT NULL columns, but only CreateDate uses a non-nullable .NET type.
' All other members, counts included, can be Nothing.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


Public Class GetUsersByCompanyWithAccountTypesResult
	
	''' <summary>
	''' Nullable Guid; two rows with empty Userid compare equal in the setter's check.
	''' </summary>
	Private _Userid As System.Nullable(Of System.Guid)
	
	Private _Firstname As String
	
	Private _Surname As String
	
	Private _Reference As String
	
	Private _Fax As String
	
	Private _Phone As String
	
	Private _CreatedBy As String
	
	Private _UpdatedBy As String
	
	''' <summary>
	''' Stored as text, so any ordering done on it in code is by characters rather than by date.
	''' </summary>
	Private _DateUpdated As String
	
	''' <summary>
	''' Non-nullable, so before assignment it holds Date.MinValue instead of Nothing.
	''' </summary>
	Private _CreateDate As Date
	
	Private _CompanyID As System.Nullable(Of Long)
	
	Private _FormatID As System.Nullable(Of Integer)
	
	Private _Deleted As System.Nullable(Of Boolean)
	
	Private _SendLoginDetails As System.Nullable(Of Boolean)
	
	Private _NumberBank As String
	
	Private _UserName As String
	
	Private _Password As String
	
	Private _Name As String
	
	Private _Email As String
	
	''' <summary>
	''' Inbound, Outbound, BulkFax and Administrators are nullable Ints; Nothing means the query
	''' returned no value for that count, which is distinct from 0.
	''' </summary>
	Private _Inbound As System.Nullable(Of Integer)
	
	Private _Outbound As System.Nullable(Of Integer)
	
	Private _BulkFax As System.Nullable(Of Integer)
	
	Private _Administrators As System.Nullable(Of Integer)
	
	''' <summary>
	''' Strings, Guids and counts start as Nothing; CreateDate starts at Date.MinValue.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Userid", DbType:="UniqueIdentifier")>  _
	Public Property Userid() As System.Nullable(Of System.Guid)
		Get
			Return Me._Userid
		End Get
		Set
			' Nullable Guid equality is by value, so assigning the same Guid again does nothing.
			If (Me._Userid.Equals(value) = false) Then
				Me._Userid = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Firstname", DbType:="NVarChar(500)")>  _
	Public Property Firstname() As String
		Get
			Return Me._Firstname
		End Get
		Set
			' String.Equals here is ordinal and case-sensitive, so "Ann" over "ann" assigns.
			If (String.Equals(Me._Firstname, value) = false) Then
				Me._Firstname = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Surname", DbType:="NVarChar(500)")>  _
	Public Property Surname() As String
		Get
			Return Me._Surname
		End Get
		Set
			If (String.Equals(Me._Surname, value) = false) Then
				Me._Surname = value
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
				Me._Reference = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fax", DbType:="NVarChar(500)")>  _
	Public Property Fax() As String
		Get
			Return Me._Fax
		End Get
		Set
			If (String.Equals(Me._Fax, value) = false) Then
				Me._Fax = value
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
				Me._Phone = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedBy", DbType:="NVarChar(50)")>  _
	Public Property CreatedBy() As String
		Get
			Return Me._CreatedBy
		End Get
		Set
			If (String.Equals(Me._CreatedBy, value) = false) Then
				Me._CreatedBy = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UpdatedBy", DbType:="NVarChar(50)")>  _
	Public Property UpdatedBy() As String
		Get
			Return Me._UpdatedBy
		End Get
		Set
			If (String.Equals(Me._UpdatedBy, value) = false) Then
				Me._UpdatedBy = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DateUpdated", DbType:="NVarChar(50)")>  _
	Public Property DateUpdated() As String
		Get
			Return Me._DateUpdated
		End Get
		Set
			' Text comparison, so "1/2/2020" and "01/02/2020" count as different and the second
			' assignment goes through.
			If (String.Equals(Me._DateUpdated, value) = false) Then
				Me._DateUpdated = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' NOT NULL in DbType matches the plain Date type, so a loaded row always carries a real date
	''' here.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateDate", DbType:="DateTime NOT NULL")>  _
	Public Property CreateDate() As Date
		Get
			Return Me._CreateDate
		End Get
		Set
			' Date equality compares ticks only, so a value differing only in Kind is not written.
			If ((Me._CreateDate = value)  _
						= false) Then
				Me._CreateDate = value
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
				Me._CompanyID = value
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
				Me._FormatID = value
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
				Me._Deleted = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SendLoginDetails", DbType:="Bit")>  _
	Public Property SendLoginDetails() As System.Nullable(Of Boolean)
		Get
			Return Me._SendLoginDetails
		End Get
		Set
			If (Me._SendLoginDetails.Equals(value) = false) Then
				Me._SendLoginDetails = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NumberBank", DbType:="NVarChar(500)")>  _
	Public Property NumberBank() As String
		Get
			Return Me._NumberBank
		End Get
		Set
			If (String.Equals(Me._NumberBank, value) = false) Then
				Me._NumberBank = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' CanBeNull false marks the column non-nullable; the setter itself still accepts Nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserName", DbType:="NVarChar(256) NOT NULL", CanBeNull:=false)>  _
	Public Property UserName() As String
		Get
			Return Me._UserName
		End Get
		Set
			If (String.Equals(Me._UserName, value) = false) Then
				Me._UserName = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same non-nullable declaration as UserName, with a 128-character column limit that the setter
	''' does not enforce.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Password", DbType:="NVarChar(128) NOT NULL", CanBeNull:=false)>  _
	Public Property Password() As String
		Get
			Return Me._Password
		End Get
		Set
			If (String.Equals(Me._Password, value) = false) Then
				Me._Password = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' VarChar, non-Unicode, while the other text columns are NVarChar.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="VarChar(500)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Email", DbType:="NVarChar(256)")>  _
	Public Property Email() As String
		Get
			Return Me._Email
		End Get
		Set
			If (String.Equals(Me._Email, value) = false) Then
				Me._Email = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Inbound", DbType:="Int")>  _
	Public Property Inbound() As System.Nullable(Of Integer)
		Get
			Return Me._Inbound
		End Get
		Set
			' Assigning 0 over Nothing goes through because the values differ; 0 over 0 is
			' skipped.
			If (Me._Inbound.Equals(value) = false) Then
				Me._Inbound = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Outbound", DbType:="Int")>  _
	Public Property Outbound() As System.Nullable(Of Integer)
		Get
			Return Me._Outbound
		End Get
		Set
			If (Me._Outbound.Equals(value) = false) Then
				Me._Outbound = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BulkFax", DbType:="Int")>  _
	Public Property BulkFax() As System.Nullable(Of Integer)
		Get
			Return Me._BulkFax
		End Get
		Set
			If (Me._BulkFax.Equals(value) = false) Then
				Me._BulkFax = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same nullable Int handling as the other three counts.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Administrators", DbType:="Int")>  _
	Public Property Administrators() As System.Nullable(Of Integer)
		Get
			Return Me._Administrators
		End Get
		Set
			If (Me._Administrators.Equals(value) = false) Then
				Me._Administrators = value
			End If
		End Set
	End Property
End Class
