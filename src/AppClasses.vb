' Maps database tables and a view to .NET classes for LINQ to SQL using attributes: Users,
' ProductLevel, the vProductLevel view and ProductType. ProductLevel and ProductType raise
' PropertyChanging before each real change and PropertyChanged after it, so a DataContext can
' capture original values only when an entity is first touched. Users raises no events, so a
' tracking DataContext keeps a copy of its loaded values and compares against it. vProductLevel
' has no primary key, so it can be read but not written. Reference setters on ProductLevel and the
' set callbacks on ProductType update both ends of a link and its key column together, and scalar
' setters do nothing when the new value equals the current one.
Imports System.Collections.Generic
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel

''' <summary>
''' Users maps its columns without change notifications, so LINQ to SQL finds its changes by
''' comparing against a snapshot taken on load. The setters store values only and run no checks or
''' side effects.
''' </summary>
<Table(Name:="")> _
Public Class Users

    ''' <summary>
    ''' Backs the FirstName property; the Column attribute gives no Name, so the mapped column takes
    ''' the property's name, FirstName, not the field's.
    ''' </summary>
    Private _Name As [String]

    Private _Phone As [String]

    Private _Email As [String]

    Private _Fax As [String]

    Private _Deleted As [Boolean]

    Private _Username As [String]

    Private _Password As [String]

    Private _IsActive As [Boolean]

    ''' <summary>
    ''' Primary key value; it is not marked database-generated, so the Guid held here at insert time
    ''' is written as is and must be set by the caller first.
    ''' </summary>
    Private _ID As System.Guid

    Private _CompanyID As Long

    Private _FormatID As [Int32]

    Private _Surname As [String]

    Private _CreatedBy As [String]

    ''' <summary>
    ''' Creation and update dates are held as text, so no parsing or date conversion happens here;
    ''' the format is whatever callers write.
    ''' </summary>
    Private _DateCreated As [String]

    Private _UpdatedBy As [String]

    Private _DateUpdated As [String]

    Private _Reference As [String]

    Private _SendLoginDetails As [Boolean]

    Private _NumberBank As [String]

    Private _CompanyTypeID As [Int32]

    ''' <summary>
    ''' The only nullable member of Users, so null, True and False are three distinct stored states.
    ''' </summary>
    Private _Notify As System.Nullable(Of [Boolean])

    Private _NotificationEmail As [String]

    Private _Promotions As [Boolean]

    Private _FaxForward As [String]

    Private _IsLocked As [Boolean]

    ''' <summary>
    ''' CanBeNull:=False declares the column non-nullable to the mapping, but the setter itself does
    ''' not reject Nothing, so callers supply a value before saving.
    ''' </summary>
    <Column(Storage:="_Name", CanBeNull:=False)> _
    Public Property FirstName() As [String]
        Get
            Return Me._Name
        End Get
        Set(ByVal value As [String])
            ' The shared String.Equals treats two Nothing values as equal and Nothing against an
            ' empty string as different, so switching between those two counts as a change.
            If (String.Equals(Me._Name, value) = False) Then
                Me._Name = value
            End If
        End Set
    End Property

    <Column(Storage:="_Phone", CanBeNull:=False)> _
    Public Property Phone() As [String]
        Get
            Return Me._Phone
        End Get
        Set(ByVal value As [String])
            If (String.Equals(Me._Phone, value) = False) Then
                Me._Phone = value
            End If
        End Set
    End Property

    <Column(Storage:="_Email", CanBeNull:=False)> _
    Public Property Email() As [String]
        Get
            Return Me._Email
        End Get
        Set(ByVal value As [String])
            If (String.Equals(Me._Email, value) = False) Then
                Me._Email = value
            End If
        End Set
    End Property

    <Column(Storage:="_Fax", CanBeNull:=False)> _
    Public Property Fax() As [String]
        Get
            Return Me._Fax
        End Get
        Set(ByVal value As [String])
            If (String.Equals(Me._Fax, value) = False) Then
                Me._Fax = value
            End If
        End Set
    End Property

    <Column(Storage:="_Deleted")> _
    Public Property Deleted() As [Boolean]
        Get
            Return Me._Deleted
        End Get
        Set(ByVal value As [Boolean])
            ' The doubled comparison reads as "values differ"; with no notification to raise, it
            ' only gates the assignment.
            If ((Me._Deleted = value) _
                        = False) Then
                Me._Deleted = value
            End If
        End Set
    End Property

    <Column(Storage:="_Username", CanBeNull:=False)> _
    Public Property Username() As [String]
        Get
            Return Me._Username
        End Get
        Set(ByVal value As [String])
            If (String.Equals(Me._Username, value) = False) Then
                Me._Username = value
            End If
        End Set
    End Property

    <Column(Storage:="_Password", CanBeNull:=False)> _
    Public Property Password() As [String]
        Get
            Return Me._Password
        End Get
        Set(ByVal value As [String])
            If (String.Equals(Me._Password, value) = False) Then
                Me._Password = value
            End If
        End Set
    End Property

    <Column(Storage:="_IsActive")> _
    Public Property IsActive() As [Boolean]
        Get
            Return Me._IsActive
        End Get
        Set(ByVal value As [Boolean])
            If ((Me._IsActive = value) _
                        = False) Then
                Me._IsActive = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' ID is the class's primary key, so LINQ to SQL tracks, saves and deletes its rows.
    ''' </summary>
    <Column(Storage:="_ID", IsPrimaryKey:=True)> _
    Public Property ID() As System.Guid
        Get
            Return Me._ID
        End Get
        Set(ByVal value As System.Guid)
            If ((Me._ID = value) _
                        = False) Then
                Me._ID = value
            End If
        End Set
    End Property

    <Column(Storage:="_CompanyID")> _
    Public Property CompanyID() As Long
        Get
            Return Me._CompanyID
        End Get
        Set(ByVal value As Long)
            If ((Me._CompanyID = value) _
                        = False) Then
                Me._CompanyID = value
            End If
        End Set
    End Property

    <Column(Storage:="_FormatID")> _
    Public Property FormatID() As [Int32]
        Get
            Return Me._FormatID
        End Get
        Set(ByVal value As [Int32])
            If ((Me._FormatID = value) _
                        = False) Then
                Me._FormatID = value
            End If
        End Set
    End Property

    <Column(Storage:="_Surname", CanBeNull:=False)> _
    Public Property Surname() As [String]
        Get
            Return Me._Surname
        End Get
        Set(ByVal value As [String])
            If (String.Equals(Me._Surname, value) = False) Then
                Me._Surname = value
            End If
        End Set
    End Property

    <Column(Storage:="_CreatedBy", CanBeNull:=False)> _
    Public Property CreatedBy() As [String]
        Get
            Return Me._CreatedBy
        End Get
        Set(ByVal value As [String])
            If (String.Equals(Me._CreatedBy, value) = False) Then
                Me._CreatedBy = value
            End If
        End Set
    End Property

    <Column(Storage:="_DateCreated", CanBeNull:=False)> _
    Public Property DateCreated() As [String]
        Get
            Return Me._DateCreated
        End Get
        Set(ByVal value As [String])
            If (String.Equals(Me._DateCreated, value) = False) Then
                Me._DateCreated = value
            End If
        End Set
    End Property

    <Column(Storage:="_UpdatedBy", CanBeNull:=False)> _
    Public Property UpdatedBy() As [String]
        Get
            Return Me._UpdatedBy
        End Get
        Set(ByVal value As [String])
            If (String.Equals(Me._UpdatedBy, value) = False) Then
                Me._UpdatedBy = value
            End If
        End Set
    End Property

    <Column(Storage:="_DateUpdated", CanBeNull:=False)> _
    Public Property DateUpdated() As [String]
        Get
            Return Me._DateUpdated
        End Get
        Set(ByVal value As [String])
            If (String.Equals(Me._DateUpdated, value) = False) Then
                Me._DateUpdated = value
            End If
        End Set
    End Property

    <Column(Storage:="_Reference", CanBeNull:=False)> _
    Public Property Reference() As [String]
        Get
            Return Me._Reference
        End Get
        Set(ByVal value As [String])
            If (String.Equals(Me._Reference, value) = False) Then
                Me._Reference = value
            End If
        End Set
    End Property

    <Column(Storage:="_SendLoginDetails")> _
    Public Property SendLoginDetails() As [Boolean]
        Get
            Return Me._SendLoginDetails
        End Get
        Set(ByVal value As [Boolean])
            If ((Me._SendLoginDetails = value) _
                        = False) Then
                Me._SendLoginDetails = value
            End If
        End Set
    End Property

    <Column(Storage:="_NumberBank", CanBeNull:=False)> _
    Public Property NumberBank() As [String]
        Get
            Return Me._NumberBank
        End Get
        Set(ByVal value As [String])
            If (String.Equals(Me._NumberBank, value) = False) Then
                Me._NumberBank = value
            End If
        End Set
    End Property

    <Column(Storage:="_CompanyTypeID")> _
    Public Property CompanyTypeID() As [Int32]
        Get
            Return Me._CompanyTypeID
        End Get
        Set(ByVal value As [Int32])
            If ((Me._CompanyTypeID = value) _
                        = False) Then
                Me._CompanyTypeID = value
            End If
        End Set
    End Property

    <Column(Storage:="_Notify")> _
    Public Property Notify() As System.Nullable(Of [Boolean])
        Get
            Return Me._Notify
        End Get
        Set(ByVal value As System.Nullable(Of [Boolean]))
            ' Nullable Equals counts two nulls as equal and a null against True or False as
            ' different, so clearing Notify is treated as a change.
            If (Me._Notify.Equals(value) = False) Then
                Me._Notify = value
            End If
        End Set
    End Property

    <Column(Storage:="_NotificationEmail", CanBeNull:=False)> _
    Public Property NotificationEmail() As [String]
        Get
            Return Me._NotificationEmail
        End Get
        Set(ByVal value As [String])
            If (String.Equals(Me._NotificationEmail, value) = False) Then
                Me._NotificationEmail = value
            End If
        End Set
    End Property

    <Column(Storage:="_Promotions")> _
    Public Property Promotions() As [Boolean]
        Get
            Return Me._Promotions
        End Get
        Set(ByVal value As [Boolean])
            If ((Me._Promotions = value) _
                        = False) Then
                Me._Promotions = value
            End If
        End Set
    End Property

    <Column(Storage:="_FaxForward", CanBeNull:=False)> _
    Public Property FaxForward() As [String]
        Get
            Return Me._FaxForward
        End Get
        Set(ByVal value As [String])
            If (String.Equals(Me._FaxForward, value) = False) Then
                Me._FaxForward = value
            End If
        End Set
    End Property

    <Column(Storage:="_IsLocked")> _
    Public Property IsLocked() As [Boolean]
        Get
            Return Me._IsLocked
        End Get
        Set(ByVal value As [Boolean])
            If ((Me._IsLocked = value) _
                        = False) Then
                Me._IsLocked = value
            End If
        End Set
    End Property
End Class


''' <summary>
''' ProductLevel is a change-tracked row linking one Product to one Level, carrying commission,
''' sub-commission and target figures; every column except the identity ID is nullable.
''' </summary>
<Table(Name:="dbo.ProductLevel")> _
Public Class ProductLevel
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared args object with an empty property name serves every PropertyChanging raise, so
    ''' no allocation is made per change, and listeners cannot tell from it which property is about
    ''' to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Integer

    Private _ProductID As System.Nullable(Of Integer)

    Private _LevelID As System.Nullable(Of Integer)

    Private _Commission As System.Nullable(Of Double)

    Private _SubCommission As System.Nullable(Of Double)

    Private _Deleted As System.Nullable(Of Boolean)

    Private _Target As System.Nullable(Of Double)

    ''' <summary>
    ''' _Level and _Product are EntityRef values; their HasLoadedOrAssignedValue decides whether the
    ''' raw key properties may still be written directly.
    ''' </summary>
    Private _Level As EntityRef(Of Level)

    Private _Product As EntityRef(Of Product)

#Region "Extensibility Method Definitions"
    Partial Private Sub OnCreated()
    End Sub
    Partial Private Sub OnIDChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnIDChanged()
    End Sub
    Partial Private Sub OnProductIDChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnProductIDChanged()
    End Sub
    Partial Private Sub OnLevelIDChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnLevelIDChanged()
    End Sub
    Partial Private Sub OnCommissionChanging(ByVal value As System.Nullable(Of Double))
    End Sub
    Partial Private Sub OnCommissionChanged()
    End Sub
    Partial Private Sub OnSubCommissionChanging(ByVal value As System.Nullable(Of Double))
    End Sub
    Partial Private Sub OnSubCommissionChanged()
    End Sub
    Partial Private Sub OnDeletedChanging(ByVal value As System.Nullable(Of Boolean))
    End Sub
    Partial Private Sub OnDeletedChanged()
    End Sub
    Partial Private Sub OnTargetChanging(ByVal value As System.Nullable(Of Double))
    End Sub
    Partial Private Sub OnTargetChanged()
    End Sub
#End Region

    ''' <summary>
    ''' Both references are reset to an empty EntityRef so neither counts as loaded or assigned, and
    ''' OnCreated runs last so partial code sees initialized fields.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._Level = Nothing
        Me._Product = Nothing
        OnCreated()
    End Sub

    ''' <summary>
    ''' IsDbGenerated with AutoSync.OnInsert means the database assigns the identity and LINQ to SQL
    ''' reads it back into ID after insert; a value set here before insert is not what gets stored.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, _
         IsDbGenerated:=True)> _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Integer)
            If ((Me._ID = value) _
                        = False) Then
                ' The order matters: the partial hook sees the incoming value, then
                ' PropertyChanging fires while the old value is still in the field so a tracker
                ' can copy it, then the field changes and PropertyChanged names the property.
                Me.OnIDChanging(value)
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
                Me.OnIDChanged()
            End If
        End Set
    End Property

    <Column(Storage:="_ProductID", DbType:="Int")> _
    Public Property ProductID() As System.Nullable(Of Integer)
        Get
            Return Me._ProductID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._ProductID.Equals(value) = False) Then
                ' Once the Product reference is loaded or assigned, the key may change only
                ' through the Product property, and the exception is thrown before anything
                ' changes. For example, after Product is set to a product whose ID is 7, setting
                ' ProductID to 8 throws, while on a new ProductLevel it simply stores 8.
                If Me._Product.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.OnProductIDChanging(value)
                Me.SendPropertyChanging()
                Me._ProductID = value
                Me.SendPropertyChanged("ProductID")
                Me.OnProductIDChanged()
            End If
        End Set
    End Property

    <Column(Storage:="_LevelID", DbType:="Int")> _
    Public Property LevelID() As System.Nullable(Of Integer)
        Get
            Return Me._LevelID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._LevelID.Equals(value) = False) Then
                ' Same guard as ProductID: with Level loaded or assigned, the link is changed
                ' through the Level property instead.
                If Me._Level.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.OnLevelIDChanging(value)
                Me.SendPropertyChanging()
                Me._LevelID = value
                Me.SendPropertyChanged("LevelID")
                Me.OnLevelIDChanged()
            End If
        End Set
    End Property

    <Column(Storage:="_Commission", DbType:="Float")> _
    Public Property Commission() As System.Nullable(Of Double)
        Get
            Return Me._Commission
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            ' Nullable(Of Double).Equals compares values, so setting the same number again raises
            ' no events, while going from null to 0 does.
            If (Me._Commission.Equals(value) = False) Then
                Me.OnCommissionChanging(value)
                Me.SendPropertyChanging()
                Me._Commission = value
                Me.SendPropertyChanged("Commission")
                Me.OnCommissionChanged()
            End If
        End Set
    End Property

    <Column(Storage:="_SubCommission", DbType:="Float")> _
    Public Property SubCommission() As System.Nullable(Of Double)
        Get
            Return Me._SubCommission
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._SubCommission.Equals(value) = False) Then
                Me.OnSubCommissionChanging(value)
                Me.SendPropertyChanging()
                Me._SubCommission = value
                Me.SendPropertyChanged("SubCommission")
                Me.OnSubCommissionChanged()
            End If
        End Set
    End Property

    <Column(Storage:="_Deleted", DbType:="Bit")> _
    Public Property Deleted() As System.Nullable(Of Boolean)
        Get
            Return Me._Deleted
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            ' Deleted is nullable here, so null is a third state distinct from False.
            If (Me._Deleted.Equals(value) = False) Then
                Me.OnDeletedChanging(value)
                Me.SendPropertyChanging()
                Me._Deleted = value
                Me.SendPropertyChanged("Deleted")
                Me.OnDeletedChanged()
            End If
        End Set
    End Property

    <Column(Storage:="_Target", DbType:="Float")> _
    Public Property Target() As System.Nullable(Of Double)
        Get
            Return Me._Target
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._Target.Equals(value) = False) Then
                Me.OnTargetChanging(value)
                Me.SendPropertyChanging()
                Me._Target = value
                Me.SendPropertyChanged("Target")
                Me.OnTargetChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' ThisKey LevelID on this row matches Level.ID, and IsForeignKey marks this side as the one
    ''' holding the key.
    ''' </summary>
    <Association(Name:="Level_ProductLevel", Storage:="_Level", ThisKey:="LevelID", OtherKey:="ID", _
         IsForeignKey:=True)> _
    Public Property Level() As Level
        Get
            Return Me._Level.Entity
        End Get
        Set(ByVal value As Level)
            Dim previousValue As Level = Me._Level.Entity
            ' The OrElse lets the first assignment through even when it equals the current empty
            ' value, so assigning Nothing to an unloaded reference still marks it assigned and
            ' clears LevelID.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._Level.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before removing this row from the old Level's
                    ' collection, so a call back into this setter during that removal finds old
                    ' and new values both Nothing with the reference already assigned, and does
                    ' nothing.
                    Me._Level.Entity = Nothing
                    previousValue.ProductLevels.Remove(Me)
                End If
                ' For example, moving from Level A to Level B whose ID is 3 removes this row from
                ' A.ProductLevels, adds it to B.ProductLevels and sets the key to 3; assigning
                ' Nothing instead sets the key to null.
                Me._Level.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ProductLevels.Add(Me)
                    ' The field is written directly rather than through LevelID, because that
                    ' setter's guard would throw now that the reference is assigned; no LevelID
                    ' events are raised for this key change.
                    Me._LevelID = CType(value.ID, Integer)
                Else
                    Me._LevelID = CType(Nothing, Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("Level")
            End If
        End Set
    End Property

    <Association(Name:="Product_ProductLevel", Storage:="_Product", ThisKey:="ProductID", OtherKey:="ID", _
         IsForeignKey:=True)> _
    Public Property Product() As Product
        Get
            Return Me._Product.Entity
        End Get
        Set(ByVal value As Product)
            ' Mirrors Level: detach from the old Product's ProductLevels, attach to the new one,
            ' then copy its ID into the key field, or clear it when assigning Nothing.
            Dim previousValue As Product = Me._Product.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._Product.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._Product.Entity = Nothing
                    previousValue.ProductLevels.Remove(Me)
                End If
                Me._Product.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ProductLevels.Add(Me)
                    ' Writes the field, not ProductID, to bypass the guard that would throw once
                    ' the reference is assigned.
                    Me._ProductID = CType(value.ID, Integer)
                Else
                    Me._ProductID = CType(Nothing, Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("Product")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' Raises only when someone has subscribed; being Overridable, a derived class can add its own
    ''' work around the notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A new args object is built on each call because each carries the changed property's name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class

