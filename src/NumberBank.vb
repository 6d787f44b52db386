' Maps one row of the dbo.NumberBank table for LINQ to SQL: a name, start and end values, a
' soft-delete flag and an owning company. Column setters use the same compare-then-notify pattern,
' raising PropertyChanging and PropertyChanged only on a real change. Two child collections,
' Numbers and Conversions, have attach and detach handlers that point each added child back at
' this bank and each removed child at Nothing. The Company reference keeps CompanyID and the
' company's NumberBanks collection in step.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Collections.Generic

<Table(Name:="dbo.NumberBank")>  _
Public Class NumberBank
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty name, reused for every PropertyChanging event.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Name As String
	
	Private _Deleted As System.Nullable(Of Boolean)
	
	Private _StartNumber As System.Nullable(Of Long)
	
	Private _EndNumber As System.Nullable(Of Long)
	
	Private _CompanyID As System.Nullable(Of Long)
	
	Private _Numbers As EntitySet(Of Number)
	
	Private _Conversions As EntitySet(Of Conversion)
	
	Private _Company As EntityRef(Of Company)
	
	Public Sub New()
		MyBase.New
		' Each set gets its handler pair here. Adding a Number to Numbers runs attach_Numbers and
		' removing one runs detach_Numbers; Conversions works the same way with its own pair.
		Me._Numbers = New EntitySet(Of Number)(AddressOf Me.attach_Numbers, AddressOf Me.detach_Numbers)
		Me._Conversions = New EntitySet(Of Conversion)(AddressOf Me.attach_Conversions, AddressOf Me.detach_Conversions)
		Me._Company = CType(Nothing,EntityRef(Of Company))
	End Sub
	
	''' <summary>
	''' Identity value copied back after insert. It is an Integer, matching the Integer-typed
	''' NumberBankID key on Number.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Name", DbType:="NVarChar(50)")>  _
	Public Property Name() As String
		Get
			Return Me._Name
		End Get
		Set
			If (String.Equals(Me._Name, value) = false) Then
				Me.SendPropertyChanging
				Me._Name = value
				Me.SendPropertyChanged("Name")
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
	
	<Column(Storage:="_StartNumber", DbType:="BigInt")>  _
	Public Property StartNumber() As System.Nullable(Of Long)
		Get
			Return Me._StartNumber
		End Get
		Set
			If (Me._StartNumber.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._StartNumber = value
				Me.SendPropertyChanged("StartNumber")
			End If
		End Set
	End Property
	
	<Column(Storage:="_EndNumber", DbType:="BigInt")>  _
	Public Property EndNumber() As System.Nullable(Of Long)
		Get
			Return Me._EndNumber
		End Get
		Set
			If (Me._EndNumber.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._EndNumber = value
				Me.SendPropertyChanged("EndNumber")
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
				' Throws once Company has been loaded or assigned, since the key may then change
				' only through the Company property.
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
	''' Holds the Number rows whose NumberBankID equals this ID. There is no IsForeignKey here, so
	''' the key column lives on the Number side.
	''' </summary>
	<Association(Name:="NumberBank_Number", Storage:="_Numbers", ThisKey:="ID", OtherKey:="NumberBankID")>  _
	Public Property Numbers() As EntitySet(Of Number)
		Get
			Return Me._Numbers
		End Get
		Set
			' Assign copies the given items into this same set object, so the attach and detach
			' handlers wired in the constructor stay in place.
			Me._Numbers.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Matches Conversion rows whose NumberBank member equals this ID. The reference that the
	''' handlers below set on each Conversion is NumberBank1.
	''' </summary>
	<Association(Name:="NumberBank_Conversion", Storage:="_Conversions", ThisKey:="ID", OtherKey:="NumberBank")>  _
	Public Property Conversions() As EntitySet(Of Conversion)
		Get
			Return Me._Conversions
		End Get
		Set
			Me._Conversions.Assign(value)
		End Set
	End Property
	
	<Association(Name:="Company_NumberBank", Storage:="_Company", ThisKey:="CompanyID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property Company() As Company
		Get
			Return Me._Company.Entity
		End Get
		Set
			Dim previousValue As Company = Me._Company.Entity
			' Same order as Number's parent setters. The old reference is cleared before removal
			' from the old company's list, and the new one is stored before the add. CompanyID is
			' written directly because its setter would throw once the reference is assigned.
			If (Object.Equals(previousValue, value)  _
						= false)  _
						OrElse (Me._Company.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If (previousValue Is Nothing) = false Then
					Me._Company.Entity = Nothing
					previousValue.NumberBanks.Remove(Me)
				End If
				Me._Company.Entity = value
				If (value Is Nothing) = false Then
					value.NumberBanks.Add(Me)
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
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_Numbers(ByVal entity As Number)
		' Assigning the child's NumberBank runs Number's setter, which stores this bank and copies
		' this ID into NumberBankID. When the add itself came from that setter, the bank is
		' already stored and the call changes nothing.
		Me.SendPropertyChanging
		entity.NumberBank = Me
	End Sub
	
	Private Sub detach_Numbers(ByVal entity As Number)
		Me.SendPropertyChanging
		' Clearing the child's reference through Number's setter also sets its NumberBankID to
		' Nothing.
		entity.NumberBank = Nothing
	End Sub
	
	Private Sub attach_Conversions(ByVal entity As Conversion)
		Me.SendPropertyChanging
		' Conversions use their NumberBank1 member as the back reference: it is set to this bank
		' on attach and to Nothing on detach.
		entity.NumberBank1 = Me
	End Sub
	
	Private Sub detach_Conversions(ByVal entity As Conversion)
		Me.SendPropertyChanging
		entity.NumberBank1 = Nothing
	End Sub
	
End Class
