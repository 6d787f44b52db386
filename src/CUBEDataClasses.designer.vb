Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Invitation")>  _
Public Class Invitation
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _UserID As System.Guid
    
    Private _companyID As Long
    
    Private _FName As String
    
    Private _Surname As String
    
    Private _email As String
    
    Private _provisioned As System.Nullable(Of Boolean)
    
    Private _expired As System.Nullable(Of Boolean)
    
    Private _createdby As String
    
    Private _dateinvited As System.DateTime
    
    Private _expirydate As System.DateTime
    
    Private _numberbankID As System.Nullable(Of Integer)
    
    Private _campaignName As String
    
    Private _Promotions As Boolean
    
    Private _Company As System.Data.Linq.EntityRef(Of Company)
    
    Public Sub New()
        MyBase.New
        Me._Company = CType(Nothing,System.Data.Linq.EntityRef(Of Company))
    End Sub
    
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserID", DbType:="UniqueIdentifier NOT NULL")>  _
    Public Property UserID() As System.Guid
        Get
            Return Me._UserID
        End Get
        Set
            If ((Me._UserID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._UserID = value
                Me.SendPropertyChanged("UserID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_companyID", DbType:="BigInt NOT NULL")>  _
    Public Property companyID() As Long
        Get
            Return Me._companyID
        End Get
        Set
            If ((Me._companyID = value)  _
                        = false) Then
                If Me._Company.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._companyID = value
                Me.SendPropertyChanged("companyID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FName", DbType:="NVarChar(500) NOT NULL", CanBeNull:=false)>  _
    Public Property FName() As String
        Get
            Return Me._FName
        End Get
        Set
            If (String.Equals(Me._FName, value) = false) Then
                Me.SendPropertyChanging
                Me._FName = value
                Me.SendPropertyChanged("FName")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Surname", DbType:="NVarChar(500) NOT NULL", CanBeNull:=false)>  _
    Public Property Surname() As String
        Get
            Return Me._Surname
        End Get
        Set
            If (String.Equals(Me._Surname, value) = false) Then
                Me.SendPropertyChanging
                Me._Surname = value
                Me.SendPropertyChanged("Surname")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_email", DbType:="NVarChar(500) NOT NULL", CanBeNull:=false)>  _
    Public Property email() As String
        Get
            Return Me._email
        End Get
        Set
            If (String.Equals(Me._email, value) = false) Then
                Me.SendPropertyChanging
                Me._email = value
                Me.SendPropertyChanged("email")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_provisioned", DbType:="Bit")>  _
    Public Property provisioned() As System.Nullable(Of Boolean)
        Get
            Return Me._provisioned
        End Get
        Set
            If (Me._provisioned.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._provisioned = value
                Me.SendPropertyChanged("provisioned")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_expired", DbType:="Bit")>  _
    Public Property expired() As System.Nullable(Of Boolean)
        Get
            Return Me._expired
        End Get
        Set
            If (Me._expired.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._expired = value
                Me.SendPropertyChanged("expired")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_createdby", DbType:="NVarChar(500) NOT NULL", CanBeNull:=false)>  _
    Public Property createdby() As String
        Get
            Return Me._createdby
        End Get
        Set
            If (String.Equals(Me._createdby, value) = false) Then
                Me.SendPropertyChanging
                Me._createdby = value
                Me.SendPropertyChanged("createdby")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_dateinvited", DbType:="Date NOT NULL")>  _
    Public Property dateinvited() As System.DateTime
        Get
            Return Me._dateinvited
        End Get
        Set
            If ((Me._dateinvited = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._dateinvited = value
                Me.SendPropertyChanged("dateinvited")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_expirydate", DbType:="Date NOT NULL")>  _
    Public Property expirydate() As System.DateTime
        Get
            Return Me._expirydate
        End Get
        Set
            If ((Me._expirydate = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._expirydate = value
                Me.SendPropertyChanged("expirydate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_numberbankID", DbType:="Int")>  _
    Public Property numberbankID() As System.Nullable(Of Integer)
        Get
            Return Me._numberbankID
        End Get
        Set
            If (Me._numberbankID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._numberbankID = value
                Me.SendPropertyChanged("numberbankID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_campaignName", DbType:="NVarChar(500)")>  _
    Public Property campaignName() As String
        Get
            Return Me._campaignName
        End Get
        Set
            If (String.Equals(Me._campaignName, value) = false) Then
                Me.SendPropertyChanging
                Me._campaignName = value
                Me.SendPropertyChanged("campaignName")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Promotions", DbType:="Bit NOT NULL")>  _
    Public Property Promotions() As Boolean
        Get
            Return Me._Promotions
        End Get
        Set
            If ((Me._Promotions = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._Promotions = value
                Me.SendPropertyChanged("Promotions")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Company_Invitation", Storage:="_Company", ThisKey:="companyID", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property Company() As Company
        Get
            Return Me._Company.Entity
        End Get
        Set
            Dim previousValue As Company = Me._Company.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._Company.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._Company.Entity = Nothing
                    previousValue.Invitations.Remove(Me)
                End If
                Me._Company.Entity = value
                If (Not (value) Is Nothing) Then
                    value.Invitations.Add(Me)
                    Me._companyID = value.ID
                Else
                    Me._companyID = CType(Nothing,Long)
                End If
                Me.SendPropertyChanged("Company")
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
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.UserData")>  _
Public Class UserData
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _UserDataID As Long
    
    Private _Userid As System.Nullable(Of System.Guid)
    
    Private _Firstname As String
    
    Private _Surname As String
    
    Private _Reference As String
    
    Private _Fax As String
    
    Private _Phone As String
    
    Private _Username As String
    
    Private _CreatedBy As String
    
    Private _UpdatedBy As String
    
    Private _DateUpdated As String
    
    Private _ID As String
    
    Private _CompanyID As System.Nullable(Of Long)
    
    Private _FormatID As System.Nullable(Of Integer)
    
    Private _Deleted As System.Nullable(Of Boolean)
    
    Private _SendLoginDetails As System.Nullable(Of Boolean)
    
    Private _NumberBank As String
    
    Private _OutboundCreatedDate As System.Nullable(Of Date)
    
    Private _CompanyTypeID As System.Nullable(Of Integer)
    
    Private _Notify As System.Nullable(Of Boolean)
    
    Private _NotificationEmail As String
    
    Private _Promotions As Boolean
    
    Private _FaxForward As String
    
    Private _aspnet_User As System.Data.Linq.EntityRef(Of aspnet_User)
    
    Private _CompanyType As System.Data.Linq.EntityRef(Of CompanyType)
    
    Private _Format As System.Data.Linq.EntityRef(Of Format)
    
    Private _Company As System.Data.Linq.EntityRef(Of Company)
    
    Public Sub New()
        MyBase.New
        Me._aspnet_User = CType(Nothing,System.Data.Linq.EntityRef(Of aspnet_User))
        Me._CompanyType = CType(Nothing,System.Data.Linq.EntityRef(Of CompanyType))
        Me._Format = CType(Nothing,System.Data.Linq.EntityRef(Of Format))
        Me._Company = CType(Nothing,System.Data.Linq.EntityRef(Of Company))
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserDataID", AutoSync:=AutoSync.OnInsert, DbType:="BigInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property UserDataID() As Long
        Get
            Return Me._UserDataID
        End Get
        Set
            If ((Me._UserDataID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._UserDataID = value
                Me.SendPropertyChanged("UserDataID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Userid", DbType:="UniqueIdentifier")>  _
    Public Property Userid() As System.Nullable(Of System.Guid)
        Get
            Return Me._Userid
        End Get
        Set
            If (Me._Userid.Equals(value) = false) Then
                If Me._aspnet_User.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._Userid = value
                Me.SendPropertyChanged("Userid")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Firstname", DbType:="NVarChar(500)")>  _
    Public Property Firstname() As String
        Get
            Return Me._Firstname
        End Get
        Set
            If (String.Equals(Me._Firstname, value) = false) Then
                Me.SendPropertyChanging
                Me._Firstname = value
                Me.SendPropertyChanged("Firstname")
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
                Me.SendPropertyChanging
                Me._Surname = value
                Me.SendPropertyChanged("Surname")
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
                Me.SendPropertyChanging
                Me._Reference = value
                Me.SendPropertyChanged("Reference")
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
                Me.SendPropertyChanging
                Me._Fax = value
                Me.SendPropertyChanged("Fax")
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
                Me.SendPropertyChanging
                Me._Phone = value
                Me.SendPropertyChanged("Phone")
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
                Me.SendPropertyChanging
                Me._Username = value
                Me.SendPropertyChanged("Username")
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
                Me.SendPropertyChanging
                Me._CreatedBy = value
                Me.SendPropertyChanged("CreatedBy")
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
                Me.SendPropertyChanging
                Me._UpdatedBy = value
                Me.SendPropertyChanged("UpdatedBy")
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
                Me.SendPropertyChanging
                Me._DateUpdated = value
                Me.SendPropertyChanged("DateUpdated")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="NVarChar(500)")>  _
    Public Property ID() As String
        Get
            Return Me._ID
        End Get
        Set
            If (String.Equals(Me._ID, value) = false) Then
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
            If (Me._CompanyID.Equals(value) = false) Then
                If Me._Company.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._CompanyID = value
                Me.SendPropertyChanged("CompanyID")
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
                If Me._Format.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._FormatID = value
                Me.SendPropertyChanged("FormatID")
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SendLoginDetails", DbType:="Bit")>  _
    Public Property SendLoginDetails() As System.Nullable(Of Boolean)
        Get
            Return Me._SendLoginDetails
        End Get
        Set
            If (Me._SendLoginDetails.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._SendLoginDetails = value
                Me.SendPropertyChanged("SendLoginDetails")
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
                Me.SendPropertyChanging
                Me._NumberBank = value
                Me.SendPropertyChanged("NumberBank")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OutboundCreatedDate", DbType:="DateTime")>  _
    Public Property OutboundCreatedDate() As System.Nullable(Of Date)
        Get
            Return Me._OutboundCreatedDate
        End Get
        Set
            If (Me._OutboundCreatedDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._OutboundCreatedDate = value
                Me.SendPropertyChanged("OutboundCreatedDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CompanyTypeID", DbType:="Int")>  _
    Public Property CompanyTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._CompanyTypeID
        End Get
        Set
            If (Me._CompanyTypeID.Equals(value) = false) Then
                If Me._CompanyType.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._CompanyTypeID = value
                Me.SendPropertyChanged("CompanyTypeID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Notify", DbType:="Bit")>  _
    Public Property Notify() As System.Nullable(Of Boolean)
        Get
            Return Me._Notify
        End Get
        Set
            If (Me._Notify.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Notify = value
                Me.SendPropertyChanged("Notify")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NotificationEmail", DbType:="NVarChar(500)")>  _
    Public Property NotificationEmail() As String
        Get
            Return Me._NotificationEmail
        End Get
        Set
            If (String.Equals(Me._NotificationEmail, value) = false) Then
                Me.SendPropertyChanging
                Me._NotificationEmail = value
                Me.SendPropertyChanged("NotificationEmail")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Promotions", DbType:="Bit NOT NULL")>  _
    Public Property Promotions() As Boolean
        Get
            Return Me._Promotions
        End Get
        Set
            If ((Me._Promotions = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._Promotions = value
                Me.SendPropertyChanged("Promotions")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FaxForward", DbType:="NVarChar(500)")>  _
    Public Property FaxForward() As String
        Get
            Return Me._FaxForward
        End Get
        Set
            If (String.Equals(Me._FaxForward, value) = false) Then
                Me.SendPropertyChanging
                Me._FaxForward = value
                Me.SendPropertyChanged("FaxForward")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="aspnet_User_UserData", Storage:="_aspnet_User", ThisKey:="Userid", OtherKey:="UserId", IsForeignKey:=true)>  _
    Public Property aspnet_User() As aspnet_User
        Get
            Return Me._aspnet_User.Entity
        End Get
        Set
            Dim previousValue As aspnet_User = Me._aspnet_User.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._aspnet_User.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._aspnet_User.Entity = Nothing
                    previousValue.UserDatas.Remove(Me)
                End If
                Me._aspnet_User.Entity = value
                If (Not (value) Is Nothing) Then
                    value.UserDatas.Add(Me)
                    Me._Userid = value.UserId
                Else
                    Me._Userid = CType(Nothing,System.Nullable(Of System.Guid))
                End If
                Me.SendPropertyChanged("aspnet_User")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="CompanyType_UserData", Storage:="_CompanyType", ThisKey:="CompanyTypeID", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property CompanyType() As CompanyType
        Get
            Return Me._CompanyType.Entity
        End Get
        Set
            Dim previousValue As CompanyType = Me._CompanyType.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._CompanyType.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._CompanyType.Entity = Nothing
                    previousValue.UserDatas.Remove(Me)
                End If
                Me._CompanyType.Entity = value
                If (Not (value) Is Nothing) Then
                    value.UserDatas.Add(Me)
                    Me._CompanyTypeID = value.ID
                Else
                    Me._CompanyTypeID = CType(Nothing,System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("CompanyType")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Format_UserData", Storage:="_Format", ThisKey:="FormatID", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property Format() As Format
        Get
            Return Me._Format.Entity
        End Get
        Set
            Dim previousValue As Format = Me._Format.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._Format.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._Format.Entity = Nothing
                    previousValue.UserDatas.Remove(Me)
                End If
                Me._Format.Entity = value
                If (Not (value) Is Nothing) Then
                    value.UserDatas.Add(Me)
                    Me._FormatID = value.ID
                Else
                    Me._FormatID = CType(Nothing,System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("Format")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Company_UserData", Storage:="_Company", ThisKey:="CompanyID", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property Company() As Company
        Get
            Return Me._Company.Entity
        End Get
        Set
            Dim previousValue As Company = Me._Company.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._Company.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._Company.Entity = Nothing
                    previousValue.UserDatas.Remove(Me)
                End If
                Me._Company.Entity = value
                If (Not (value) Is Nothing) Then
                    value.UserDatas.Add(Me)
                    Me._CompanyID = value.ID
                Else
                    Me._CompanyID = CType(Nothing,System.Nullable(Of Long))
                End If
                Me.SendPropertyChanged("Company")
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
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
End Class
