Option Strict On
Option Explicit On

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.Product")>  _
Public Class Product
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _DirectionID As System.Nullable(Of Integer)
    
    Private _CommissionTypeID As System.Nullable(Of Integer)
    
    Private _Name As String
    
    Private _Value As System.Nullable(Of Double)
    
    Private _RegularExpression As String
    
    Private _Deleted As System.Nullable(Of Boolean)
    
    Private _ProductTypeID As System.Nullable(Of Integer)
    
    Private _Code As String
    
    Private _Revenue As System.Nullable(Of Decimal)
    
    Private _ProductLevels As System.Data.Linq.EntitySet(Of ProductLevel)
    
    Private _CompanyFaxes As System.Data.Linq.EntitySet(Of CompanyFax)
    
    Private _ProductStartsWiths As System.Data.Linq.EntitySet(Of ProductStartsWith)
    
    Private _CompanyProductStats As System.Data.Linq.EntitySet(Of CompanyProductStat)
    
    Private _Faxes As System.Data.Linq.EntitySet(Of Fax)
    
    Private _StratusRateCards As System.Data.Linq.EntitySet(Of StratusRateCard)
    
    Private _StratusDestinations As System.Data.Linq.EntitySet(Of StratusDestination)
    
    Private _CommissionType As System.Data.Linq.EntityRef(Of CommissionType)
    
    Private _Direction As System.Data.Linq.EntityRef(Of Direction)
    
    Private _ProductType As System.Data.Linq.EntityRef(Of ProductType)
    
    Public Sub New()
        MyBase.New
        Me._ProductLevels = New System.Data.Linq.EntitySet(Of ProductLevel)(AddressOf Me.attach_ProductLevels, AddressOf Me.detach_ProductLevels)
        Me._CompanyFaxes = New System.Data.Linq.EntitySet(Of CompanyFax)(AddressOf Me.attach_CompanyFaxes, AddressOf Me.detach_CompanyFaxes)
        Me._ProductStartsWiths = New System.Data.Linq.EntitySet(Of ProductStartsWith)(AddressOf Me.attach_ProductStartsWiths, AddressOf Me.detach_ProductStartsWiths)
        Me._CompanyProductStats = New System.Data.Linq.EntitySet(Of CompanyProductStat)(AddressOf Me.attach_CompanyProductStats, AddressOf Me.detach_CompanyProductStats)
        Me._Faxes = New System.Data.Linq.EntitySet(Of Fax)(AddressOf Me.attach_Faxes, AddressOf Me.detach_Faxes)
        Me._StratusRateCards = New System.Data.Linq.EntitySet(Of StratusRateCard)(AddressOf Me.attach_StratusRateCards, AddressOf Me.detach_StratusRateCards)
        Me._StratusDestinations = New System.Data.Linq.EntitySet(Of StratusDestination)(AddressOf Me.attach_StratusDestinations, AddressOf Me.detach_StratusDestinations)
        Me._CommissionType = CType(Nothing,System.Data.Linq.EntityRef(Of CommissionType))
        Me._Direction = CType(Nothing,System.Data.Linq.EntityRef(Of Direction))
        Me._ProductType = CType(Nothing,System.Data.Linq.EntityRef(Of ProductType))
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DirectionID", DbType:="Int")>  _
    Public Property DirectionID() As System.Nullable(Of Integer)
        Get
            Return Me._DirectionID
        End Get
        Set
            If (Me._DirectionID.Equals(value) = false) Then
                If Me._Direction.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._DirectionID = value
                Me.SendPropertyChanged("DirectionID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CommissionTypeID", DbType:="Int")>  _
    Public Property CommissionTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._CommissionTypeID
        End Get
        Set
            If (Me._CommissionTypeID.Equals(value) = false) Then
                If Me._CommissionType.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._CommissionTypeID = value
                Me.SendPropertyChanged("CommissionTypeID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="NVarChar(50)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Value", DbType:="Float")>  _
    Public Property Value() As System.Nullable(Of Double)
        Get
            Return Me._Value
        End Get
        Set
            If (Me._Value.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Value = value
                Me.SendPropertyChanged("Value")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RegularExpression", DbType:="NVarChar(MAX)")>  _
    Public Property RegularExpression() As String
        Get
            Return Me._RegularExpression
        End Get
        Set
            If (String.Equals(Me._RegularExpression, value) = false) Then
                Me.SendPropertyChanging
                Me._RegularExpression = value
                Me.SendPropertyChanged("RegularExpression")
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProductTypeID", DbType:="Int")>  _
    Public Property ProductTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._ProductTypeID
        End Get
        Set
            If (Me._ProductTypeID.Equals(value) = false) Then
                If Me._ProductType.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._ProductTypeID = value
                Me.SendPropertyChanged("ProductTypeID")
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
                Me.SendPropertyChanging
                Me._Code = value
                Me.SendPropertyChanged("Code")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Revenue", DbType:="Money")>  _
    Public Property Revenue() As System.Nullable(Of Decimal)
        Get
            Return Me._Revenue
        End Get
        Set
            If (Me._Revenue.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Revenue = value
                Me.SendPropertyChanged("Revenue")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Product_ProductLevel", Storage:="_ProductLevels", ThisKey:="ID", OtherKey:="ProductID")>  _
    Public Property ProductLevels() As System.Data.Linq.EntitySet(Of ProductLevel)
        Get
            Return Me._ProductLevels
        End Get
        Set
            Me._ProductLevels.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Product_CompanyFax", Storage:="_CompanyFaxes", ThisKey:="ID", OtherKey:="ProductID")>  _
    Public Property CompanyFaxes() As System.Data.Linq.EntitySet(Of CompanyFax)
        Get
            Return Me._CompanyFaxes
        End Get
        Set
            Me._CompanyFaxes.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Product_ProductStartsWith", Storage:="_ProductStartsWiths", ThisKey:="ID", OtherKey:="ProductID")>  _
    Public Property ProductStartsWiths() As System.Data.Linq.EntitySet(Of ProductStartsWith)
        Get
            Return Me._ProductStartsWiths
        End Get
        Set
            Me._ProductStartsWiths.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Product_CompanyProductStat", Storage:="_CompanyProductStats", ThisKey:="ID", OtherKey:="ProductID")>  _
    Public Property CompanyProductStats() As System.Data.Linq.EntitySet(Of CompanyProductStat)
        Get
            Return Me._CompanyProductStats
        End Get
        Set
            Me._CompanyProductStats.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Product_Fax", Storage:="_Faxes", ThisKey:="ID", OtherKey:="ProductID")>  _
    Public Property Faxes() As System.Data.Linq.EntitySet(Of Fax)
        Get
            Return Me._Faxes
        End Get
        Set
            Me._Faxes.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Product_StratusRateCard", Storage:="_StratusRateCards", ThisKey:="ID", OtherKey:="ProductID")>  _
    Public Property StratusRateCards() As System.Data.Linq.EntitySet(Of StratusRateCard)
        Get
            Return Me._StratusRateCards
        End Get
        Set
            Me._StratusRateCards.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Product_StratusDestination", Storage:="_StratusDestinations", ThisKey:="ID", OtherKey:="Product")>  _
    Public Property StratusDestinations() As System.Data.Linq.EntitySet(Of StratusDestination)
        Get
            Return Me._StratusDestinations
        End Get
        Set
            Me._StratusDestinations.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="CommissionType_Product", Storage:="_CommissionType", ThisKey:="CommissionTypeID", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property CommissionType() As CommissionType
        Get
            Return Me._CommissionType.Entity
        End Get
        Set
            Dim previousValue As CommissionType = Me._CommissionType.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._CommissionType.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (previousValue IsNot Nothing) Then
                    Me._CommissionType.Entity = Nothing
                    previousValue.Products.Remove(Me)
                End If
                Me._CommissionType.Entity = value
                If (value IsNot Nothing) Then
                    value.Products.Add(Me)
                    Me._CommissionTypeID = value.ID
                Else
                    Me._CommissionTypeID = CType(Nothing,Integer?)
                End If
                Me.SendPropertyChanged("CommissionType")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Direction_Product", Storage:="_Direction", ThisKey:="DirectionID", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property Direction() As Direction
        Get
            Return Me._Direction.Entity
        End Get
        Set
            Dim previousValue As Direction = Me._Direction.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._Direction.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (previousValue IsNot Nothing) Then
                    Me._Direction.Entity = Nothing
                    previousValue.Products.Remove(Me)
                End If
                Me._Direction.Entity = value
                If (value IsNot Nothing) Then
                    value.Products.Add(Me)
                    Me._DirectionID = value.ID
                Else
                    Me._DirectionID = CType(Nothing,Integer?)
                End If
                Me.SendPropertyChanged("Direction")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProductType_Product", Storage:="_ProductType", ThisKey:="ProductTypeID", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property ProductType() As ProductType
        Get
            Return Me._ProductType.Entity
        End Get
        Set
            Dim previousValue As ProductType = Me._ProductType.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._ProductType.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (previousValue IsNot Nothing) Then
                    Me._ProductType.Entity = Nothing
                    previousValue.Products.Remove(Me)
                End If
                Me._ProductType.Entity = value
                If (value IsNot Nothing) Then
                    value.Products.Add(Me)
                    Me._ProductTypeID = value.ID
                Else
                    Me._ProductTypeID = CType(Nothing,Integer?)
                End If
                Me.SendPropertyChanged("ProductType")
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
    
    Private Sub attach_ProductLevels(ByVal entity As ProductLevel)
        Me.SendPropertyChanging
        entity.Product = Me
    End Sub
    
    Private Sub detach_ProductLevels(ByVal entity As ProductLevel)
        Me.SendPropertyChanging
        entity.Product = Nothing
    End Sub
    
    Private Sub attach_CompanyFaxes(ByVal entity As CompanyFax)
        Me.SendPropertyChanging
        entity.Product = Me
    End Sub
    
    Private Sub detach_CompanyFaxes(ByVal entity As CompanyFax)
        Me.SendPropertyChanging
        entity.Product = Nothing
    End Sub
    
    Private Sub attach_ProductStartsWiths(ByVal entity As ProductStartsWith)
        Me.SendPropertyChanging
        entity.Product = Me
    End Sub
    
    Private Sub detach_ProductStartsWiths(ByVal entity As ProductStartsWith)
        Me.SendPropertyChanging
        entity.Product = Nothing
    End Sub
    
    Private Sub attach_CompanyProductStats(ByVal entity As CompanyProductStat)
        Me.SendPropertyChanging
        entity.Product = Me
    End Sub
    
    Private Sub detach_CompanyProductStats(ByVal entity As CompanyProductStat)
        Me.SendPropertyChanging
        entity.Product = Nothing
    End Sub
    
    Private Sub attach_Faxes(ByVal entity As Fax)
        Me.SendPropertyChanging
        entity.Product = Me
    End Sub
    
    Private Sub detach_Faxes(ByVal entity As Fax)
        Me.SendPropertyChanging
        entity.Product = Nothing
    End Sub
    
    Private Sub attach_StratusRateCards(ByVal entity As StratusRateCard)
        Me.SendPropertyChanging
        entity.Product = Me
    End Sub
    
    Private Sub detach_StratusRateCards(ByVal entity As StratusRateCard)
        Me.SendPropertyChanging
        entity.Product = Nothing
    End Sub
    
    Private Sub attach_StratusDestinations(ByVal entity As StratusDestination)
        Me.SendPropertyChanging
        entity.Product1 = Me
    End Sub
    
    Private Sub detach_StratusDestinations(ByVal entity As StratusDestination)
        Me.SendPropertyChanging
        entity.Product1 = Nothing
    End Sub
End Class
