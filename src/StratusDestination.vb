' Maps rows of dbo.StratusDestinations to a LINQ to SQL entity with a name, a pattern, a deleted
' flag and two optional foreign keys. The Product key is paired with the Product1 reference, and
' the ProductType key is paired with ProductType1. Each key can be set directly only while its
' reference is untouched. After that, the reference setter owns the key and also updates the
' parent's StratusDestinations collection. The StratusRateCards collection holds the cards whose
' DestinationID equals this ID.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.StratusDestinations")> _
Public Class StratusDestination
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Shared, nameless argument reused for every PropertyChanging event.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Integer

    Private _Product As Nullable(Of Integer)

    Private _DestinationName As String

    Private _RegularExpression As String

    Private _ProductType As Nullable(Of Integer)

    Private _Deleted As Nullable(Of Boolean)

    Private _StratusRateCards As EntitySet(Of StratusRateCard)

    Private _Product1 As EntityRef(Of Product)

    Private _ProductType1 As EntityRef(Of ProductType)

    Public Sub New()
        MyBase.New()
        Me._StratusRateCards = New EntitySet(Of StratusRateCard)(AddressOf Me.attach_StratusRateCards, AddressOf Me.detach_StratusRateCards)
        ' EntityRef is a structure, so this is the empty default: nothing loaded or assigned yet.
        Me._Product1 = CType(Nothing, EntityRef(Of Product))
        Me._ProductType1 = CType(Nothing, EntityRef(Of ProductType))
    End Sub

    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(value As Integer)
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_Product", DbType:="Int")> _
    Public Property Product() As Nullable(Of Integer)
        Get
            Return Me._Product
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._Product.Equals(value) = False) Then
                ' Once Product1 has been loaded or assigned, the raw key may change only through
                ' Product1, so the key and the object cannot disagree. For example, after
                ' d.Product1 = p, writing d.Product = 5 throws; before that it just stores 5 for a
                ' later load.
                If Me._Product1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._Product = value
                Me.SendPropertyChanged("Product")
            End If
        End Set
    End Property

    <Column(Storage:="_DestinationName", DbType:="NVarChar(500)")> _
    Public Property DestinationName() As String
        Get
            Return Me._DestinationName
        End Get
        Set(value As String)
            If (String.Equals(Me._DestinationName, value) = False) Then
                Me.SendPropertyChanging()
                Me._DestinationName = value
                Me.SendPropertyChanged("DestinationName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(100) is fixed width, so the pattern comes back padded with trailing spaces to 100
    ''' characters.
    ''' </summary>
    <Column(Storage:="_RegularExpression", DbType:="NChar(100)")> _
    Public Property RegularExpression() As String
        Get
            Return Me._RegularExpression
        End Get
        Set(value As String)
            If (String.Equals(Me._RegularExpression, value) = False) Then
                Me.SendPropertyChanging()
                Me._RegularExpression = value
                Me.SendPropertyChanged("RegularExpression")
            End If
        End Set
    End Property

    <Column(Storage:="_ProductType", DbType:="Int")> _
    Public Property ProductType() As Nullable(Of Integer)
        Get
            Return Me._ProductType
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._ProductType.Equals(value) = False) Then
                ' Same guard as Product, tied to the ProductType1 reference.
                If Me._ProductType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._ProductType = value
                Me.SendPropertyChanged("ProductType")
            End If
        End Set
    End Property

    <Column(Storage:="_Deleted", DbType:="Bit")> _
    Public Property Deleted() As Nullable(Of Boolean)
        Get
            Return Me._Deleted
        End Get
        Set(value As Nullable(Of Boolean))
            ' Three states: True, False, or Nothing, which is stored as NULL.
            If (Me._Deleted.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Deleted = value
                Me.SendPropertyChanged("Deleted")
            End If
        End Set
    End Property

    ''' <summary>
    ''' One-to-many link: the cards whose DestinationID equals this ID.
    ''' </summary>
    <Association(Name:="StratusDestination_StratusRateCard", Storage:="_StratusRateCards", ThisKey:="ID", OtherKey:="DestinationID")> _
    Public Property StratusRateCards() As EntitySet(Of StratusRateCard)
        Get
            Return Me._StratusRateCards
        End Get
        Set(value As EntitySet(Of StratusRateCard))
            Me._StratusRateCards.Assign(value)
        End Set
    End Property

    <Association(Name:="Product_StratusDestination", Storage:="_Product1", ThisKey:="Product", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property Product1() As Product
        Get
            Return Me._Product1.Entity
        End Get
        Set(value As Product)
            Dim previousValue As Product = Me._Product1.Entity
            ' Runs when the object differs or the reference holds nothing loaded or assigned yet.
            ' In the second case even an assignment of Nothing is processed and marks the
            ' reference as assigned.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._Product1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    ' The reference is cleared before the removal from the old product's
                    ' collection. Any callback that removal fires, and that sets Product1 back to
                    ' Nothing, then finds Nothing equal to Nothing on an assigned reference and
                    ' does nothing.
                    Me._Product1.Entity = Nothing
                    previousValue.StratusDestinations.Remove(Me)
                End If
                Me._Product1.Entity = value
                If ((value Is Nothing) = False) Then
                    value.StratusDestinations.Add(Me)
                    ' The key is written to the field, not through the Product setter. That setter
                    ' would throw here because the reference is now assigned.
                    Me._Product = value.ID
                Else
                    ' Clearing the reference clears the key too, so the row saves NULL in Product.
                    Me._Product = CType(Nothing, Nullable(Of Integer))
                End If
                ' Only Product1 is announced; the key changed without a PropertyChanged of its
                ' own.
                Me.SendPropertyChanged("Product1")
            End If
        End Set
    End Property

    <Association(Name:="ProductType_StratusDestination", Storage:="_ProductType1", ThisKey:="ProductType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property ProductType1() As ProductType
        Get
            Return Me._ProductType1.Entity
        End Get
        Set(value As ProductType)
            Dim previousValue As ProductType = Me._ProductType1.Entity
            ' Same steps as Product1: detach from the old type, attach to the new one, then copy
            ' its ID into ProductType.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._ProductType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    Me._ProductType1.Entity = Nothing
                    previousValue.StratusDestinations.Remove(Me)
                End If
                Me._ProductType1.Entity = value
                If ((value Is Nothing) = False) Then
                    value.StratusDestinations.Add(Me)
                    Me._ProductType = value.ID
                Else
                    Me._ProductType = CType(Nothing, Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("ProductType1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_StratusRateCards(ByVal entity As StratusRateCard)
        ' The collection changed, so this object raises PropertyChanging before pointing the card
        ' here. The card's setter then copies this ID into DestinationID.
        Me.SendPropertyChanging()
        entity.StratusDestination = Me
    End Sub

    Private Sub detach_StratusRateCards(ByVal entity As StratusRateCard)
        Me.SendPropertyChanging()
        ' The card's setter clears DestinationID when its reference becomes Nothing.
        entity.StratusDestination = Nothing
    End Sub
End Class
