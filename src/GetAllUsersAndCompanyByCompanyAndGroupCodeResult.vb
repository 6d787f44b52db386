' Holds one row of a query that pairs a user with a company id, filled by LINQ to SQL through the
' ColumnAttribute Storage fields rather than through the setters. Each setter compares the
' incoming value with the stored one and assigns only on a difference; no event or flag is raised,
' so skipping only avoids a redundant write.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


Public Class GetAllUsersAndCompanyByCompanyAndGroupCodeResult
	
	Private _UserID As System.Nullable(Of System.Guid)
	
	Private _Fax As String
	
	Private _Email As String
	
	Private _UserName As String
	
	Private _CompanyID As System.Nullable(Of Long)
	
	''' <summary>
	''' Every field starts as Nothing, including UserID and CompanyID, until it is assigned or
	''' loaded.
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
			' Two empty Guids compare equal, so assigning Nothing to an unset UserID leaves the
			' field untouched.
			If (Me._UserID.Equals(value) = false) Then
				Me._UserID = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fax", DbType:="NVarChar(500)")>  _
	Public Property Fax() As String
		Get
			Return Me._Fax
		End Get
		Set
			' String.Equals is ordinal and case-sensitive and accepts Nothing on either side, so
			' "Fax1" over "fax1" assigns while Nothing over Nothing does not.
			If (String.Equals(Me._Fax, value) = false) Then
				Me._Fax = value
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserName", DbType:="NVarChar(50)")>  _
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
End Class
