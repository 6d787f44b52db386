' Maps rows of dbo.StratusConfiguration to a LINQ to SQL entity with four optional numeric
' settings and a collection of StratusRateCard children. A rate card belongs to this configuration
' when its ProductConfiguration column equals this ID. Scalar setters raise PropertyChanging,
' store the value, then raise PropertyChanged, and only when the value really changes. The
' collection's attach and detach callbacks keep each card's back-reference in step with
' membership.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.StratusConfiguration")> _
Public Class StratusConfiguration
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Integer

    Private _BusyHourPages As Nullable(Of Long)

    Private _MinimumUseageFee As Nullable(Of Decimal)

    Private _ChannelsPurchased As Nullable(Of Integer)

    Private _ChannelsAllocated As Nullable(Of Integer)

    Private _StratusRateCards As EntitySet(Of StratusRateCard)

    Public Sub New()
        MyBase.New()
        ' The EntitySet is built with attach and detach callbacks. Adding a card here therefore
        ' points that card at this object, and removing it clears the card's reference.
        Me._StratusRateCards = New EntitySet(Of StratusRateCard)(AddressOf Me.attach_StratusRateCards, AddressOf Me.detach_StratusRateCards)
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

    <Column(Storage:="_BusyHourPages", DbType:="BigInt")> _
    Public Property BusyHourPages() As Nullable(Of Long)
        Get
            Return Me._BusyHourPages
        End Get
        Set(value As Nullable(Of Long))
            ' Nullable(Of Long).Equals counts two empty values as equal, so assigning Nothing over
            ' Nothing raises no events. Nothing is written as NULL, and the other nullable
            ' settings behave the same.
            If (Me._BusyHourPages.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._BusyHourPages = value
                Me.SendPropertyChanged("BusyHourPages")
            End If
        End Set
    End Property

    <Column(Storage:="_MinimumUseageFee", DbType:="Money")> _
    Public Property MinimumUseageFee() As Nullable(Of Decimal)
        Get
            Return Me._MinimumUseageFee
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._MinimumUseageFee.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MinimumUseageFee = value
                Me.SendPropertyChanged("MinimumUseageFee")
            End If
        End Set
    End Property

    <Column(Storage:="_ChannelsPurchased", DbType:="Int")> _
    Public Property ChannelsPurchased() As Nullable(Of Integer)
        Get
            Return Me._ChannelsPurchased
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._ChannelsPurchased.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ChannelsPurchased = value
                Me.SendPropertyChanged("ChannelsPurchased")
            End If
        End Set
    End Property

    <Column(Storage:="_ChannelsAllocated", DbType:="Int")> _
    Public Property ChannelsAllocated() As Nullable(Of Integer)
        Get
            Return Me._ChannelsAllocated
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._ChannelsAllocated.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ChannelsAllocated = value
                Me.SendPropertyChanged("ChannelsAllocated")
            End If
        End Set
    End Property

    ''' <summary>
    ''' One-to-many link: the cards whose ProductConfiguration matches this ID.
    ''' </summary>
    <Association(Name:="StratusConfiguration_StratusRateCard", Storage:="_StratusRateCards", ThisKey:="ID", OtherKey:="ProductConfiguration")> _
    Public Property StratusRateCards() As EntitySet(Of StratusRateCard)
        Get
            Return Me._StratusRateCards
        End Get
        Set(value As EntitySet(Of StratusRateCard))
            ' Assign replaces the contents of the existing set rather than swapping in the given
            ' object. The field keeps the set that was built with the callbacks.
            Me._StratusRateCards.Assign(value)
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

    ''' <summary>
    ''' Raises PropertyChanging on this object because its collection changed, then sets the card's
    ''' reference. The card's StratusConfiguration setter then copies this ID into its
    ''' ProductConfiguration key.
    ''' </summary>
    Private Sub attach_StratusRateCards(ByVal entity As StratusRateCard)
        Me.SendPropertyChanging()
        entity.StratusConfiguration = Me
    End Sub

    Private Sub detach_StratusRateCards(ByVal entity As StratusRateCard)
        ' Clearing the card's reference makes its setter reset ProductConfiguration to Nothing.
        Me.SendPropertyChanging()
        entity.StratusConfiguration = Nothing
    End Sub
End Class
