Option Strict On
Option Explicit On

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.SalesPersonGroupCode")>  _
Public Class SalesPersonGroupCode
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _SalesPersonID As System.Nullable(Of Integer)
    
    Private _GroupCode As String
    
    Private _SalesPerson As System.Data.Linq.EntityRef(Of SalesPerson)
    
    Public Sub New()
        MyBase.New
        Me._SalesPerson = CType(Nothing,System.Data.Linq.EntityRef(Of SalesPerson))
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SalesPersonID", DbType:="Int")>  _
    Public Property SalesPersonID() As System.Nullable(Of Integer)
        Get
            Return Me._SalesPersonID
        End Get
        Set
            If (Me._SalesPersonID.Equals(value) = false) Then
                If Me._SalesPerson.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._SalesPersonID = value
                Me.SendPropertyChanged("SalesPersonID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GroupCode", DbType:="NVarChar(50)")>  _
    Public Property GroupCode() As String
        Get
            Return Me._GroupCode
        End Get
        Set
            If (String.Equals(Me._GroupCode, value) = false) Then
                Me.SendPropertyChanging
                Me._GroupCode = value
                Me.SendPropertyChanged("GroupCode")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="SalesPerson_SalesPersonGroupCode", Storage:="_SalesPerson", ThisKey:="SalesPersonID", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property SalesPerson() As SalesPerson
        Get
            Return Me._SalesPerson.Entity
        End Get
        Set
            Dim previousValue As SalesPerson = Me._SalesPerson.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._SalesPerson.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (previousValue IsNot Nothing) Then
                    Me._SalesPerson.Entity = Nothing
                    previousValue.SalesPersonGroupCodes.Remove(Me)
                End If
                Me._SalesPerson.Entity = value
                If (value IsNot Nothing) Then
                    value.SalesPersonGroupCodes.Add(Me)
                    Me._SalesPersonID = value.ID
                Else
                    Me._SalesPersonID = CType(Nothing,Integer?)
                End If
                Me.SendPropertyChanged("SalesPerson")
            End If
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
End Class
