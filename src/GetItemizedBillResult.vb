' Holds one line of an itemised bill: a priced item with its send date, sender, numbers, page and
' minute counts, direction and company. LINQ to SQL writes each column into the Storage field
' named in its ColumnAttribute, and application code goes through setters that assign only when
' the value differs. Every column is nullable, so a missing count or price stays Nothing and can
' be told apart from zero.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


Public Class GetItemizedBillResult
	
	''' <summary>
	''' Maps to a SQL Server Money column, which arrives as a .NET Decimal.
	''' </summary>
	Private _Price As System.Nullable(Of Decimal)
	
	Private _Name As String
	
	Private _DateSent As System.Nullable(Of Date)
	
	Private _Username As String
	
	Private _FromNumber As String
	
	Private _ToNumber As String
	
	Private _Pages As System.Nullable(Of Integer)
	
	Private _Minutes As System.Nullable(Of Integer)
	
	Private _Firstname As String
	
	Private _Surname As String
	
	Private _Direction As String
	
	Private _CompanyName As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Price", DbType:="Money")>  _
	Public Property Price() As System.Nullable(Of Decimal)
		Get
			Return Me._Price
		End Get
		Set
			' Decimal equality ignores scale, so assigning 1.00 over 1.0 is skipped and the stored
			' value keeps its old scale of one digit.
			If (Me._Price.Equals(value) = false) Then
				Me._Price = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="NVarChar(50)")>  _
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
	''' Nullable DateTime column; Nothing means no send date was recorded.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DateSent", DbType:="DateTime")>  _
	Public Property DateSent() As System.Nullable(Of Date)
		Get
			Return Me._DateSent
		End Get
		Set
			' Date equality compares ticks only, so a value with the same ticks but a different
			' Kind does not replace the stored one.
			If (Me._DateSent.Equals(value) = false) Then
				Me._DateSent = value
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
				Me._Username = value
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
				Me._FromNumber = value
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
				Me._ToNumber = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nothing and 0 are different here: assigning 0 over Nothing goes through, and assigning 0
	''' over 0 is skipped.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Pages", DbType:="Int")>  _
	Public Property Pages() As System.Nullable(Of Integer)
		Get
			Return Me._Pages
		End Get
		Set
			If (Me._Pages.Equals(value) = false) Then
				Me._Pages = value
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
				Me._Minutes = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Firstname and Surname are separate columns in this result and are not combined anywhere in
	''' this class.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Firstname", DbType:="NVarChar(500)")>  _
	Public Property Firstname() As String
		Get
			Return Me._Firstname
		End Get
		Set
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Direction", DbType:="NVarChar(500)")>  _
	Public Property Direction() As String
		Get
			Return Me._Direction
		End Get
		Set
			If (String.Equals(Me._Direction, value) = false) Then
				Me._Direction = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' CompanyName is VarChar, non-Unicode in SQL Server, while the other text columns here are
	''' NVarChar.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CompanyName", DbType:="VarChar(500)")>  _
	Public Property CompanyName() As String
		Get
			Return Me._CompanyName
		End Get
		Set
			If (String.Equals(Me._CompanyName, value) = false) Then
				Me._CompanyName = value
			End If
		End Set
	End Property
End Class
