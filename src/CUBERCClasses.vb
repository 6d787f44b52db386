' Maps three database tables (dbo.AlternateServer, dbo.CompanyProductStat and dbo.PeriodType) to
' LINQ to SQL entity classes that can change-track themselves. Every scalar property setter runs
' in the same order: it returns if the value is unchanged, calls the partial Changing hook, raises
' PropertyChanging, stores the field, raises PropertyChanged and calls the partial Changed hook.
' Foreign-key columns are paired with EntityRef associations. The association setters keep three
' things in step: the referenced entity, the raw key field, and the other side's child collection.
' PeriodType holds the one-to-many side for CompanyProductStat in an EntitySet, whose attach and
' detach callbacks route back through CompanyProductStat.PeriodType, so adding to or removing from
' that set and assigning the reference stay consistent.
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


#Region "Server Class"
<Table(Name:="dbo.AlternateServer")> _
Partial Public Class AlternateServer
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    ''' <summary>
    ''' One shared, read-only-in-practice instance with an empty property name, reused for every
    ''' PropertyChanging notification of every AlternateServer, so raising the event allocates
    ''' nothing and never says which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Identity primary key filled in by the database; until an insert is submitted it keeps
    ''' whatever was last assigned, which is 0 for a new instance.
    ''' </summary>
    Private _ID As Integer

    ''' <summary>
    ''' Raw foreign-key value behind the Server association; the Server setter writes this field
    ''' directly, so it can change without a ServerID notification.
    ''' </summary>
    Private _ServerID As System.Nullable(Of Integer)

    Private _Name As String

    Private _IPAddress As String

    Private _ServerTypeID As System.Nullable(Of Integer)

    Private _Priority As System.Nullable(Of Integer)

    Private _ConnectionString As String

    Private _ServerGUID As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' Holds the Server reference; it is a structure, so it starts empty, with no entity and
    ''' HasLoadedOrAssignedValue false, until something loads or assigns it.
    ''' </summary>
    Private _Server As EntityRef(Of Server)

    ''' <summary>
    ''' Same pattern as _Server, paired with _ServerTypeID.
    ''' </summary>
    Private _ServerType As EntityRef(Of ServerType)

#Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
    Partial Private Sub OnIDChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnIDChanged()
    End Sub
    Partial Private Sub OnServerIDChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnServerIDChanged()
    End Sub
    Partial Private Sub OnNameChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnNameChanged()
    End Sub
    Partial Private Sub OnIPAddressChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnIPAddressChanged()
    End Sub
    Partial Private Sub OnServerTypeIDChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnServerTypeIDChanged()
    End Sub
    Partial Private Sub OnPriorityChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnPriorityChanged()
    End Sub
    Partial Private Sub OnConnectionStringChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnConnectionStringChanged()
    End Sub
    Partial Private Sub OnServerGUIDChanging(ByVal value As System.Nullable(Of System.Guid))
    End Sub
    Partial Private Sub OnServerGUIDChanged()
    End Sub
#End Region

    Public Sub New()
        MyBase.New()
        ' Assigning the default EntityRef leaves both references unloaded and unassigned, which is
        ' what lets ServerID and ServerTypeID be set freely on a new instance before any
        ' association is touched.
        Me._Server = CType(Nothing, EntityRef(Of Server))
        Me._ServerType = CType(Nothing, EntityRef(Of ServerType))
        ' Runs last so that any partial OnCreated body sees both references already initialised;
        ' with no implementing body the call does nothing.
        OnCreated()
    End Sub

    ''' <summary>
    ''' AutoSync.OnInsert makes the context read the generated identity back into _ID after an
    ''' insert, so code that saves a new row can read ID afterwards instead of querying for it.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Integer)
            ' Plain integer comparison; assigning the current value, for example 5 over 5, skips
            ' both hooks and both events, so no change is recorded.
            If ((Me._ID = value) _
                        = False) Then
                Me.OnIDChanging(value)
                ' PropertyChanging must fire before the field is overwritten, because a change
                ' tracker listening to it needs to capture the old value first.
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
                Me.OnIDChanged()
            End If
        End Set
    End Property

    <Column(Storage:="_ServerID", DbType:="Int")> _
    Public Property ServerID() As System.Nullable(Of Integer)
        Get
            Return Me._ServerID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Equals treats two empty values as equal and an empty value as unequal to
            ' any number, so Nothing over Nothing is ignored while Nothing over 0 counts as a
            ' change.
            If (Me._ServerID.Equals(value) = False) Then
                ' Once the Server reference has been loaded or assigned, the key can only move
                ' through the Server property; otherwise _ServerID could name one row while
                ' _Server holds another. Set ServerID before touching Server, or set Server
                ' instead.
                If Me._Server.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.OnServerIDChanging(value)
                Me.SendPropertyChanging()
                Me._ServerID = value
                Me.SendPropertyChanged("ServerID")
                Me.OnServerIDChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' The mapped column holds up to 500 characters; the setter itself does not check length, so a
    ''' longer value is only rejected by the database at submit time.
    ''' </summary>
    <Column(Storage:="_Name", DbType:="NVarChar(500)")> _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals is ordinal and case-sensitive and accepts Nothing on either
            ' side, so "abc" to "ABC" is a change and Nothing to Nothing is not, but Nothing to an
            ' empty string is.
            If (String.Equals(Me._Name, value) = False) Then
                Me.OnNameChanging(value)
                Me.SendPropertyChanging()
                Me._Name = value
                Me.SendPropertyChanged("Name")
                Me.OnNameChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored as free text in a 50-character column; the setter performs no address parsing or
    ''' format check.
    ''' </summary>
    <Column(Storage:="_IPAddress", DbType:="NVarChar(50)")> _
    Public Property IPAddress() As String
        Get
            Return Me._IPAddress
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._IPAddress, value) = False) Then
                Me.OnIPAddressChanging(value)
                Me.SendPropertyChanging()
                Me._IPAddress = value
                Me.SendPropertyChanged("IPAddress")
                Me.OnIPAddressChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same guard as ServerID: throws if ServerType was already loaded or assigned and the new key
    ''' differs from the current one.
    ''' </summary>
    <Column(Storage:="_ServerTypeID", DbType:="Int")> _
    Public Property ServerTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._ServerTypeID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._ServerTypeID.Equals(value) = False) Then
                ' An unchanged key never reaches this check, because the Equals test above returns
                ' first, so re-assigning the same ServerTypeID is allowed even after ServerType is
                ' loaded.
                If Me._ServerType.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.OnServerTypeIDChanging(value)
                Me.SendPropertyChanging()
                Me._ServerTypeID = value
                Me.SendPropertyChanged("ServerTypeID")
                Me.OnServerTypeIDChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Plain nullable column with no association, so it can be changed at any time; nothing here
    ''' orders or ranks alternate servers by it.
    ''' </summary>
    <Column(Storage:="_Priority", DbType:="Int")> _
    Public Property Priority() As System.Nullable(Of Integer)
        Get
            Return Me._Priority
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Priority.Equals(value) = False) Then
                Me.OnPriorityChanging(value)
                Me.SendPropertyChanging()
                Me._Priority = value
                Me.SendPropertyChanged("Priority")
                Me.OnPriorityChanged()
            End If
        End Set
    End Property

    <Column(Storage:="_ConnectionString", DbType:="NVarChar(500)")> _
    Public Property ConnectionString() As String
        Get
            Return Me._ConnectionString
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ConnectionString, value) = False) Then
                Me.OnConnectionStringChanging(value)
                Me.SendPropertyChanging()
                Me._ConnectionString = value
                Me.SendPropertyChanged("ConnectionString")
                Me.OnConnectionStringChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable GUID column independent of ServerID; nothing in this class keeps the two consistent
    ''' with each other.
    ''' </summary>
    <Column(Storage:="_ServerGUID", DbType:="UniqueIdentifier")> _
    Public Property ServerGUID() As System.Nullable(Of System.Guid)
        Get
            Return Me._ServerGUID
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            If (Me._ServerGUID.Equals(value) = False) Then
                Me.OnServerGUIDChanging(value)
                Me.SendPropertyChanging()
                Me._ServerGUID = value
                Me.SendPropertyChanged("ServerGUID")
                Me.OnServerGUIDChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Many-to-one link from ServerID to Server.ID; IsForeignKey marks this class as the side
    ''' holding the key, so this setter, not the parent, updates _ServerID.
    ''' </summary>
    <Association(Name:="Server_AlternateServer", Storage:="_Server", ThisKey:="ServerID", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property Server() As Server
        Get
            Return Me._Server.Entity
        End Get
        Set(ByVal value As Server)
            ' Reading Entity on a deferred reference makes LINQ to SQL load it, so the previous
            ' parent is known before it is detached.
            Dim previousValue As Server = Me._Server.Entity
            ' The OrElse branch forces the first assignment through even when it equals the
            ' current entity, for example setting Nothing on a never-touched reference, which
            ' marks it assigned and clears _ServerID.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._Server.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before removing from the old parent's collection.
                    ' If that collection's detach callback assigns this property back to Nothing,
                    ' as PeriodType's does, the re-entrant call sees Nothing already stored and an
                    ' assigned reference, and stops.
                    Me._Server.Entity = Nothing
                    previousValue.AlternateServers.Remove(Me)
                End If
                ' Storing the entity marks the reference as assigned, which from now on makes the
                ' ServerID setter throw on any differing key.
                Me._Server.Entity = value
                If (Not (value) Is Nothing) Then
                    value.AlternateServers.Add(Me)
                    ' Writes the field rather than the ServerID property, which would throw now
                    ' that the reference is assigned; for a parent whose ID is 7, _ServerID
                    ' becomes 7.
                    Me._ServerID = value.ID
                Else
                    ' Detaching clears the key to Nothing, so submitting saves a NULL ServerID
                    ' rather than leaving the old parent's key in place.
                    Me._ServerID = CType(Nothing, Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("Server")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Identical mechanics to Server, linking ServerTypeID to ServerType.ID and adding this row to
    ''' that type's AlternateServers collection.
    ''' </summary>
    <Association(Name:="ServerType_AlternateServer", Storage:="_ServerType", ThisKey:="ServerTypeID", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property ServerType() As ServerType
        Get
            Return Me._ServerType.Entity
        End Get
        Set(ByVal value As ServerType)
            Dim previousValue As ServerType = Me._ServerType.Entity
            ' If the same ServerType that is already assigned is set again, nothing happens: no
            ' events fire and the collections are left untouched.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._ServerType.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._ServerType.Entity = Nothing
                    previousValue.AlternateServers.Remove(Me)
                End If
                Me._ServerType.Entity = value
                If (Not (value) Is Nothing) Then
                    value.AlternateServers.Add(Me)
                    ' The key follows the new type's ID and bypasses the ServerTypeID guard, the
                    ' same way the Server setter does.
                    Me._ServerTypeID = value.ID
                Else
                    Me._ServerTypeID = CType(Nothing, Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("ServerType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' LINQ to SQL subscribes to this event to learn that an attached entity is about to be
    ''' modified.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Only raises when there is a handler, so an entity with no context and no listeners pays
    ''' nothing for notifications.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            ' Passes the shared empty-name arguments; listeners cannot tell from this event which
            ' property is changing, only that one is.
            RaiseEvent PropertyChanging(Me, AlternateServer.emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Overridable, so a subclass can intercept or add to every change notification that the
    ''' property setters raise.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            ' Unlike the changing event, a fresh argument object is built each time, carrying the
            ' property name, such as "IPAddress".
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
#End Region


#Region "Stats Class"

<Table(Name:="dbo.CompanyProductStat")> _
Partial Public Class CompanyProductStat
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    ''' <summary>
    ''' Shared empty-name argument object for CompanyProductStat, separate from AlternateServer's
    ''' but used the same way.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Primary key is a 64-bit identity here, matching the BigInt column, whereas AlternateServer
    ''' and PeriodType use 32-bit keys.
    ''' </summary>
    Private _ID As Long

    ''' <summary>
    ''' Company keys are Long while ProductID and PeriodTypeID are Integer, mirroring the BigInt and
    ''' Int column types; each must match its parent's ID type for the association setters to
    ''' compile.
    ''' </summary>
    Private _CompanyID As System.Nullable(Of Long)

    Private _ProductID As System.Nullable(Of Integer)

    Private _Minimum As System.Nullable(Of Long)

    Private _Maximum As System.Nullable(Of Long)

    Private _Average As System.Nullable(Of Long)

    Private _Total As System.Nullable(Of Long)

    Private _ThisPeriod As System.Nullable(Of Long)

    Private _ActiveUsers As System.Nullable(Of Integer)

    Private _InActiveUsers As System.Nullable(Of Integer)

    Private _Period As String

    Private _PeriodTypeID As System.Nullable(Of Integer)

    Private _LastTotal As System.Nullable(Of Long)

    Private _LastDate As System.Nullable(Of Date)

    ''' <summary>
    ''' Three independent references, each created empty by the constructor and each guarding its
    ''' own raw key field.
    ''' </summary>
    Private _Product As EntityRef(Of Product)

    Private _PeriodType As EntityRef(Of PeriodType)

    Private _Company As EntityRef(Of Company)

#Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
    Partial Private Sub OnIDChanging(ByVal value As Long)
    End Sub
    Partial Private Sub OnIDChanged()
    End Sub
    Partial Private Sub OnCompanyIDChanging(ByVal value As System.Nullable(Of Long))
    End Sub
    Partial Private Sub OnCompanyIDChanged()
    End Sub
    Partial Private Sub OnProductIDChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnProductIDChanged()
    End Sub
    Partial Private Sub OnMinimumChanging(ByVal value As System.Nullable(Of Long))
    End Sub
    Partial Private Sub OnMinimumChanged()
    End Sub
    Partial Private Sub OnMaximumChanging(ByVal value As System.Nullable(Of Long))
    End Sub
    Partial Private Sub OnMaximumChanged()
    End Sub
    Partial Private Sub OnAverageChanging(ByVal value As System.Nullable(Of Long))
    End Sub
    Partial Private Sub OnAverageChanged()
    End Sub
    Partial Private Sub OnTotalChanging(ByVal value As System.Nullable(Of Long))
    End Sub
    Partial Private Sub OnTotalChanged()
    End Sub
    Partial Private Sub OnThisPeriodChanging(ByVal value As System.Nullable(Of Long))
    End Sub
    Partial Private Sub OnThisPeriodChanged()
    End Sub
    Partial Private Sub OnActiveUsersChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnActiveUsersChanged()
    End Sub
    Partial Private Sub OnInActiveUsersChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnInActiveUsersChanged()
    End Sub
    Partial Private Sub OnPeriodChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnPeriodChanged()
    End Sub
    Partial Private Sub OnPeriodTypeIDChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnPeriodTypeIDChanged()
    End Sub
    Partial Private Sub OnLastTotalChanging(ByVal value As System.Nullable(Of Long))
    End Sub
    Partial Private Sub OnLastTotalChanged()
    End Sub
    Partial Private Sub OnLastDateChanging(ByVal value As System.Nullable(Of Date))
    End Sub
    Partial Private Sub OnLastDateChanged()
    End Sub
#End Region

    Public Sub New()
        MyBase.New()
        ' Leaves Product, PeriodType and Company unassigned, so CompanyID, ProductID and
        ' PeriodTypeID can be set directly on a new row before any of the references are used.
        Me._Product = CType(Nothing, EntityRef(Of Product))
        Me._PeriodType = CType(Nothing, EntityRef(Of PeriodType))
        Me._Company = CType(Nothing, EntityRef(Of Company))
        ' Called after all three references are initialised, matching the order used in the other
        ' constructors.
        OnCreated()
    End Sub

    ''' <summary>
    ''' Same AutoSync behaviour as AlternateServer.ID, but the read-back value is a Long.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="BigInt NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Long
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Long)
            If ((Me._ID = value) _
                        = False) Then
                Me.OnIDChanging(value)
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
                Me.OnIDChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raw key for Company; note that the notification fires under the name "CompanyID", while the
    ''' Company setter changes the field silently.
    ''' </summary>
    <Column(Storage:="_CompanyID", DbType:="BigInt")> _
    Public Property CompanyID() As System.Nullable(Of Long)
        Get
            Return Me._CompanyID
        End Get
        Set(ByVal value As System.Nullable(Of Long))
            If (Me._CompanyID.Equals(value) = False) Then
                ' Throws once Company has been loaded or assigned, for example after reading the
                ' Company property on a queried row that has a deferred reference.
                If Me._Company.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.OnCompanyIDChanging(value)
                Me.SendPropertyChanging()
                Me._CompanyID = value
                Me.SendPropertyChanged("CompanyID")
                Me.OnCompanyIDChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' ProductID follows the same rule as CompanyID: it changes freely only while Product is
    ''' untouched.
    ''' </summary>
    <Column(Storage:="_ProductID", DbType:="Int")> _
    Public Property ProductID() As System.Nullable(Of Integer)
        Get
            Return Me._ProductID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._ProductID.Equals(value) = False) Then
                If Me._Product.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.OnProductIDChanging(value)
                Me.SendPropertyChanging()
                Me._ProductID = value
                Me.SendPropertyChanged("ProductID")
                Me.OnProductIDChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Minimum, Maximum, Average, Total, ThisPeriod and LastTotal are stored values only. No setter
    ''' computes one from another or checks that Minimum does not exceed Maximum.
    ''' </summary>
    <Column(Storage:="_Minimum", DbType:="BigInt")> _
    Public Property Minimum() As System.Nullable(Of Long)
        Get
            Return Me._Minimum
        End Get
        Set(ByVal value As System.Nullable(Of Long))
            If (Me._Minimum.Equals(value) = False) Then
                Me.OnMinimumChanging(value)
                Me.SendPropertyChanging()
                Me._Minimum = value
                Me.SendPropertyChanged("Minimum")
                Me.OnMinimumChanged()
            End If
        End Set
    End Property

    <Column(Storage:="_Maximum", DbType:="BigInt")> _
    Public Property Maximum() As System.Nullable(Of Long)
        Get
            Return Me._Maximum
        End Get
        Set(ByVal value As System.Nullable(Of Long))
            If (Me._Maximum.Equals(value) = False) Then
                Me.OnMaximumChanging(value)
                Me.SendPropertyChanging()
                Me._Maximum = value
                Me.SendPropertyChanged("Maximum")
                Me.OnMaximumChanged()
            End If
        End Set
    End Property

    <Column(Storage:="_Average", DbType:="BigInt")> _
    Public Property Average() As System.Nullable(Of Long)
        Get
            Return Me._Average
        End Get
        Set(ByVal value As System.Nullable(Of Long))
            ' Average is held as a whole number in a BigInt column, so any fractional average has
            ' to be rounded by whoever assigns it.
            If (Me._Average.Equals(value) = False) Then
                Me.OnAverageChanging(value)
                Me.SendPropertyChanging()
                Me._Average = value
                Me.SendPropertyChanged("Average")
                Me.OnAverageChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Total and LastTotal are separate columns; assigning Total does not move the old value into
    ''' LastTotal.
    ''' </summary>
    <Column(Storage:="_Total", DbType:="BigInt")> _
    Public Property Total() As System.Nullable(Of Long)
        Get
            Return Me._Total
        End Get
        Set(ByVal value As System.Nullable(Of Long))
            If (Me._Total.Equals(value) = False) Then
                Me.OnTotalChanging(value)
                Me.SendPropertyChanging()
                Me._Total = value
                Me.SendPropertyChanged("Total")
                Me.OnTotalChanged()
            End If
        End Set
    End Property

    <Column(Storage:="_ThisPeriod", DbType:="BigInt")> _
    Public Property ThisPeriod() As System.Nullable(Of Long)
        Get
            Return Me._ThisPeriod
        End Get
        Set(ByVal value As System.Nullable(Of Long))
            If (Me._ThisPeriod.Equals(value) = False) Then
                Me.OnThisPeriodChanging(value)
                Me.SendPropertyChanging()
                Me._ThisPeriod = value
                Me.SendPropertyChanged("ThisPeriod")
                Me.OnThisPeriodChanged()
            End If
        End Set
    End Property

    <Column(Storage:="_ActiveUsers", DbType:="Int")> _
    Public Property ActiveUsers() As System.Nullable(Of Integer)
        Get
            Return Me._ActiveUsers
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' ActiveUsers and InActiveUsers are independent nullable counts; neither setter
            ' rejects negative values or keeps them summing to any total.
            If (Me._ActiveUsers.Equals(value) = False) Then
                Me.OnActiveUsersChanging(value)
                Me.SendPropertyChanging()
                Me._ActiveUsers = value
                Me.SendPropertyChanged("ActiveUsers")
                Me.OnActiveUsersChanged()
            End If
        End Set
    End Property

    <Column(Storage:="_InActiveUsers", DbType:="Int")> _
    Public Property InActiveUsers() As System.Nullable(Of Integer)
        Get
            Return Me._InActiveUsers
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._InActiveUsers.Equals(value) = False) Then
                Me.OnInActiveUsersChanging(value)
                Me.SendPropertyChanging()
                Me._InActiveUsers = value
                Me.SendPropertyChanged("InActiveUsers")
                Me.OnInActiveUsersChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Period is free text in a 500-character column, kept separately from PeriodTypeID, and
    ''' nothing in this class checks that the two agree.
    ''' </summary>
    <Column(Storage:="_Period", DbType:="NVarChar(500)")> _
    Public Property Period() As String
        Get
            Return Me._Period
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Period, value) = False) Then
                Me.OnPeriodChanging(value)
                Me.SendPropertyChanging()
                Me._Period = value
                Me.SendPropertyChanged("Period")
                Me.OnPeriodChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' PeriodTypeID is the key that PeriodType's EntitySet uses as its OtherKey, so once that
    ''' reference is assigned it must be changed through PeriodType, which throws otherwise.
    ''' </summary>
    <Column(Storage:="_PeriodTypeID", DbType:="Int")> _
    Public Property PeriodTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._PeriodTypeID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._PeriodTypeID.Equals(value) = False) Then
                If Me._PeriodType.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.OnPeriodTypeIDChanging(value)
                Me.SendPropertyChanging()
                Me._PeriodTypeID = value
                Me.SendPropertyChanged("PeriodTypeID")
                Me.OnPeriodTypeIDChanged()
            End If
        End Set
    End Property

    <Column(Storage:="_LastTotal", DbType:="BigInt")> _
    Public Property LastTotal() As System.Nullable(Of Long)
        Get
            Return Me._LastTotal
        End Get
        Set(ByVal value As System.Nullable(Of Long))
            If (Me._LastTotal.Equals(value) = False) Then
                Me.OnLastTotalChanging(value)
                Me.SendPropertyChanging()
                Me._LastTotal = value
                Me.SendPropertyChanged("LastTotal")
                Me.OnLastTotalChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable DateTime; the equality check compares full date and time values, so a value
    ''' differing only in milliseconds still counts as a change.
    ''' </summary>
    <Column(Storage:="_LastDate", DbType:="DateTime")> _
    Public Property LastDate() As System.Nullable(Of Date)
        Get
            Return Me._LastDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._LastDate.Equals(value) = False) Then
                Me.OnLastDateChanging(value)
                Me.SendPropertyChanging()
                Me._LastDate = value
                Me.SendPropertyChanged("LastDate")
                Me.OnLastDateChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Adds or removes this stat in the Product's CompanyProductStats collection, then copies
    ''' Product.ID into _ProductID.
    ''' </summary>
    <Association(Name:="Product_CompanyProductStat", Storage:="_Product", ThisKey:="ProductID", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property Product() As Product
        Get
            Return Me._Product.Entity
        End Get
        Set(ByVal value As Product)
            Dim previousValue As Product = Me._Product.Entity
            ' An already-assigned equal Product causes no change; a first assignment always runs,
            ' even when it is Nothing.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._Product.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._Product.Entity = Nothing
                    previousValue.CompanyProductStats.Remove(Me)
                End If
                Me._Product.Entity = value
                If (Not (value) Is Nothing) Then
                    value.CompanyProductStats.Add(Me)
                    ' Bypasses the ProductID guard by writing the field, so the key follows the
                    ' new product without raising a ProductID notification.
                    Me._ProductID = value.ID
                Else
                    Me._ProductID = CType(Nothing, Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("Product")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the many side of the association that PeriodType exposes as CompanyProductStats;
    ''' both sides name the same association, PeriodType_CompanyProductStat.
    ''' </summary>
    <Association(Name:="PeriodType_CompanyProductStat", Storage:="_PeriodType", ThisKey:="PeriodTypeID", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property PeriodType() As PeriodType
        Get
            Return Me._PeriodType.Entity
        End Get
        Set(ByVal value As PeriodType)
            Dim previousValue As PeriodType = Me._PeriodType.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._PeriodType.HasLoadedOrAssignedValue = False)) Then
                ' When PeriodType's attach or detach callback drives this setter, that callback
                ' has already raised PropertyChanging on the PeriodType, and this line raises it
                ' again on the stat.
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' Clearing before Remove matters here, because PeriodType's detach callback
                    ' sets this property to Nothing. That nested call finds Nothing already stored
                    ' on an assigned reference and returns without looping.
                    Me._PeriodType.Entity = Nothing
                    previousValue.CompanyProductStats.Remove(Me)
                End If
                Me._PeriodType.Entity = value
                If (Not (value) Is Nothing) Then
                    ' When this setter was entered from PeriodType's attach callback, this Add
                    ' targets the same EntitySet that is mid-way through adding this stat, so that
                    ' set must tolerate re-entry for the same entity.
                    value.CompanyProductStats.Add(Me)
                    Me._PeriodTypeID = value.ID
                Else
                    Me._PeriodTypeID = CType(Nothing, Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("PeriodType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Links CompanyID to Company.ID using a Long key; otherwise it has the same three-way
    ''' synchronisation as Product and PeriodType.
    ''' </summary>
    <Association(Name:="Company_CompanyProductStat", Storage:="_Company", ThisKey:="CompanyID", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property Company() As Company
        Get
            Return Me._Company.Entity
        End Get
        Set(ByVal value As Company)
            Dim previousValue As Company = Me._Company.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._Company.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._Company.Entity = Nothing
                    previousValue.CompanyProductStats.Remove(Me)
                End If
                Me._Company.Entity = value
                If (Not (value) Is Nothing) Then
                    value.CompanyProductStats.Add(Me)
                    ' For a company whose ID is 42, _CompanyID becomes 42 without passing through
                    ' the CompanyID setter or its guard.
                    Me._CompanyID = value.ID
                Else
                    ' Clearing the company leaves a NULL CompanyID, which is saved on the next
                    ' submit.
                    Me._CompanyID = CType(Nothing, Nullable(Of Long))
                End If
                Me.SendPropertyChanged("Company")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Same notification helper as in AlternateServer; it is also raised by each association setter
    ''' before any reference or key is touched.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, CompanyProductStat.emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
#End Region

<Table(Name:="dbo.PeriodType")> _
Partial Public Class PeriodType
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    ''' <summary>
    ''' Shared empty-name arguments for PeriodType notifications, including those raised from the
    ''' attach and detach callbacks.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Integer

    Private _Name As String

    ''' <summary>
    ''' Nullable flag stored as a Bit column; nothing in this class filters out rows where it is
    ''' True, so deleted types still load and still accept stats.
    ''' </summary>
    Private _Deleted As System.Nullable(Of Boolean)

    ''' <summary>
    ''' The one-to-many collection of stats that point at this type; it is filled lazily or by Add,
    ''' and is kept in step with each stat's PeriodType reference by the callbacks below.
    ''' </summary>
    Private _CompanyProductStats As EntitySet(Of CompanyProductStat)

#Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
    Partial Private Sub OnIDChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnIDChanged()
    End Sub
    Partial Private Sub OnNameChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnNameChanged()
    End Sub
    Partial Private Sub OnDeletedChanging(ByVal value As System.Nullable(Of Boolean))
    End Sub
    Partial Private Sub OnDeletedChanged()
    End Sub
#End Region

    Public Sub New()
        MyBase.New()
        ' The EntitySet is created with attach and detach callbacks, so Add and Remove on
        ' CompanyProductStats also set or clear the stat's PeriodType reference and PeriodTypeID.
        Me._CompanyProductStats = New EntitySet(Of CompanyProductStat)(AddressOf Me.attach_CompanyProductStats, AddressOf Me.detach_CompanyProductStats)
        OnCreated()
    End Sub

    ''' <summary>
    ''' Int identity key; stats refer to it through PeriodTypeID, which the stat's PeriodType setter
    ''' fills from this value.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Integer)
            If ((Me._ID = value) _
                        = False) Then
                Me.OnIDChanging(value)
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
                Me.OnIDChanged()
            End If
        End Set
    End Property

    <Column(Storage:="_Name", DbType:="NVarChar(500)")> _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(ByVal value As String)
            ' Ordinal, case-sensitive comparison as in the other Name setter; renaming a type does
            ' not touch its stats.
            If (String.Equals(Me._Name, value) = False) Then
                Me.OnNameChanging(value)
                Me.SendPropertyChanging()
                Me._Name = value
                Me.SendPropertyChanged("Name")
                Me.OnNameChanged()
            End If
        End Set
    End Property

    <Column(Storage:="_Deleted", DbType:="Bit")> _
    Public Property Deleted() As System.Nullable(Of Boolean)
        Get
            Return Me._Deleted
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            ' Three states are possible: Nothing, False and True. Moving from Nothing to False
            ' counts as a change and raises both events.
            If (Me._Deleted.Equals(value) = False) Then
                Me.OnDeletedChanging(value)
                Me.SendPropertyChanging()
                Me._Deleted = value
                Me.SendPropertyChanged("Deleted")
                Me.OnDeletedChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' The parent side of the association: ThisKey is this ID and OtherKey is the stat's
    ''' PeriodTypeID, and there is no IsForeignKey, so the key lives on the stat.
    ''' </summary>
    <Association(Name:="PeriodType_CompanyProductStat", Storage:="_CompanyProductStats", ThisKey:="ID", OtherKey:="PeriodTypeID")> _
    Public Property CompanyProductStats() As EntitySet(Of CompanyProductStat)
        Get
            Return Me._CompanyProductStats
        End Get
        Set(ByVal value As EntitySet(Of CompanyProductStat))
            ' Assign replaces the set's contents with the stats in value rather than swapping the
            ' object, so removed stats go through detach and added ones through attach, and each
            ' stat's PeriodType follows.
            Me._CompanyProductStats.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Also called from attach and detach, so adding or removing a stat reports this PeriodType as
    ''' changing even though none of its columns change.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, PeriodType.emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Invoked by the EntitySet when a stat is added, whether by Add, by Assign or by the stat's
    ''' own PeriodType setter calling back.
    ''' </summary>
    Private Sub attach_CompanyProductStats(ByVal entity As CompanyProductStat)
        Me.SendPropertyChanging()
        ' Routes through the stat's setter, which detaches it from any previous type, stores this
        ' type, and copies this ID into the stat's PeriodTypeID.
        entity.PeriodType = Me
    End Sub

    ''' <summary>
    ''' Invoked by the EntitySet when a stat is removed from this type's collection.
    ''' </summary>
    Private Sub detach_CompanyProductStats(ByVal entity As CompanyProductStat)
        Me.SendPropertyChanging()
        ' Clears the stat's reference and sets its PeriodTypeID to Nothing; when the stat's own
        ' setter began the removal, this nested assignment finds Nothing already stored and
        ' returns.
        entity.PeriodType = Nothing
    End Sub

End Class
