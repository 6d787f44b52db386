Option Strict On
Option Explicit On

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Server")>  _
Public Class Server
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _Name As String
    
    Private _IPAddress As String
    
    Private _Username As String
    
    Private _Password As String
    
    Private _MaxUsers As System.Nullable(Of Long)
    
    Private _ConnectionString As String
    
    Private _AlternateServers As System.Data.Linq.EntitySet(Of AlternateServer)
    
    Private _Companies As System.Data.Linq.EntitySet(Of Company)
    
    Public Sub New()
        MyBase.New
        Me._AlternateServers = New System.Data.Linq.EntitySet(Of AlternateServer)(AddressOf Me.attach_AlternateServers, AddressOf Me.detach_AlternateServers)
        Me._Companies = New System.Data.Linq.EntitySet(Of Company)(AddressOf Me.attach_Companies, AddressOf Me.detach_Companies)
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IPAddress", DbType:="NVarChar(50)")>  _
    Public Property IPAddress() As String
        Get
            Return Me._IPAddress
        End Get
        Set
            If (String.Equals(Me._IPAddress, value) = false) Then
                Me.SendPropertyChanging
                Me._IPAddress = value
                Me.SendPropertyChanged("IPAddress")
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Password", DbType:="NVarChar(50)")>  _
    Public Property Password() As String
        Get
            Return Me._Password
        End Get
        Set
            If (String.Equals(Me._Password, value) = false) Then
                Me.SendPropertyChanging
                Me._Password = value
                Me.SendPropertyChanged("Password")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxUsers", DbType:="BigInt")>  _
    Public Property MaxUsers() As System.Nullable(Of Long)
        Get
            Return Me._MaxUsers
        End Get
        Set
            If (Me._MaxUsers.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MaxUsers = value
                Me.SendPropertyChanged("MaxUsers")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ConnectionString", DbType:="NVarChar(500)")>  _
    Public Property ConnectionString() As String
        Get
            Return Me._ConnectionString
        End Get
        Set
            If (String.Equals(Me._ConnectionString, value) = false) Then
                Me.SendPropertyChanging
                Me._ConnectionString = value
                Me.SendPropertyChanged("ConnectionString")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Server_AlternateServer", Storage:="_AlternateServers", ThisKey:="ID", OtherKey:="ServerID")>  _
    Public Property AlternateServers() As System.Data.Linq.EntitySet(Of AlternateServer)
        Get
            Return Me._AlternateServers
        End Get
        Set
            Me._AlternateServers.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Server_Company", Storage:="_Companies", ThisKey:="ID", OtherKey:="ServerID")>  _
    Public Property Companies() As System.Data.Linq.EntitySet(Of Company)
        Get
            Return Me._Companies
        End Get
        Set
            Me._Companies.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    Private Sub attach_AlternateServers(ByVal entity As AlternateServer)
        Me.SendPropertyChanging
        entity.Server = Me
    End Sub
    
    Private Sub detach_AlternateServers(ByVal entity As AlternateServer)
        Me.SendPropertyChanging
        entity.Server = Nothing
    End Sub
    
    Private Sub attach_Companies(ByVal entity As Company)
        Me.SendPropertyChanging
        entity.Server = Me
    End Sub
    
    Private Sub detach_Companies(ByVal entity As Company)
        Me.SendPropertyChanging
        entity.Server = Nothing
    End Sub
End Class
