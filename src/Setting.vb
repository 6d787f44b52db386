' Maps a row of dbo.Setting for LINQ to SQL: mostly NText templates and short address strings,
' plus a foreign key to a Company. Every setter writes only when the value differs, raising
' PropertyChanging before and PropertyChanged after, so a tracking DataContext sees the original
' value. CompanyID and the Company reference describe the same link. Once Company has been loaded
' or assigned, the key can only change through the Company property, which keeps the key, the
' reference and the company's Settings collection in step.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.Setting")> _
Public Class Setting
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer

    Private _CompanyID As Long

    Private _LastDate As System.Nullable(Of Date)

    Private _Email_Header As String

    Private _Email_Footer As String

    Private _Invitation_Email_Body As String

    Private _Welcome_Email As String

    Private _Product_Request_Email As String

    Private _Product_Activation_Email As String

    Private _Website_Header As String

    Private _Technical_Support As String

    Private _Page_Title As String

    Private _Fax_Notification_Body As String

    Private _Product_Request_Email_Address As String

    Private _From_Email_Address As String

    Private _Administrator_Email_Address As String

    Private _Support_Email_Address As String

    Private _Login_Template As String

    Private _Terms_And_Conditions As String

    Private _Application_Notification As String

    Private _Application_Notification_Expiry As System.Nullable(Of Date)

    Private _Company As EntityRef(Of Company)

    ''' <summary>
    ''' The EntityRef starts as its default value, holding no loaded or assigned company. Until
    ''' Company is set or loaded, CompanyID may still be assigned directly.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._Company = CType(Nothing, EntityRef(Of Company))
    End Sub

    ''' <summary>
    ''' Identity column: the database generates the value on insert and AutoSync writes it back, so
    ''' any value set before insert is not what gets stored.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set
            ' Comparing with = and then testing for False is simply an inequality test: the events
            ' fire only when the ID actually changes.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_CompanyID", DbType:="BigInt NOT NULL")>  _
    Public Property CompanyID() As Long
        Get
            Return Me._CompanyID
        End Get
        Set
            ' An unchanged key returns before the association check, so reassigning the current
            ' value never throws.
            If ((Me._CompanyID = value)  _
                        = false) Then
                ' Once a Company entity is loaded or assigned, changing the raw key here would
                ' leave it pointing at a different row than the reference. The exception forces
                ' callers to change the link through the Company property instead.
                If Me._Company.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._CompanyID = value
                Me.SendPropertyChanged("CompanyID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable column. The setter uses Nullable.Equals, so two Nothing values are equal, while
    ''' Nothing against any date counts as a change.
    ''' </summary>
    <Column(Storage:="_LastDate", DbType:="DateTime")>  _
    Public Property LastDate() As System.Nullable(Of Date)
        Get
            Return Me._LastDate
        End Get
        Set
            If (Me._LastDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._LastDate = value
                Me.SendPropertyChanged("LastDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NText columns cannot take part in equality comparisons in SQL Server, so UpdateCheck.Never
    ''' leaves this column out of the optimistic-concurrency WHERE clause on update and delete. The
    ''' same holds for every NText column below.
    ''' </summary>
    <Column(Storage:="_Email_Header", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property Email_Header() As String
        Get
            Return Me._Email_Header
        End Get
        Set
            If (String.Equals(Me._Email_Header, value) = false) Then
                Me.SendPropertyChanging
                Me._Email_Header = value
                Me.SendPropertyChanged("Email_Header")
            End If
        End Set
    End Property

    <Column(Storage:="_Email_Footer", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property Email_Footer() As String
        Get
            Return Me._Email_Footer
        End Get
        Set
            If (String.Equals(Me._Email_Footer, value) = false) Then
                Me.SendPropertyChanging
                Me._Email_Footer = value
                Me.SendPropertyChanged("Email_Footer")
            End If
        End Set
    End Property

    <Column(Storage:="_Invitation_Email_Body", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property Invitation_Email_Body() As String
        Get
            Return Me._Invitation_Email_Body
        End Get
        Set
            If (String.Equals(Me._Invitation_Email_Body, value) = false) Then
                Me.SendPropertyChanging
                Me._Invitation_Email_Body = value
                Me.SendPropertyChanged("Invitation_Email_Body")
            End If
        End Set
    End Property

    <Column(Storage:="_Welcome_Email", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property Welcome_Email() As String
        Get
            Return Me._Welcome_Email
        End Get
        Set
            If (String.Equals(Me._Welcome_Email, value) = false) Then
                Me.SendPropertyChanging
                Me._Welcome_Email = value
                Me.SendPropertyChanged("Welcome_Email")
            End If
        End Set
    End Property

    <Column(Storage:="_Product_Request_Email", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property Product_Request_Email() As String
        Get
            Return Me._Product_Request_Email
        End Get
        Set
            If (String.Equals(Me._Product_Request_Email, value) = false) Then
                Me.SendPropertyChanging
                Me._Product_Request_Email = value
                Me.SendPropertyChanged("Product_Request_Email")
            End If
        End Set
    End Property

    <Column(Storage:="_Product_Activation_Email", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property Product_Activation_Email() As String
        Get
            Return Me._Product_Activation_Email
        End Get
        Set
            If (String.Equals(Me._Product_Activation_Email, value) = false) Then
                Me.SendPropertyChanging
                Me._Product_Activation_Email = value
                Me.SendPropertyChanged("Product_Activation_Email")
            End If
        End Set
    End Property

    <Column(Storage:="_Website_Header", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property Website_Header() As String
        Get
            Return Me._Website_Header
        End Get
        Set
            If (String.Equals(Me._Website_Header, value) = false) Then
                Me.SendPropertyChanging
                Me._Website_Header = value
                Me.SendPropertyChanged("Website_Header")
            End If
        End Set
    End Property

    <Column(Storage:="_Technical_Support", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property Technical_Support() As String
        Get
            Return Me._Technical_Support
        End Get
        Set
            If (String.Equals(Me._Technical_Support, value) = false) Then
                Me.SendPropertyChanging
                Me._Technical_Support = value
                Me.SendPropertyChanged("Technical_Support")
            End If
        End Set
    End Property

    ''' <summary>
    ''' No UpdateCheck is given, so this column keeps the default and its original value is compared
    ''' in the concurrency check on update. The same applies to the VarChar and NVarChar address
    ''' columns.
    ''' </summary>
    <Column(Storage:="_Page_Title", DbType:="VarChar(500)")>  _
    Public Property Page_Title() As String
        Get
            Return Me._Page_Title
        End Get
        Set
            If (String.Equals(Me._Page_Title, value) = false) Then
                Me.SendPropertyChanging
                Me._Page_Title = value
                Me.SendPropertyChanged("Page_Title")
            End If
        End Set
    End Property

    <Column(Storage:="_Fax_Notification_Body", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property Fax_Notification_Body() As String
        Get
            Return Me._Fax_Notification_Body
        End Get
        Set
            If (String.Equals(Me._Fax_Notification_Body, value) = false) Then
                Me.SendPropertyChanging
                Me._Fax_Notification_Body = value
                Me.SendPropertyChanged("Fax_Notification_Body")
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar is non-Unicode and capped at 500 characters, so characters outside the database code
    ''' page may not survive a round trip.
    ''' </summary>
    <Column(Storage:="_Product_Request_Email_Address", DbType:="VarChar(500)")>  _
    Public Property Product_Request_Email_Address() As String
        Get
            Return Me._Product_Request_Email_Address
        End Get
        Set
            If (String.Equals(Me._Product_Request_Email_Address, value) = false) Then
                Me.SendPropertyChanging
                Me._Product_Request_Email_Address = value
                Me.SendPropertyChanged("Product_Request_Email_Address")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column holds at most 50 characters, so longer addresses cannot be stored. The mapping
    ''' itself does not enforce this; it is only hit when changes are submitted.
    ''' </summary>
    <Column(Storage:="_From_Email_Address", DbType:="NVarChar(50)")>  _
    Public Property From_Email_Address() As String
        Get
            Return Me._From_Email_Address
        End Get
        Set
            If (String.Equals(Me._From_Email_Address, value) = false) Then
                Me.SendPropertyChanging
                Me._From_Email_Address = value
                Me.SendPropertyChanged("From_Email_Address")
            End If
        End Set
    End Property

    <Column(Storage:="_Administrator_Email_Address", DbType:="NVarChar(50)")>  _
    Public Property Administrator_Email_Address() As String
        Get
            Return Me._Administrator_Email_Address
        End Get
        Set
            If (String.Equals(Me._Administrator_Email_Address, value) = false) Then
                Me.SendPropertyChanging
                Me._Administrator_Email_Address = value
                Me.SendPropertyChanged("Administrator_Email_Address")
            End If
        End Set
    End Property

    <Column(Storage:="_Support_Email_Address", DbType:="NVarChar(50)")>  _
    Public Property Support_Email_Address() As String
        Get
            Return Me._Support_Email_Address
        End Get
        Set
            If (String.Equals(Me._Support_Email_Address, value) = false) Then
                Me.SendPropertyChanging
                Me._Support_Email_Address = value
                Me.SendPropertyChanged("Support_Email_Address")
            End If
        End Set
    End Property

    <Column(Storage:="_Login_Template", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property Login_Template() As String
        Get
            Return Me._Login_Template
        End Get
        Set
            If (String.Equals(Me._Login_Template, value) = false) Then
                Me.SendPropertyChanging
                Me._Login_Template = value
                Me.SendPropertyChanged("Login_Template")
            End If
        End Set
    End Property

    <Column(Storage:="_Terms_And_Conditions", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property Terms_And_Conditions() As String
        Get
            Return Me._Terms_And_Conditions
        End Get
        Set
            If (String.Equals(Me._Terms_And_Conditions, value) = false) Then
                Me.SendPropertyChanging
                Me._Terms_And_Conditions = value
                Me.SendPropertyChanged("Terms_And_Conditions")
            End If
        End Set
    End Property

    <Column(Storage:="_Application_Notification", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
    Public Property Application_Notification() As String
        Get
            Return Me._Application_Notification
        End Get
        Set
            If (String.Equals(Me._Application_Notification, value) = false) Then
                Me.SendPropertyChanging
                Me._Application_Notification = value
                Me.SendPropertyChanged("Application_Notification")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is a SQL date, so any time component is dropped when stored. The Nullable.Equals
    ''' test in the setter treats Nothing and Nothing as unchanged.
    ''' </summary>
    <Column(Storage:="_Application_Notification_Expiry", DbType:="Date")>  _
    Public Property Application_Notification_Expiry() As System.Nullable(Of Date)
        Get
            Return Me._Application_Notification_Expiry
        End Get
        Set
            If (Me._Application_Notification_Expiry.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Application_Notification_Expiry = value
                Me.SendPropertyChanged("Application_Notification_Expiry")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Joins CompanyID on this side to Company.ID, and this side holds the foreign key. LINQ to SQL
    ''' loads the entity into _Company, and the setter below keeps both ends of the relationship
    ''' consistent.
    ''' </summary>
    <Association(Name:="Company_Setting", Storage:="_Company", ThisKey:="CompanyID", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property Company() As Company
        Get
            ' Reading Entity may trigger a load of the company if the reference is deferred and
            ' not yet loaded.
            Return Me._Company.Entity
        End Get
        Set
            Dim previousValue As Company = Me._Company.Entity
            ' The body also runs when the reference has never been loaded or assigned, even for an
            ' equal value. Assigning Nothing to a fresh Setting therefore still marks the
            ' reference as assigned and sets CompanyID to 0.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._Company.HasLoadedOrAssignedValue = false)) Then
                ' Raised once, before any of the linked state below changes.
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before the old company's collection is touched. If
                    ' that removal sets Company back to Nothing on this object, the setter sees
                    ' equal, already-assigned values and returns without recursing.
                    Me._Company.Entity = Nothing
                    ' Removes this setting from the old company's Settings collection so the old
                    ' company no longer lists it.
                    previousValue.Settings.Remove(Me)
                End If
                Me._Company.Entity = value
                If (Not (value) Is Nothing) Then
                    ' Adds this setting to the new company's collection, mirroring the removal
                    ' above.
                    value.Settings.Add(Me)
                    ' The key is written to the backing field, not through CompanyID, which would
                    ' throw because the reference is now assigned. For example, assigning a
                    ' company whose ID is 42 leaves CompanyID at 42.
                    Me._CompanyID = value.ID
                Else
                    ' CType(Nothing, Long) is 0, so clearing the company leaves CompanyID at 0
                    ' rather than Nothing, because the column is BigInt NOT NULL.
                    Me._CompanyID = CType(Nothing, Long)
                End If
                ' Only "Company" is reported changed. Listeners watching CompanyID receive no
                ' separate notification, even though its value changed above.
                Me.SendPropertyChanged("Company")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Every setter calls this before writing, passing the shared empty-name arguments. It is
    ''' Overridable, so a subclass can add behaviour before any field changes.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Called after each write with the property's name, so listeners can tell which value changed.
    ''' A new argument object is created for each call because the name differs.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
