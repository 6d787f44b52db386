' Maps the dbo.Conversions table for LINQ to SQL. Each row holds two nullable BigInt numbers, a
' short code and three nullable Int values, one of which, NumberBank, is the foreign key to the
' entity exposed through the NumberBank1 association. Scalar setters share the usual order:
' equality check, Changing hook, PropertyChanging, store, PropertyChanged, Changed hook. The key
' can be set directly only while the reference is neither loaded nor assigned. Assigning the
' reference rewrites the key and updates the related entity's Conversions collection.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.ComponentModel

<Table(Name:="dbo.Conversions")> _
Partial Public Class Conversion
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Long
	
	Private _StartNumber As System.Nullable(Of Long)
	
	Private _EndNumber As System.Nullable(Of Long)
	
	Private _Code As String
	
	''' <summary>
	''' Foreign key for the NumberBank1 association. It is written by its own setter, or directly by
	''' NumberBank1's setter, which copies the related entity's ID or resets it to null.
	''' </summary>
	Private _NumberBank As System.Nullable(Of Integer)
	
	Private _RoutedDigits As System.Nullable(Of Integer)
	
	Private _NumberOfDigits As System.Nullable(Of Integer)
	
	Private _NumberBank1 As EntityRef(Of NumberBank)
	
	#Region "Extensibility Method Definitions"
	Partial Private Sub OnLoaded()
	End Sub
	Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
	End Sub
	Partial Private Sub OnCreated()
	End Sub
	Partial Private Sub OnIDChanging(ByVal value As Long)
	End Sub
	Partial Private Sub OnIDChanged()
	End Sub
	Partial Private Sub OnStartNumberChanging(ByVal value As System.Nullable(Of Long))
	End Sub
	Partial Private Sub OnStartNumberChanged()
	End Sub
	Partial Private Sub OnEndNumberChanging(ByVal value As System.Nullable(Of Long))
	End Sub
	Partial Private Sub OnEndNumberChanged()
	End Sub
	Partial Private Sub OnCodeChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnCodeChanged()
	End Sub
	Partial Private Sub OnNumberBankChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnNumberBankChanged()
	End Sub
	Partial Private Sub OnRoutedDigitsChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnRoutedDigitsChanged()
	End Sub
	Partial Private Sub OnNumberOfDigitsChanging(ByVal value As System.Nullable(Of Integer))
	End Sub
	Partial Private Sub OnNumberOfDigitsChanged()
	End Sub
	#End Region
	
	Public Sub New()
		MyBase.New
		' The reference holder must exist before any setter runs, because the NumberBank setter
		' checks it on every change.
		Me._NumberBank1 = New EntityRef(Of NumberBank)()
		Me.OnCreated
	End Sub
	
	''' <summary>
	''' Identity key filled by the database and copied back on insert; it stays 0 on a new, unsaved
	''' row.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="BigInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Long
		Get
			Return Me._ID
		End Get
		Set
			If ((Me._ID = value)  _
						= false) Then
				Me.OnIDChanging(value)
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
				Me.OnIDChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StartNumber", DbType:="BigInt")>  _
	Public Property StartNumber() As System.Nullable(Of Long)
		Get
			Return Me._StartNumber
		End Get
		Set
			' Nullable Equals treats two nulls as equal and a null as different from 0. Setting 0
			' over Nothing counts as a change.
			If (Me._StartNumber.Equals(value) = false) Then
				Me.OnStartNumberChanging(value)
				Me.SendPropertyChanging
				Me._StartNumber = value
				Me.SendPropertyChanged("StartNumber")
				Me.OnStartNumberChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndNumber", DbType:="BigInt")>  _
	Public Property EndNumber() As System.Nullable(Of Long)
		Get
			Return Me._EndNumber
		End Get
		Set
			If (Me._EndNumber.Equals(value) = false) Then
				Me.OnEndNumberChanging(value)
				Me.SendPropertyChanging
				Me._EndNumber = value
				Me.SendPropertyChanged("EndNumber")
				Me.OnEndNumberChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Code", DbType:="NVarChar(9)")>  _
	Public Property Code() As String
		Get
			Return Me._Code
		End Get
		Set
			' The setter does not check length. Only the database applies the NVarChar(9) limit,
			' when the row is written.
			If (String.Equals(Me._Code, value) = false) Then
				Me.OnCodeChanging(value)
				Me.SendPropertyChanging
				Me._Code = value
				Me.SendPropertyChanged("Code")
				Me.OnCodeChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NumberBank", DbType:="Int")>  _
	Public Property NumberBank() As System.Nullable(Of Integer)
		Get
			Return Me._NumberBank
		End Get
		Set
			If (Me._NumberBank.Equals(value) = false) Then
				' Throws once NumberBank1 has been loaded or assigned, before any hook or event
				' runs. After that point the key changes only by assigning NumberBank1.
				If Me._NumberBank1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnNumberBankChanging(value)
				Me.SendPropertyChanging
				Me._NumberBank = value
				Me.SendPropertyChanged("NumberBank")
				Me.OnNumberBankChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RoutedDigits", DbType:="Int")>  _
	Public Property RoutedDigits() As System.Nullable(Of Integer)
		Get
			Return Me._RoutedDigits
		End Get
		Set
			If (Me._RoutedDigits.Equals(value) = false) Then
				Me.OnRoutedDigitsChanging(value)
				Me.SendPropertyChanging
				Me._RoutedDigits = value
				Me.SendPropertyChanged("RoutedDigits")
				Me.OnRoutedDigitsChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NumberOfDigits", DbType:="Int")>  _
	Public Property NumberOfDigits() As System.Nullable(Of Integer)
		Get
			Return Me._NumberOfDigits
		End Get
		Set
			If (Me._NumberOfDigits.Equals(value) = false) Then
				Me.OnNumberOfDigitsChanging(value)
				Me.SendPropertyChanging
				Me._NumberOfDigits = value
				Me.SendPropertyChanged("NumberOfDigits")
				Me.OnNumberOfDigitsChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="NumberBank_Conversion", Storage:="_NumberBank1", ThisKey:="NumberBank", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property NumberBank1() As NumberBank
		Get
			Return Me._NumberBank1.Entity
		End Get
		Set
			Dim previousValue As NumberBank = Me._NumberBank1.Entity
			' The OrElse lets the first assignment through even when the value is equal, so
			' assigning Nothing on a new row still marks the reference as assigned and nulls the
			' key.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._NumberBank1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' The entity is cleared before this row is removed from the old entity's
				' Conversions. A nested set to Nothing during that removal sees an equal, assigned
				' value and stops.
				If (Not (previousValue) Is Nothing) Then
					Me._NumberBank1.Entity = Nothing
					previousValue.Conversions.Remove(Me)
				End If
				' Stored before this row is added to the new entity's Conversions, so a nested set
				' to the same entity during the add does nothing.
				Me._NumberBank1.Entity = value
				If (Not (value) Is Nothing) Then
					value.Conversions.Add(Me)
					' Written to the field directly, since the NumberBank setter would throw now
					' that the reference holds a value. Assigning Nothing leaves a null key, and
					' no NumberBank change event is raised.
					Me._NumberBank = value.ID
				Else
					Me._NumberBank = New Nullable(Of Integer)()
				End If
				Me.SendPropertyChanged("NumberBank1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			' Reuses the single shared args with an empty name, so PropertyChanging never says
			' which property is about to change.
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
