' Maps one row of the dbo.Numbers table to an object for LINQ to SQL. The row holds nullable
' columns plus two foreign keys, to a number bank and to a company. Each column setter compares
' the new value with the stored one and, only when they differ, raises PropertyChanging, stores
' the value and raises PropertyChanged, so a change tracker sees each edit. The NumberBank and
' Company setters keep the key fields and the parent's Numbers collection in step, so a link set
' on either side is reflected on the other.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Collections.Generic

<Table(Name:="dbo.Numbers")>  _
Public Class Number
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' Shared by every instance and every PropertyChanging event. The empty name tells listeners
	''' only that some property is about to change, not which one.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Long
	
	Private _NumberBankID As System.Nullable(Of Integer)
	
	Private _Number As System.Nullable(Of Long)
	
	Private _Used As System.Nullable(Of Boolean)
	
	Private _UserID As System.Nullable(Of System.Guid)
	
	Private _CreatedBy As String
	
	Private _UpdatedBy As String
	
	Private _DateUpdated As System.Nullable(Of Date)
	
	Private _DateCreated As System.Nullable(Of Date)
	
	Private _Deleted As System.Nullable(Of Boolean)
	
	Private _CompanyID As System.Nullable(Of Long)
	
	''' <summary>
	''' Lazy references to the parent rows. _NumberBankID and _CompanyID hold the same links as
	''' plain values, and the setters below keep the two forms in agreement.
	''' </summary>
	Private _NumberBank As EntityRef(Of NumberBank)
	
	Private _Company As EntityRef(Of Company)
	
	Public Sub New()
		MyBase.New
		' Resets both references to their default, so neither parent counts as loaded or assigned
		' until one is read or set.
		Me._NumberBank = CType(Nothing,EntityRef(Of NumberBank))
		Me._Company = CType(Nothing,EntityRef(Of Company))
	End Sub
	
	''' <summary>
	''' The database assigns this identity value on insert, and AutoSync.OnInsert copies it back
	''' into _ID afterwards.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="BigInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Long
		Get
			Return Me._ID
		End Get
		Set
			' Events are raised only when the value actually differs, so assigning the current
			' value again is not tracked as an edit.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_NumberBankID", DbType:="Int")>  _
	Public Property NumberBankID() As System.Nullable(Of Integer)
		Get
			Return Me._NumberBankID
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal, so setting Nothing over Nothing
			' raises no events, while going from Nothing to 5 does.
			If (Me._NumberBankID.Equals(value) = false) Then
				' Once the NumberBank reference has been loaded or assigned, the key may change
				' only through that property, so changing it here throws.
				If Me._NumberBank.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._NumberBankID = value
				Me.SendPropertyChanged("NumberBankID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Number", DbType:="BigInt")>  _
	Public Property Number() As System.Nullable(Of Long)
		Get
			Return Me._Number
		End Get
		Set
			If (Me._Number.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Number = value
				Me.SendPropertyChanged("Number")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Used", DbType:="Bit")>  _
	Public Property Used() As System.Nullable(Of Boolean)
		Get
			Return Me._Used
		End Get
		Set
			If (Me._Used.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Used = value
				Me.SendPropertyChanged("Used")
			End If
		End Set
	End Property
	
	<Column(Storage:="_UserID", DbType:="UniqueIdentifier")>  _
	Public Property UserID() As System.Nullable(Of System.Guid)
		Get
			Return Me._UserID
		End Get
		Set
			If (Me._UserID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._UserID = value
				Me.SendPropertyChanged("UserID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_CreatedBy", DbType:="NVarChar(50)")>  _
	Public Property CreatedBy() As String
		Get
			Return Me._CreatedBy
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side and compares ordinally, so
			' changing only letter case, as from abc to ABC, counts as a change.
			If (String.Equals(Me._CreatedBy, value) = false) Then
				Me.SendPropertyChanging
				Me._CreatedBy = value
				Me.SendPropertyChanged("CreatedBy")
			End If
		End Set
	End Property
	
	<Column(Storage:="_UpdatedBy", DbType:="NVarChar(50)")>  _
	Public Property UpdatedBy() As String
		Get
			Return Me._UpdatedBy
		End Get
		Set
			If (String.Equals(Me._UpdatedBy, value) = false) Then
				Me.SendPropertyChanging
				Me._UpdatedBy = value
				Me.SendPropertyChanged("UpdatedBy")
			End If
		End Set
	End Property
	
	<Column(Storage:="_DateUpdated", DbType:="DateTime")>  _
	Public Property DateUpdated() As System.Nullable(Of Date)
		Get
			Return Me._DateUpdated
		End Get
		Set
			If (Me._DateUpdated.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._DateUpdated = value
				Me.SendPropertyChanged("DateUpdated")
			End If
		End Set
	End Property
	
	<Column(Storage:="_DateCreated", DbType:="DateTime")>  _
	Public Property DateCreated() As System.Nullable(Of Date)
		Get
			Return Me._DateCreated
		End Get
		Set
			If (Me._DateCreated.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._DateCreated = value
				Me.SendPropertyChanged("DateCreated")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Deleted", DbType:="Bit")>  _
	Public Property Deleted() As System.Nullable(Of Boolean)
		Get
			Return Me._Deleted
		End Get
		Set
			If (Me._Deleted.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Deleted = value
				Me.SendPropertyChanged("Deleted")
			End If
		End Set
	End Property
	
	<Column(Storage:="_CompanyID", DbType:="BigInt")>  _
	Public Property CompanyID() As System.Nullable(Of Long)
		Get
			Return Me._CompanyID
		End Get
		Set
			If (Me._CompanyID.Equals(value) = false) Then
				If Me._Company.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._CompanyID = value
				Me.SendPropertyChanged("CompanyID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Matches NumberBankID here against NumberBank.ID; IsForeignKey marks this side as the one
	''' holding the key column.
	''' </summary>
	<Association(Name:="NumberBank_Number", Storage:="_NumberBank", ThisKey:="NumberBankID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property NumberBank() As NumberBank
		Get
			Return Me._NumberBank.Entity
		End Get
		Set
			Dim previousValue As NumberBank = Me._NumberBank.Entity
			' Proceeds when the parent differs, or on a first assignment even if the value is
			' equal, so the reference becomes marked as assigned.
			If (Object.Equals(previousValue, value)  _
						= false)  _
						OrElse (Me._NumberBank.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If (previousValue Is Nothing) = false Then
					' The reference is cleared before Remove because Remove calls back into this
					' setter through the old bank's detach handler. With Entity already Nothing,
					' that nested call finds nothing to change and returns.
					Me._NumberBank.Entity = Nothing
					previousValue.Numbers.Remove(Me)
				End If
				' The new entity is stored before Add, whose attach handler sets NumberBank = Me
				' again. previousValue then equals value and the reference is already assigned, so
				' the nested call does nothing.
				Me._NumberBank.Entity = value
				If (value Is Nothing) = false Then
					value.Numbers.Add(Me)
					' Writes the backing field directly, because the NumberBankID setter would
					' throw now that the reference holds a value.
					Me._NumberBankID = value.ID
				Else
					' Clearing the parent also clears the key, so an unlinked Number stores
					' Nothing in NumberBankID.
					Me._NumberBankID = CType(Nothing,Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("NumberBank")
			End If
		End Set
	End Property
	
	<Association(Name:="Company_Number", Storage:="_Company", ThisKey:="CompanyID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property Company() As Company
		Get
			Return Me._Company.Entity
		End Get
		Set
			Dim previousValue As Company = Me._Company.Entity
			' Mirrors the NumberBank setter step for step, using Company.Numbers and _CompanyID in
			' place of the bank's collection and key.
			If (Object.Equals(previousValue, value)  _
						= false)  _
						OrElse (Me._Company.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If (previousValue Is Nothing) = false Then
					Me._Company.Entity = Nothing
					previousValue.Numbers.Remove(Me)
				End If
				Me._Company.Entity = value
				If (value Is Nothing) = false Then
					value.Numbers.Add(Me)
					Me._CompanyID = value.ID
				Else
					Me._CompanyID = CType(Nothing,Nullable(Of Long))
				End If
				Me.SendPropertyChanged("Company")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the hidden field behind the event. It is Nothing when no
		' handler is attached, and in that case nothing is raised.
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		' Unlike the changing event, this one builds new args carrying the property name each
		' time.
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
End Class