''' <summary>
''' Flat read shape of the vProductLevels view: the ProductLevel columns plus a Level text column.
''' It declares no primary key, so LINQ to SQL can query it but cannot insert, update or delete
''' through it, and it raises no change events.
''' </summary>
<Table(Name:="dbo.vProductLevels")> _
Public Class vProductLevel
    Private _Level As String

    Private _LevelID As System.Nullable(Of Integer)

    Private _ID As Integer

    Private _ProductID As System.Nullable(Of Integer)

    Private _Commission As System.Nullable(Of Double)

    Private _SubCommission As System.Nullable(Of Double)

    Private _Deleted As System.Nullable(Of Boolean)

    Private _Target As System.Nullable(Of Double)

    ''' <summary>
    ''' The bracketed column name is sent quoted as written.
    ''' </summary>
    <Column(Name:="[Level]", Storage:="_Level", DbType:="NVarChar(500)")> _
    Public Property Level() As String
        Get
            Return Me._Level
        End Get
        Set(ByVal value As String)
            ' Setters here only store what LINQ to SQL materializes or callers assign; nothing is
            ' tracked or sent back.
            If (String.Equals(Me._Level, value) = False) Then

                Me._Level = value
            End If
        End Set
    End Property

    <Column(Storage:="_LevelID", DbType:="Int")> _
    Public Property LevelID() As System.Nullable(Of Integer)
        Get
            Return Me._LevelID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._LevelID.Equals(value) = False) Then
                Me._LevelID = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' ID is mapped as a plain NOT NULL column, not as a key or identity, so nothing in this class
    ''' treats it as unique.
    ''' </summary>
    <Column(Storage:="_ID", DbType:="Int NOT NULL")> _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Integer)
            If ((Me._ID = value) _
                        = False) Then
                Me._ID = value
            End If
        End Set
    End Property

    <Column(Storage:="_ProductID", DbType:="Int")> _
    Public Property ProductID() As System.Nullable(Of Integer)
        Get
            Return Me._ProductID
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._ProductID.Equals(value) = False) Then
                Me._ProductID = value
            End If
        End Set
    End Property

    <Column(Storage:="_Commission", DbType:="Float")> _
    Public Property Commission() As System.Nullable(Of Double)
        Get
            Return Me._Commission
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._Commission.Equals(value) = False) Then
                Me._Commission = value
            End If
        End Set
    End Property

    <Column(Storage:="_SubCommission", DbType:="Float")> _
    Public Property SubCommission() As System.Nullable(Of Double)
        Get
            Return Me._SubCommission
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._SubCommission.Equals(value) = False) Then
                Me._SubCommission = value
            End If
        End Set
    End Property

    <Column(Storage:="_Deleted", DbType:="Bit")> _
    Public Property Deleted() As System.Nullable(Of Boolean)
        Get
            Return Me._Deleted
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._Deleted.Equals(value) = False) Then
                Me._Deleted = value
            End If
        End Set
    End Property

    <Column(Storage:="_Target", DbType:="Float")> _
    Public Property Target() As System.Nullable(Of Double)
        Get
            Return Me._Target
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._Target.Equals(value) = False) Then
                Me._Target = value
            End If
        End Set
    End Property


