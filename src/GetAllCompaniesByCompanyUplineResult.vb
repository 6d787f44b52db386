' Holds one row of a company query result. LINQ to SQL reads each column named in a
' ColumnAttribute and writes it straight into the private field given as Storage, so these setters
' run only when application code assigns a value. Every column here is nullable, so a missing
' database value stays Nothing rather than turning into 0 or False.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


Public Class GetAllCompaniesByCompanyUplineResult
	
	Private _Id As System.Nullable(Of Long)
	
	Private _Name As String
	
	Private _ParentID As System.Nullable(Of Long)
	
	Private _LevelID As System.Nullable(Of Integer)
	
	Private _IsAgent As System.Nullable(Of Boolean)
	
	''' <summary>
	''' No field is initialised, so a row built in code starts with every property set to Nothing
	''' until it is assigned or filled by LINQ to SQL.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Id", DbType:="BigInt")>  _
	Public Property Id() As System.Nullable(Of Long)
		Get
			Return Me._Id
		End Get
		Set
			' Nullable.Equals treats two empty values as equal, so Nothing over Nothing is
			' skipped, 5 over 5 is skipped, and 5 over Nothing assigns.
			If (Me._Id.Equals(value) = false) Then
				Me._Id = value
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
				Me._Name = value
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
				Me._ParentID = value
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
				Me._LevelID = value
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
				Me._IsAgent = value
			End If
		End Set
	End Property
End Class
