' Holds one row of a user-and-company query, with user details, audit fields, flags and the
' company name side by side. LINQ to SQL creates each instance and writes column values directly
' into the fields named as Storage, bypassing the setters. Application code that changes a
' property goes through a setter that compares before it assigns. Most columns are nullable, but
' CreateDate, Username and password are declared NOT NULL, and only CreateDate uses a non-nullable
' .NET type.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


Public Class GetAllUsersByCompanyAndUsernameOneLevelResult
	
	Private _UserID As System.Nullable(Of System.Guid)
	
	Private _fullname As String
	
	Private _Reference As String
	
	Private _Fax As String
	
	Private _Phone As String
	
	Private _CreatedBy As String
	
	Private _UpdatedBy As String
	
	''' <summary>
	''' Held as text, not as a date, so any ordering done on it in code is by characters: "10/01"
	''' sorts before "9/01".
	''' </summary>
	Private _DateUpdated As String
	
	''' <summary>
	''' A plain Date with no Nothing state; until it is set it holds Date.MinValue, the first day of
	''' year 1.
	''' </summary>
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
	
	''' <summary>
	''' Strings and nullables start as Nothing here; CreateDate starts at Date.MinValue.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserID", DbType:="UniqueIdentifier")>  _
	Public Property UserID() As System.Nullable(Of System.Guid)
		Get
			Return Me._UserID
		End Get
		Set
			' Nullable Guid equality is by value, so the same Guid assigned again is skipped and
			' an empty value only matches another empty one.
			If (Me._UserID.Equals(value) = false) Then
				Me._UserID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_fullname", DbType:="NVarChar(1001)")>  _
	Public Property fullname() As String
		Get
			Return Me._fullname
		End Get
		Set
			' The comparison is ordinal and case-sensitive, so "Ann Lee" and "ann lee" count as
			' different and the second assignment goes through.
			If (String.Equals(Me._fullname, value) = false) Then
				Me._fullname = value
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
			If (String.Equals(Me._DateUpdated, value) = false) Then
				Me._DateUpdated = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' NOT NULL in DbType matches the non-nullable Date type, so every loaded row has a real date
	''' in this field.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateDate", DbType:="DateTime NOT NULL")>  _
	Public Property CreateDate() As Date
		Get
			Return Me._CreateDate
		End Get
		Set
			' Date equality compares ticks only, so two values with the same ticks but different
			' Kind count as equal and the assignment is skipped.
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
	''' CanBeNull false records the column as non-nullable, though a String property can still be
	''' set to Nothing from code because the setter does no check.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Username", DbType:="NVarChar(256) NOT NULL", CanBeNull:=false)>  _
	Public Property Username() As String
		Get
			Return Me._Username
		End Get
		Set
			If (String.Equals(Me._Username, value) = false) Then
				Me._Username = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same non-nullable declaration as Username; String.Equals in the setter treats Nothing and an
	''' empty string as different values.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_password", DbType:="NVarChar(128) NOT NULL", CanBeNull:=false)>  _
	Public Property password() As String
		Get
			Return Me._password
		End Get
		Set
			If (String.Equals(Me._password, value) = false) Then
				Me._password = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' VarChar is a non-Unicode SQL Server type, unlike the NVarChar columns around it, so
	''' characters outside the column's code page may not survive the round trip.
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
	
	''' <summary>
	''' The 256-character limit is declared in DbType only; the setter accepts any length.
	''' </summary>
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
End Class
