' Holds one row pairing a name and an integer id with a nullable count of available numbers,
' filled by LINQ to SQL through the Storage fields. ID is the only non-nullable member.
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


Public Class NumberbankWithNumbersbyCompanyResult
	
	Private _Name As String
	
	Private _availablenumbers As System.Nullable(Of Integer)
	
	Private _ID As Integer
	
	Public Sub New()
		MyBase.New
	End Sub
	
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
	''' Nothing here is distinct from 0: assigning 0 over Nothing goes through.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_availablenumbers", DbType:="Int")>  _
	Public Property availablenumbers() As System.Nullable(Of Integer)
		Get
			Return Me._availablenumbers
		End Get
		Set
			If (Me._availablenumbers.Equals(value) = false) Then
				Me._availablenumbers = value
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int NOT NULL maps to a plain Integer, so an instance built in code has ID 0 until it is set.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="Int NOT NULL")>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			' Plain integer equality: 7 over 7 is skipped, 7 over 0 assigns.
			If ((Me._ID = value)  _
						= false) Then
				Me._ID = value
			End If
		End Set
	End Property
End Class
