' Maps rows of several SQL Server tables to LINQ to SQL entity classes, one class per table named
' in its Table attribute. Each Column attribute names a private field as Storage, so the framework
' reads and writes fields directly while user code goes through the properties. CompanyFax,
' ProductStartsWith and CoverPage raise PropertyChanging before and PropertyChanged after every
' real change, which lets a DataContext track edits; International, companyadmin, activeuser and
' UserGrid raise nothing. In the tracked classes, foreign-key columns are paired with EntityRef
' associations. An association setter moves the entity between parent collections and copies the
' parent's ID into the key field, while a key setter refuses changes once the association holds a
' value, so callers must use one path or the other for each entity.
Option Strict On
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions



''' <summary>
''' Row with nullable counts, money amounts, a send date and a received flag, plus optional links to
''' a Level, a Product and a Company through LevelID, ProductID and CompanyID; only ID is
''' non-nullable.
''' </summary>
<Table(Name:="dbo.CompanyFax")>  _
Public Class CompanyFax
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name is reused for every PropertyChanging
	''' notification, so no allocation happens per change, but listeners cannot tell from it which
	''' property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Long
	
	Private _CompanyID As System.Nullable(Of Long)
	
	Private _FaxID As System.Nullable(Of Integer)
	
	Private _Minutes As System.Nullable(Of Integer)
	
	Private _Cost As System.Nullable(Of Decimal)
	
	Private _TelkomRebate As System.Nullable(Of Decimal)
	
	Private _VoxRebate As System.Nullable(Of Decimal)
	
	Private _Commission As System.Nullable(Of Decimal)
	
	Private _ProductID As System.Nullable(Of Integer)
	
	Private _LevelID As System.Nullable(Of Integer)
	
	Private _DateSent As System.Nullable(Of Date)
	
	Private _Received As System.Nullable(Of Boolean)
	
	''' <summary>
	''' Each EntityRef holds the parent entity once it is loaded or assigned; both the key setters
	''' and the association setters check its HasLoadedOrAssignedValue flag.
	''' </summary>
	Private _Level As EntityRef(Of Level)
	
	Private _Product As EntityRef(Of Product)
	
	Private _Company As EntityRef(Of Company)
	
	Public Sub New()
		MyBase.New
		' CType(Nothing, ...) gives the default EntityRef structure: no entity, and
		' HasLoadedOrAssignedValue is False, so the key properties can still be set freely until
		' an association is touched.
		Me._Level = CType(Nothing, EntityRef(Of Level))
		Me._Product = CType(Nothing, EntityRef(Of Product))
		Me._Company = CType(Nothing, EntityRef(Of Company))
	End Sub
	
	''' <summary>
	''' The database generates the identity value; with AutoSync.OnInsert, LINQ to SQL writes it
	''' back into _ID after an insert, through Storage and not through this setter.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="BigInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Long
		Get
			Return Me._ID
		End Get
		Set
			' Setting the same value is a no-op, so no change events fire and the DataContext sees
			' no edit.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CompanyID", DbType:="BigInt")>  _
	Public Property CompanyID() As System.Nullable(Of Long)
		Get
			Return Me._CompanyID
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and Nothing versus a value as
			' different, e.g. Nothing to 5 proceeds, while 5 to 5 stops here.
			If (Me._CompanyID.Equals(value) = false) Then
				' Once the Company reference has been loaded or assigned, the key may change only
				' through the Company property; otherwise the key and the referenced entity could
				' disagree, so this throws before any event is raised.
				If (Me._Company.HasLoadedOrAssignedValue = true) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._CompanyID = value
				Me.SendPropertyChanged("CompanyID")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FaxID", DbType:="Int")>  _
	Public Property FaxID() As System.Nullable(Of Integer)
		Get
			Return Me._FaxID
		End Get
		Set
			If (Me._FaxID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._FaxID = value
				Me.SendPropertyChanged("FaxID")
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
				Me.SendPropertyChanging
				Me._Minutes = value
				Me.SendPropertyChanged("Minutes")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Cost", DbType:="Money")>  _
	Public Property Cost() As System.Nullable(Of Decimal)
		Get
			Return Me._Cost
		End Get
		Set
			' Decimal equality ignores scale, so changing 1.0 to 1.00 counts as no change and
			' raises nothing.
			If (Me._Cost.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Cost = value
				Me.SendPropertyChanged("Cost")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TelkomRebate", DbType:="Money")>  _
	Public Property TelkomRebate() As System.Nullable(Of Decimal)
		Get
			Return Me._TelkomRebate
		End Get
		Set
			If (Me._TelkomRebate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TelkomRebate = value
				Me.SendPropertyChanged("TelkomRebate")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_VoxRebate", DbType:="Money")>  _
	Public Property VoxRebate() As System.Nullable(Of Decimal)
		Get
			Return Me._VoxRebate
		End Get
		Set
			If (Me._VoxRebate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._VoxRebate = value
				Me.SendPropertyChanged("VoxRebate")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Commission", DbType:="Money")>  _
	Public Property Commission() As System.Nullable(Of Decimal)
		Get
			Return Me._Commission
		End Get
		Set
			If (Me._Commission.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Commission = value
				Me.SendPropertyChanged("Commission")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProductID", DbType:="Int")>  _
	Public Property ProductID() As System.Nullable(Of Integer)
		Get
			Return Me._ProductID
		End Get
		Set
			If (Me._ProductID.Equals(value) = false) Then
				' Same rule as CompanyID: after Product has been loaded or assigned, change the
				' link through the Product property instead.
				If (Me._Product.HasLoadedOrAssignedValue = true) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._ProductID = value
				Me.SendPropertyChanged("ProductID")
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
				' Same rule for the Level link: use the Level property once _Level holds a value.
				If (Me._Level.HasLoadedOrAssignedValue = true) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._LevelID = value
				Me.SendPropertyChanged("LevelID")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DateSent", DbType:="DateTime")>  _
	Public Property DateSent() As System.Nullable(Of Date)
		Get
			Return Me._DateSent
		End Get
		Set
			' Date equality compares ticks only, so two values at the same instant but with
			' different Kind count as equal.
			If (Me._DateSent.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._DateSent = value
				Me.SendPropertyChanged("DateSent")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Received", DbType:="Bit")>  _
	Public Property Received() As System.Nullable(Of Boolean)
		Get
			Return Me._Received
		End Get
		Set
			If (Me._Received.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Received = value
				Me.SendPropertyChanged("Received")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' Keeps both ends of the link consistent: the fax leaves the old Level's CompanyFaxes, joins
	''' the new one's, and LevelID follows. Example: moving from a Level with ID 3 to one with ID 7
	''' removes the fax from the first, adds it to the second, sets _LevelID to 7 and raises
	''' "Level".
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Level_CompanyFax", Storage:="_Level", ThisKey:="LevelID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property Level() As Level
		Get
			Return Me._Level.Entity
		End Get
		Set
			Dim previousValue As Level = Me._Level.Entity
			' The second test lets a first assignment of Nothing through when nothing was loaded
			' yet, so that it still marks the reference as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._Level.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is cleared before the old parent's collection is touched; if
					' that Remove calls back into this setter, the inner call sees Nothing equal
					' to Nothing with a value already assigned and returns at once.
					Me._Level.Entity = Nothing
					previousValue.CompanyFaxes.Remove(Me)
				End If
				Me._Level.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.CompanyFaxes.Add(Me)
					' The field is written directly because the LevelID setter would throw now
					' that _Level holds a value.
					Me._LevelID = value.ID
				Else
					' Assigning Nothing also clears the key, so the row is saved with a NULL
					' LevelID.
					Me._LevelID = CType(Nothing,Nullable(Of Integer))
				End If
				' Only "Level" is announced; no PropertyChanged is raised for LevelID even though
				' its value changed.
				Me.SendPropertyChanged("Level")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' Same steps as Level, moving the fax between Products' CompanyFaxes and syncing _ProductID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Product_CompanyFax", Storage:="_Product", ThisKey:="ProductID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property Product() As Product
		Get
			Return Me._Product.Entity
		End Get
		Set
			Dim previousValue As Product = Me._Product.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._Product.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._Product.Entity = Nothing
					previousValue.CompanyFaxes.Remove(Me)
				End If
				Me._Product.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.CompanyFaxes.Add(Me)
					Me._ProductID = value.ID
				Else
					Me._ProductID = CType(Nothing,Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("Product")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' Same steps as Level, using Companies' CompanyFaxes; the key here is a nullable Long to match
	''' the BigInt column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Company_CompanyFax", Storage:="_Company", ThisKey:="CompanyID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property Company() As Company
		Get
			Return Me._Company.Entity
		End Get
		Set
			Dim previousValue As Company = Me._Company.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._Company.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._Company.Entity = Nothing
					previousValue.CompanyFaxes.Remove(Me)
				End If
				Me._Company.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.CompanyFaxes.Add(Me)
					Me._CompanyID = value.ID
				Else
					Me._CompanyID = CType(Nothing,Nullable(Of Long))
				End If
				Me.SendPropertyChanged("Company")
			End If
			
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Raised before a field changes, which is when a LINQ to SQL change tracker listening here
	''' records the original values; Overridable so a derived class can add behaviour.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the hidden delegate field VB creates for the event; it is
		' Nothing while no handler is attached.
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
		
	End Sub
	
	''' <summary>
	''' Unlike the changing notification, each call allocates new arguments carrying the exact
	''' property name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
		
	End Sub
End Class

''' <summary>
''' Row of dbo.International with no change notification, so a DataContext has to compare against
''' its own copy of the original values to find edits; ID is not marked as a primary key, so LINQ to
''' SQL does not treat rows of this class as updatable or deletable.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.International")>  _
Public Class International
	
	Private _ID As Integer
	
	Private _Country As String
	
	Private _Code As String
	
	Private _Price As System.Nullable(Of Decimal)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="Int NOT NULL")>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			' The equality checks here only skip redundant writes; nothing observes them.
			If ((Me._ID = value)  _
						= false) Then
				Me._ID = value
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Country", DbType:="NVarChar(500)")>  _
	Public Property Country() As String
		Get
			Return Me._Country
		End Get
		Set
			If (String.Equals(Me._Country, value) = false) Then
				Me._Country = value
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Code", DbType:="NVarChar(50)")>  _
	Public Property Code() As String
		Get
			Return Me._Code
		End Get
		Set
			If (String.Equals(Me._Code, value) = false) Then
				Me._Code = value
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Price", DbType:="Money")>  _
	Public Property Price() As System.Nullable(Of Decimal)
		Get
			Return Me._Price
		End Get
		Set
			If (Me._Price.Equals(value) = false) Then
				Me._Price = value
			End If
			
		End Set
	End Property
End Class

''' <summary>
''' Row linking an optional Product to a StartsWith string of up to 50 characters, with the same
''' notification and key rules as CompanyFax.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ProductStartsWith")>  _
Public Class ProductStartsWith
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _ProductID As System.Nullable(Of Integer)
	
	Private _StartsWith As String
	
	Private _Product As EntityRef(Of Product)
	
	Public Sub New()
		MyBase.New
		Me._Product = CType(Nothing, EntityRef(Of Product))
	End Sub
	
	''' <summary>
	''' Database-generated Int identity, written back after insert as for CompanyFax.ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProductID", DbType:="Int")>  _
	Public Property ProductID() As System.Nullable(Of Integer)
		Get
			Return Me._ProductID
		End Get
		Set
			If (Me._ProductID.Equals(value) = false) Then
				' Throws once _Product has a loaded or assigned value; change the link through
				' Product instead.
				If (Me._Product.HasLoadedOrAssignedValue = true) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._ProductID = value
				Me.SendPropertyChanged("ProductID")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StartsWith", DbType:="NVarChar(50)")>  _
	Public Property StartsWith() As String
		Get
			Return Me._StartsWith
		End Get
		Set
			If (String.Equals(Me._StartsWith, value) = false) Then
				Me.SendPropertyChanging
				Me._StartsWith = value
				Me.SendPropertyChanged("StartsWith")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' Same steps as CompanyFax.Product, but the row moves between Products' ProductStartsWiths
	''' collections.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Product_ProductStartsWith", Storage:="_Product", ThisKey:="ProductID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property Product() As Product
		Get
			Return Me._Product.Entity
		End Get
		Set
			Dim previousValue As Product = Me._Product.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._Product.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._Product.Entity = Nothing
					' Cleared before removal for the same re-entry reason as in CompanyFax.Level.
					previousValue.ProductStartsWiths.Remove(Me)
				End If
				Me._Product.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.ProductStartsWiths.Add(Me)
					Me._ProductID = value.ID
				Else
					Me._ProductID = CType(Nothing,Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("Product")
			End If
			
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
		
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
		
	End Sub
End Class

''' <summary>
''' Row of dbo.companyadmins with three nullable columns and no primary key or change notification.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.companyadmins")>  _
Public Class companyadmin
	
	Private _Parent_Id As System.Nullable(Of Long)
	
	Private _Id As System.Nullable(Of Long)
	
	Private _Name As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' The bracketed Name maps this property to a column whose name contains a space.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Parent Id]", Storage:="_Parent_Id", DbType:="BigInt")>  _
	Public Property Parent_Id() As System.Nullable(Of Long)
		Get
			Return Me._Parent_Id
		End Get
		Set
			If (Me._Parent_Id.Equals(value) = false) Then
				Me._Parent_Id = value
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Id", DbType:="BigInt")>  _
	Public Property Id() As System.Nullable(Of Long)
		Get
			Return Me._Id
		End Get
		Set
			If (Me._Id.Equals(value) = false) Then
				Me._Id = value
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="NVarChar(255)")>  _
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
End Class

''' <summary>
''' Row of dbo.activeusers with one nullable BigInt and six NVarChar(255) columns; there is no key
''' and no change notification.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.activeusers")>  _
Public Class activeuser
	
	Private _Id As System.Nullable(Of Long)
	
	Private _Parent As String
	
	Private _User As String
	
	Private _Username As String
	
	Private _Fax_Number As String
	
	Private _Document_Format As String
	
	Private _Email_Address As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Id", DbType:="BigInt")>  _
	Public Property Id() As System.Nullable(Of Long)
		Get
			Return Me._Id
		End Get
		Set
			If (Me._Id.Equals(value) = false) Then
				Me._Id = value
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Parent", DbType:="NVarChar(255)")>  _
	Public Property Parent() As String
		Get
			Return Me._Parent
		End Get
		Set
			If (String.Equals(Me._Parent, value) = false) Then
				Me._Parent = value
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' User is a T-SQL keyword, so the column name is bracketed for generated SQL.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[User]", Storage:="_User", DbType:="NVarChar(255)")>  _
	Public Property User() As String
		Get
			Return Me._User
		End Get
		Set
			If (String.Equals(Me._User, value) = false) Then
				Me._User = value
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Username", DbType:="NVarChar(255)")>  _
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
	''' Bracketed because the column name contains a space; the same applies to the two mappings
	''' below.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Fax Number]", Storage:="_Fax_Number", DbType:="NVarChar(255)")>  _
	Public Property Fax_Number() As String
		Get
			Return Me._Fax_Number
		End Get
		Set
			If (String.Equals(Me._Fax_Number, value) = false) Then
				Me._Fax_Number = value
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Document Format]", Storage:="_Document_Format", DbType:="NVarChar(255)")>  _
	Public Property Document_Format() As String
		Get
			Return Me._Document_Format
		End Get
		Set
			If (String.Equals(Me._Document_Format, value) = false) Then
				Me._Document_Format = value
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Email Address]", Storage:="_Email_Address", DbType:="NVarChar(255)")>  _
	Public Property Email_Address() As String
		Get
			Return Me._Email_Address
		End Get
		Set
			If (String.Equals(Me._Email_Address, value) = false) Then
				Me._Email_Address = value
			End If
			
		End Set
	End Property
End Class

''' <summary>
''' Single-column row shape with an empty table name; Username is declared non-nullable and no
''' DbType is given.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="")>  _
Public Class UserGrid
	
	Private _Username As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Username", CanBeNull:=false)>  _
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
End Class

''' <summary>
''' Row of dbo.CoverPage with a name, HTML content, a soft Deleted flag and an optional Company
''' link; it follows the same notification and key rules as CompanyFax.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.CoverPage")>  _
Public Class CoverPage
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _CoverPageID As Integer
	
	Private _CoverPage As String
	
	Private _HTMLContent As String
	
	Private _CompanyID As System.Nullable(Of Long)
	
	Private _Deleted As System.Nullable(Of Boolean)
	
	Private _Company As EntityRef(Of Company)
	
	Public Sub New()
		MyBase.New
		Me._Company = CType(Nothing, EntityRef(Of Company))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CoverPageID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property CoverPageID() As Integer
		Get
			Return Me._CoverPageID
		End Get
		Set
			If ((Me._CoverPageID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._CoverPageID = value
				Me.SendPropertyChanged("CoverPageID")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' The property is named CoverPage1 but maps to the CoverPage column through Name; bindings
	''' must listen for "CoverPage1", the name it raises.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CoverPage", Name:="CoverPage", DbType:="NVarChar(500)")>  _
	Public Property CoverPage1() As String
		Get
			Return Me._CoverPage
		End Get
		Set
			If (String.Equals(Me._CoverPage, value) = false) Then
				Me.SendPropertyChanging
				Me._CoverPage = value
				Me.SendPropertyChanged("CoverPage1")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' UpdateCheck.Never leaves this NText column out of the optimistic concurrency check on
	''' update, so conflicting edits to the HTML are not detected.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_HTMLContent", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property HTMLContent() As String
		Get
			Return Me._HTMLContent
		End Get
		Set
			If (String.Equals(Me._HTMLContent, value) = false) Then
				Me.SendPropertyChanging
				Me._HTMLContent = value
				Me.SendPropertyChanged("HTMLContent")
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
				' Throws once _Company holds a value; relink through the Company property.
				If (Me._Company.HasLoadedOrAssignedValue = true) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._CompanyID = value
				Me.SendPropertyChanged("CompanyID")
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
				Me.SendPropertyChanging
				Me._Deleted = value
				Me.SendPropertyChanged("Deleted")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Company_CoverPage", Storage:="_Company", ThisKey:="CompanyID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property Company() As Company
		Get
			Return Me._Company.Entity
		End Get
		Set
			' Same steps as CompanyFax.Company, moving the page between Companies' CoverPages
			' collections and syncing _CompanyID.
			Dim previousValue As Company = Me._Company.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._Company.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._Company.Entity = Nothing
					previousValue.CoverPages.Remove(Me)
				End If
				Me._Company.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.CoverPages.Add(Me)
					Me._CompanyID = value.ID
				Else
					Me._CompanyID = CType(Nothing,Nullable(Of Long))
				End If
				Me.SendPropertyChanged("Company")
			End If
			
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Same pattern as the other tracked classes: the shared empty-named arguments go out before a
	''' change, and a named PropertyChanged goes out after it.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
		
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
		
	End Sub
End Class