End Class

<Table(Name:="dbo.ProductType")> _
Partial Public Class ProductType
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' ProductType is the parent side of two one-to-many links, and its sets keep each child's
    ''' back-reference in step through callbacks. This shared empty-name args object serves every
    ''' PropertyChanging raise.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Integer

    Private _Name As String

    Private _Deleted As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Products whose ProductTypeID equals this row's ID.
    ''' </summary>
    Private _Products As EntitySet(Of Product)

    ''' <summary>
    ''' StratusDestinations whose ProductType column equals this row's ID.
    ''' </summary>
    Private _StratusDestinations As EntitySet(Of StratusDestination)

#Region "Extensibility Method Definitions"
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

    ''' <summary>
    ''' Each EntitySet is given attach and detach callbacks before OnCreated runs, so adding to or
    ''' removing from a set also updates the child's reference to this parent.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._Products = New EntitySet(Of Product)(AddressOf Me.attach_Products, AddressOf Me.detach_Products)
        Me._StratusDestinations = New EntitySet(Of StratusDestination)(AddressOf Me.attach_StratusDestinations, AddressOf Me.detach_StratusDestinations)
        OnCreated()
    End Sub

    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, _
         IsDbGenerated:=True)> _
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

    <Column(Storage:="_Name", DbType:="VarChar(500)")> _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(ByVal value As String)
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
    ''' The setter copies the given entities into the existing set with Assign rather than replacing
    ''' the set object, so this instance keeps its set and the callbacks wired in the constructor.
    ''' </summary>
    <Association(Name:="ProductType_Product", Storage:="_Products", ThisKey:="ID", OtherKey:="ProductTypeID")> _
    Public Property Products() As EntitySet(Of Product)
        Get
            Return Me._Products
        End Get
        Set(ByVal value As EntitySet(Of Product))
            Me._Products.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' OtherKey is StratusDestination's ProductType column; the reference back to this row is the
    ''' separate ProductType1 property, which the callbacks set.
    ''' </summary>
    <Association(Name:="ProductType_StratusDestination", Storage:="_StratusDestinations", ThisKey:="ID", OtherKey:="ProductType")> _
    Public Property StratusDestinations() As EntitySet(Of StratusDestination)
        Get
            Return Me._StratusDestinations
        End Get
        Set(ByVal value As EntitySet(Of StratusDestination))
            Me._StratusDestinations.Assign(value)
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

    ''' <summary>
    ''' Raises PropertyChanging on this parent so a tracker can record it, then points the added
    ''' Product's ProductType reference at this parent.
    ''' </summary>
    Private Sub attach_Products(ByVal entity As Product)
        Me.SendPropertyChanging()
        entity.ProductType = Me
    End Sub

    ''' <summary>
    ''' Clears the removed Product's ProductType reference, so a Product taken out of the set no
    ''' longer refers to this type.
    ''' </summary>
    Private Sub detach_Products(ByVal entity As Product)
        Me.SendPropertyChanging()
        entity.ProductType = Nothing
    End Sub

    ''' <summary>
    ''' Same as attach_Products, but sets the ProductType1 reference of the added
    ''' StratusDestination.
    ''' </summary>
    Private Sub attach_StratusDestinations(ByVal entity As StratusDestination)
        Me.SendPropertyChanging()
        entity.ProductType1 = Me
    End Sub

    ''' <summary>
    ''' Clears ProductType1 on the removed StratusDestination after raising PropertyChanging on this
    ''' parent.
    ''' </summary>
    Private Sub detach_StratusDestinations(ByVal entity As StratusDestination)
        Me.SendPropertyChanging()
        entity.ProductType1 = Nothing
    End Sub
End Class
