' Maps rows of dbo.StratusRateCards to a LINQ to SQL entity: a price and a deleted flag, plus four
' optional foreign keys. Each key is paired with a reference: CompanyID with Company, ProductID
' with Product, DestinationID with StratusDestination, and ProductConfiguration with
' StratusConfiguration. A raw key is writable only until its reference is loaded or assigned;
' after that it throws. Each reference setter moves this card between the parents'
' StratusRateCards collections and copies the parent's ID into the key field. The
' StratusConfiguration and StratusDestination collections call back into this class through their
' attach and detach callbacks.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.StratusRateCards")> _
Public Class StratusRateCard
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Shared, nameless argument reused for every PropertyChanging event.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Integer

    Private _CompanyID As Nullable(Of Long)

    Private _ProductID As Nullable(Of Integer)

    Private _DestinationID As Nullable(Of Integer)

    Private _Price As Nullable(Of Decimal)

    Private _ProductConfiguration As Nullable(Of Integer)

    Private _Deleted As Nullable(Of Boolean)

    Private _Company As EntityRef(Of Company)

    Private _Product As EntityRef(Of Product)

    Private _StratusConfiguration As EntityRef(Of StratusConfiguration)

    Private _StratusDestination As EntityRef(Of StratusDestination)

    Public Sub New()
        MyBase.New()
        ' Each EntityRef starts as the empty default structure, with nothing loaded or assigned.
        Me._Company = CType(Nothing, EntityRef(Of Company))
        Me._Product = CType(Nothing, EntityRef(Of Product))
        Me._StratusConfiguration = CType(Nothing, EntityRef(Of StratusConfiguration))
        Me._StratusDestination = CType(Nothing, EntityRef(Of StratusDestination))
    End Sub

    ''' <summary>
    ''' This key is not database-generated and has no AutoSync. The caller must set a unique ID
    ''' before inserting, or two new cards left at the default 0 would clash.
    ''' </summary>
    <Column(Storage:="_ID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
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

    ''' <summary>
    ''' Held as Long to match the BigInt column, while the other keys are Integer.
    ''' </summary>
    <Column(Storage:="_CompanyID", DbType:="BigInt")> _
    Public Property CompanyID() As Nullable(Of Long)
        Get
            Return Me._CompanyID
        End Get
        Set(value As Nullable(Of Long))
            If (Me._CompanyID.Equals(value) = False) Then
                ' Once Company is loaded or assigned, changing the raw key throws
                ' ForeignKeyReferenceAlreadyHasValueException. For example, after card.Company =
                ' c, setting card.CompanyID = 5 throws; before any access it simply stores 5.
                If Me._Company.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._CompanyID = value
                Me.SendPropertyChanged("CompanyID")
            End If
        End Set
    End Property

    <Column(Storage:="_ProductID", DbType:="Int")> _
    Public Property ProductID() As Nullable(Of Integer)
        Get
            Return Me._ProductID
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._ProductID.Equals(value) = False) Then
                If Me._Product.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._ProductID = value
                Me.SendPropertyChanged("ProductID")
            End If
        End Set
    End Property

    <Column(Storage:="_DestinationID", DbType:="Int")> _
    Public Property DestinationID() As Nullable(Of Integer)
        Get
            Return Me._DestinationID
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._DestinationID.Equals(value) = False) Then
                ' This key is guarded by the StratusDestination reference, despite the different
                ' name.
                If Me._StratusDestination.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._DestinationID = value
                Me.SendPropertyChanged("DestinationID")
            End If
        End Set
    End Property

    <Column(Storage:="_Price", DbType:="Money")> _
    Public Property Price() As Nullable(Of Decimal)
        Get
            Return Me._Price
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._Price.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Price = value
                Me.SendPropertyChanged("Price")
            End If
        End Set
    End Property

    <Column(Storage:="_ProductConfiguration", DbType:="Int")> _
    Public Property ProductConfiguration() As Nullable(Of Integer)
        Get
            Return Me._ProductConfiguration
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._ProductConfiguration.Equals(value) = False) Then
                ' This key pairs with the StratusConfiguration reference, which is declared with
                ' ThisKey ProductConfiguration.
                If Me._StratusConfiguration.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._ProductConfiguration = value
                Me.SendPropertyChanged("ProductConfiguration")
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

    <Association(Name:="Company_StratusRateCard", Storage:="_Company", ThisKey:="CompanyID", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property Company() As Company
        Get
            Return Me._Company.Entity
        End Get
        Set(value As Company)
            Dim previousValue As Company = Me._Company.Entity
            ' Runs when the company differs or the reference holds nothing loaded or assigned yet.
            ' A first assignment of Nothing is therefore still processed.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._Company.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    ' The reference is nulled before the removal, so any callback fired by the old
                    ' collection sees this side already detached.
                    Me._Company.Entity = Nothing
                    previousValue.StratusRateCards.Remove(Me)
                End If
                Me._Company.Entity = value
                If ((value Is Nothing) = False) Then
                    value.StratusRateCards.Add(Me)
                    ' The key is written to the field directly, because the CompanyID setter would
                    ' throw now that the reference is assigned.
                    Me._CompanyID = value.ID
                Else
                    ' Clearing the reference saves NULL in CompanyID.
                    Me._CompanyID = CType(Nothing, Nullable(Of Long))
                End If
                Me.SendPropertyChanged("Company")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as Company, linking ProductID to Product.ID.
    ''' </summary>
    <Association(Name:="Product_StratusRateCard", Storage:="_Product", ThisKey:="ProductID", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property Product() As Product
        Get
            Return Me._Product.Entity
        End Get
        Set(value As Product)
            Dim previousValue As Product = Me._Product.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._Product.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    Me._Product.Entity = Nothing
                    previousValue.StratusRateCards.Remove(Me)
                End If
                Me._Product.Entity = value
                If ((value Is Nothing) = False) Then
                    value.StratusRateCards.Add(Me)
                    Me._ProductID = value.ID
                Else
                    Me._ProductID = CType(Nothing, Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("Product")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The key for this link lives in the ProductConfiguration column.
    ''' </summary>
    <Association(Name:="StratusConfiguration_StratusRateCard", Storage:="_StratusConfiguration", ThisKey:="ProductConfiguration", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property StratusConfiguration() As StratusConfiguration
        Get
            Return Me._StratusConfiguration.Entity
        End Get
        Set(value As StratusConfiguration)
            Dim previousValue As StratusConfiguration = Me._StratusConfiguration.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._StratusConfiguration.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    Me._StratusConfiguration.Entity = Nothing
                    previousValue.StratusRateCards.Remove(Me)
                End If
                Me._StratusConfiguration.Entity = value
                If ((value Is Nothing) = False) Then
                    ' Adding fires StratusConfiguration's attach callback, which assigns this
                    ' property again with the same object. Entity was set just above, so that call
                    ' finds the values equal and the reference assigned, and returns untouched.
                    value.StratusRateCards.Add(Me)
                    ' The key is copied from value.ID into the field, bypassing the guarded
                    ' ProductConfiguration setter.
                    Me._ProductConfiguration = value.ID
                Else
                    Me._ProductConfiguration = CType(Nothing, Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("StratusConfiguration")
            End If
        End Set
    End Property

    <Association(Name:="StratusDestination_StratusRateCard", Storage:="_StratusDestination", ThisKey:="DestinationID", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property StratusDestination() As StratusDestination
        Get
            Return Me._StratusDestination.Entity
        End Get
        Set(value As StratusDestination)
            Dim previousValue As StratusDestination = Me._StratusDestination.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._StratusDestination.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    Me._StratusDestination.Entity = Nothing
                    ' Removal fires StratusDestination's detach callback, which sets this property
                    ' to Nothing. Because Entity was cleared just above, that call finds Nothing
                    ' equal to Nothing and does nothing.
                    previousValue.StratusRateCards.Remove(Me)
                End If
                Me._StratusDestination.Entity = value
                If ((value Is Nothing) = False) Then
                    value.StratusRateCards.Add(Me)
                    ' Written to the field, bypassing the DestinationID setter and its guard.
                    Me._DestinationID = value.ID
                Else
                    ' Clearing the reference saves NULL in DestinationID.
                    Me._DestinationID = CType(Nothing, Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("StratusDestination")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' A handler attached to PropertyChangingEvent must exist before anything is raised.
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' The argument carries the property name and is built fresh on each call.
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
