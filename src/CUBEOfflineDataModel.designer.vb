Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Error")>  _
Partial Public Class [Error]
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

       Public Sub New()
		MyBase.New
		Me._Company = CType(Nothing,EntityRef(Of Company))
	End Sub


	Private _ID As Integer

	Private _Details As String

	Private _Message As String

	Private _ErrorDate As System.Nullable(Of Date)

       Private _CompanyID As System.Nullable(Of Long)

       Private _Username As String
	
	Private _Company As EntityRef(Of Company)
	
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Details", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Details() As String
		Get
			Return Me._Details
		End Get
		Set
			If (String.Equals(Me._Details, value) = false) Then
				Me.SendPropertyChanging
				Me._Details = value
				Me.SendPropertyChanged("Details")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Message", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Message() As String
		Get
			Return Me._Message
		End Get
		Set
			If (String.Equals(Me._Message, value) = false) Then
				Me.SendPropertyChanging
				Me._Message = value
				Me.SendPropertyChanged("Message")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ErrorDate", DbType:="DateTime")>  _
	Public Property ErrorDate() As System.Nullable(Of Date)
		Get
			Return Me._ErrorDate
		End Get
		Set
			If (Me._ErrorDate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ErrorDate = value
				Me.SendPropertyChanged("ErrorDate")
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
				If Me._Company.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._CompanyID = value
				Me.SendPropertyChanged("CompanyID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Username", DbType:="NVarChar(250)")>  _
	Public Property Username() As String
		Get
			Return Me._Username
		End Get
		Set
			If (String.Equals(Me._Username, value) = false) Then
				Me.SendPropertyChanging
				Me._Username = value
				Me.SendPropertyChanged("Username")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Company_Error", Storage:="_Company", ThisKey:="CompanyID", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.Errors.Remove(Me)
				End If
				Me._Company.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.Errors.Add(Me)
					Me._CompanyID = value.ID
				Else
					Me._CompanyID = New Nullable(Of Long)
				End If
				Me.SendPropertyChanged("Company")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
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

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MergeField")>  _
Partial Public Class MergeField
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

       Public Sub New()
		MyBase.New
	End Sub


	Private _ID As Long

	Private _Name As String

	Private _Value As String

	Private _Overridable As System.Nullable(Of Boolean)

       Private _LeaveLink As System.Nullable(Of Boolean)
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="BigInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Long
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="NVarChar(500)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Value", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property Value() As String
		Get
			Return Me._Value
		End Get
		Set
			If (String.Equals(Me._Value, value) = false) Then
				Me.SendPropertyChanging
				Me._Value = value
				Me.SendPropertyChanged("Value")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="Overridable", Storage:="_Overridable", DbType:="Bit")>  _
	Public Property [Overridable]() As System.Nullable(Of Boolean)
		Get
			Return Me._Overridable
		End Get
		Set
			If (Me._Overridable.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Overridable = value
				Me.SendPropertyChanged("Overridable")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LeaveLink", DbType:="Bit")>  _
       Public Property LeaveLink() As System.Nullable(Of Boolean)
		Get
			Return Me._LeaveLink
		End Get
		Set
			If (Me._LeaveLink.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._LeaveLink = value
				Me.SendPropertyChanged("LeaveLink")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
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

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.bfusers")>  _
Partial Public Class bfuser
	Inherits Object


	Public Sub New()
		MyBase.New
	End Sub


	Private _Agency_First________ As String

       Private _Agency_Last____ As String

       Private _Agency_I As System.Nullable(Of Long)

       Private _User_First_____ As String

       Private _User_Last______ As String

       Private _User_Id_ As System.Nullable(Of Long)

       Private _Created___ As System.Nullable(Of Date)

       Private _Email___________________________________ As String

       Private _Fax_______ As String

       Private _Min___ As System.Nullable(Of Double)

       Private __1_ago_ As System.Nullable(Of Double)

       Private __2_ago_ As System.Nullable(Of Double)

       Private __3_ago_ As System.Nullable(Of Double)
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Agency First        ]", Storage:="_Agency_First________", DbType:="NVarChar(255)")>  _
	Public Property Agency_First________() As String
		Get
			Return Me._Agency_First________
		End Get
		Set
			If (String.Equals(Me._Agency_First________, value) = false) Then
				Me._Agency_First________ = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Agency Last    ]", Storage:="_Agency_Last____", DbType:="NVarChar(255)")>  _
	Public Property Agency_Last____() As String
		Get
			Return Me._Agency_Last____
		End Get
		Set
			If (String.Equals(Me._Agency_Last____, value) = false) Then
				Me._Agency_Last____ = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Agency I]", Storage:="_Agency_I", DbType:="BigInt")>  _
       Public Property Agency_I() As System.Nullable(Of Long)
		Get
			Return Me._Agency_I
		End Get
		Set
			If (Me._Agency_I.Equals(value) = false) Then
				Me._Agency_I = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[User First     ]", Storage:="_User_First_____", DbType:="NVarChar(255)")>  _
	Public Property User_First_____() As String
		Get
			Return Me._User_First_____
		End Get
		Set
			If (String.Equals(Me._User_First_____, value) = false) Then
				Me._User_First_____ = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[User Last      ]", Storage:="_User_Last______", DbType:="NVarChar(255)")>  _
	Public Property User_Last______() As String
		Get
			Return Me._User_Last______
		End Get
		Set
			If (String.Equals(Me._User_Last______, value) = false) Then
				Me._User_Last______ = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[User Id ]", Storage:="_User_Id_", DbType:="BigInt")>  _
       Public Property User_Id_() As System.Nullable(Of Long)
		Get
			Return Me._User_Id_
		End Get
		Set
			If (Me._User_Id_.Equals(value) = false) Then
				Me._User_Id_ = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Created   ]", Storage:="_Created___", DbType:="DateTime")>  _
	Public Property Created___() As System.Nullable(Of Date)
		Get
			Return Me._Created___
		End Get
		Set
			If (Me._Created___.Equals(value) = false) Then
				Me._Created___ = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Email                                   ]", Storage:="_Email___________________________________", DbType:="NVarChar(255)")>  _
	Public Property Email___________________________________() As String
		Get
			Return Me._Email___________________________________
		End Get
		Set
			If (String.Equals(Me._Email___________________________________, value) = false) Then
				Me._Email___________________________________ = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Fax       ]", Storage:="_Fax_______", DbType:="NVarChar(100)")>  _
	Public Property Fax_______() As String
		Get
			Return Me._Fax_______
		End Get
		Set
			If (String.Equals(Me._Fax_______, value) = false) Then
				Me._Fax_______ = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Min   ]", Storage:="_Min___", DbType:="Float")>  _
	Public Property Min___() As System.Nullable(Of Double)
		Get
			Return Me._Min___
		End Get
		Set
			If (Me._Min___.Equals(value) = false) Then
				Me._Min___ = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[1 ago ]", Storage:="__1_ago_", DbType:="Float")>  _
	Public Property _1_ago_() As System.Nullable(Of Double)
		Get
			Return Me.__1_ago_
		End Get
		Set
			If (Me.__1_ago_.Equals(value) = false) Then
				Me.__1_ago_ = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[2 ago ]", Storage:="__2_ago_", DbType:="Float")>  _
	Public Property _2_ago_() As System.Nullable(Of Double)
		Get
			Return Me.__2_ago_
		End Get
		Set
			If (Me.__2_ago_.Equals(value) = false) Then
				Me.__2_ago_ = value
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[3 ago ]", Storage:="__3_ago_", DbType:="Float")>  _
	Public Property _3_ago_() As System.Nullable(Of Double)
		Get
			Return Me.__3_ago_
		End Get
		Set
			If (Me.__3_ago_.Equals(value) = false) Then
				Me.__3_ago_ = value
			End If
		End Set
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.admins")>  _
Partial Public Class admin
	Inherits Object


	Public Sub New()
		MyBase.New
	End Sub


       Private _CompanyID As System.Nullable(Of Long)

       Private _Username As System.Nullable(Of Long)
	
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Username", DbType:="BigInt")>  _
       Public Property Username() As System.Nullable(Of Long)
		Get
			Return Me._Username
		End Get
		Set
			If (Me._Username.Equals(value) = false) Then
				Me._Username = value
			End If
		End Set
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.companyagency")>  _
Partial Public Class companyagency
	Inherits Object


	Public Sub New()
		MyBase.New
	End Sub


       Private _Agency_First________ As String

       Private _Agency_Last_________ As String

       Private _Id______ As System.Nullable(Of Long)

       Private _Parent__ As System.Nullable(Of Long)
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Agency First        ]", Storage:="_Agency_First________", DbType:="NVarChar(255)")>  _
	Public Property Agency_First________() As String
		Get
			Return Me._Agency_First________
		End Get
		Set
			If (String.Equals(Me._Agency_First________, value) = false) Then
				Me._Agency_First________ = value
			End If
		End Set
	End Property
	
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Agency Last         ]", Storage:="_Agency_Last_________", DbType:="NVarChar(255)")>  _
	Public Property Agency_Last_________() As String
		Get
			Return Me._Agency_Last_________
		End Get
		Set
			If (String.Equals(Me._Agency_Last_________, value) = false) Then
				Me._Agency_Last_________ = value
			End If
		End Set
	End Property
	
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Id      ]", Storage:="_Id______", DbType:="BigInt")>  _
	Public Property Id______() As System.Nullable(Of Long)
		Get
			Return Me._Id______
		End Get
		Set
			If (Me._Id______.Equals(value) = false) Then
				Me._Id______ = value
			End If
		End Set
	End Property
	
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Name:="[Parent  ]", Storage:="_Parent__", DbType:="BigInt")>  _
	Public Property Parent__() As System.Nullable(Of Long)
		Get
			Return Me._Parent__
		End Get
		Set
			If (Me._Parent__.Equals(value) = false) Then
				Me._Parent__ = value
			End If
		End Set
	End Property
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ProvisionsWorkFlow")>  _
Partial Public Class ProvisionsWorkFlow
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

       Public Sub New()
		MyBase.New
	End Sub


	Private _ID As Integer

	Private _Username As String

	Private _CompanyID As String

       Private _Invite As System.Nullable(Of Boolean)

       Private _Accept As System.Nullable(Of Boolean)

       Private _NumberBank As System.Nullable(Of Boolean)

       Private _RightFax As System.Nullable(Of Boolean)

       Private _Confirmed As System.Nullable(Of Boolean)

       Private _ErrorFlag As System.Nullable(Of Boolean)

       Private _ErrorMessage As String

       Private _UserID As System.Nullable(Of System.Guid)

       Private _DateAdded As System.Nullable(Of Date)

       Private _LastActionDate As System.Nullable(Of Date)
	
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Username", DbType:="VarChar(50)")>  _
	Public Property Username() As String
		Get
			Return Me._Username
		End Get
		Set
			If (String.Equals(Me._Username, value) = false) Then
				Me.SendPropertyChanging
				Me._Username = value
				Me.SendPropertyChanged("Username")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CompanyID", DbType:="VarChar(50)")>  _
	Public Property CompanyID() As String
		Get
			Return Me._CompanyID
		End Get
		Set
			If (String.Equals(Me._CompanyID, value) = false) Then
				Me.SendPropertyChanging
				Me._CompanyID = value
				Me.SendPropertyChanged("CompanyID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Invite", DbType:="Bit")>  _
       Public Property Invite() As System.Nullable(Of Boolean)
		Get
			Return Me._Invite
		End Get
		Set
			If (Me._Invite.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Invite = value
				Me.SendPropertyChanged("Invite")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Accept", DbType:="Bit")>  _
       Public Property Accept() As System.Nullable(Of Boolean)
		Get
			Return Me._Accept
		End Get
		Set
			If (Me._Accept.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Accept = value
				Me.SendPropertyChanged("Accept")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NumberBank", DbType:="Bit")>  _
       Public Property NumberBank() As System.Nullable(Of Boolean)
		Get
			Return Me._NumberBank
		End Get
		Set
			If (Me._NumberBank.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._NumberBank = value
				Me.SendPropertyChanged("NumberBank")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RightFax", DbType:="Bit")>  _
       Public Property RightFax() As System.Nullable(Of Boolean)
		Get
			Return Me._RightFax
		End Get
		Set
			If (Me._RightFax.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._RightFax = value
				Me.SendPropertyChanged("RightFax")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Confirmed", DbType:="Bit")>  _
       Public Property Confirmed() As System.Nullable(Of Boolean)
		Get
			Return Me._Confirmed
		End Get
		Set
			If (Me._Confirmed.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Confirmed = value
				Me.SendPropertyChanged("Confirmed")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ErrorFlag", DbType:="Bit")>  _
       Public Property ErrorFlag() As System.Nullable(Of Boolean)
		Get
			Return Me._ErrorFlag
		End Get
		Set
			If (Me._ErrorFlag.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ErrorFlag = value
				Me.SendPropertyChanged("ErrorFlag")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ErrorMessage", DbType:="VarChar(500)")>  _
	Public Property ErrorMessage() As String
		Get
			Return Me._ErrorMessage
		End Get
		Set
			If (String.Equals(Me._ErrorMessage, value) = false) Then
				Me.SendPropertyChanging
				Me._ErrorMessage = value
				Me.SendPropertyChanged("ErrorMessage")
			End If
		End Set
	End Property
	
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserID", DbType:="UniqueIdentifier")>  _
       Public Property UserID() As System.Nullable(Of System.Guid)
           Get
               Return Me._UserID
           End Get
           Set(ByVal value As System.Nullable(Of System.Guid))
               If (Me._UserID.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._UserID = value
                   Me.SendPropertyChanged("UserID")
               End If
           End Set
       End Property

       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DateAdded", DbType:="DateTime")> _
       Public Property DateAdded() As System.Nullable(Of Date)
           Get
               Return Me._DateAdded
           End Get
           Set(ByVal value As System.Nullable(Of Date))
               If (Me._DateAdded.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._DateAdded = value
                   Me.SendPropertyChanged("DateAdded")
               End If
           End Set
       End Property

       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LastActionDate", DbType:="DateTime")> _
       Public Property LastActionDate() As System.Nullable(Of Date)
           Get
               Return Me._LastActionDate
           End Get
           Set(ByVal value As System.Nullable(Of Date))
               If (Me._LastActionDate.Equals(value) = False) Then
                   Me.SendPropertyChanging()
                   Me._LastActionDate = value
                   Me.SendPropertyChanged("LastActionDate")
               End If
           End Set
       End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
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

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Status")>  _
Partial Public Class Status
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	Public Sub New()
		MyBase.New
		Me._Faxes = New EntitySet(Of Fax)(AddressOf Me.attach_Faxes, AddressOf Me.detach_Faxes)
	End Sub


	Private _ID As Long

	Private _Status As String

	Private _IsBillable As System.Nullable(Of Boolean)
	
	Private _Faxes As EntitySet(Of Fax)
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="BigInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Long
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
	
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Status", DbType:="NVarChar(500)")> _
	Public Property Status() As String
		Get
               Return Me._Status
		End Get
		Set
			If (String.Equals(Me._Status, value) = false) Then
				Me.SendPropertyChanging
                   Me._Status = value
                   Me.SendPropertyChanged("Status")
               End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsBillable", DbType:="Bit")>  _
       Public Property IsBillable() As System.Nullable(Of Boolean)
		Get
			Return Me._IsBillable
		End Get
		Set
			If (Me._IsBillable.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._IsBillable = value
				Me.SendPropertyChanged("IsBillable")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Status_Fax", Storage:="_Faxes", ThisKey:="ID", OtherKey:="StatusID")>  _
	Public Property Faxes() As EntitySet(Of Fax)
		Get
			Return Me._Faxes
		End Get
		Set
			Me._Faxes.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_Faxes(ByVal entity As Fax)
		Me.SendPropertyChanging
		entity.Status = Me
	End Sub
	
	Private Sub detach_Faxes(ByVal entity As Fax)
		Me.SendPropertyChanging
		entity.Status = CType(Nothing,Status)
	End Sub
End Class
