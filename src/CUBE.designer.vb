Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Linq

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.aspnet_Membership")>  _
Partial Public Class aspnet_Membership
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = _
            New PropertyChangingEventArgs(String.Empty)
    
    Private _ApplicationId As System.Guid
    
    Private _UserId As System.Guid
    
    Private _Password As String
    
    Private _PasswordFormat As Integer
    
    Private _PasswordSalt As String
    
    Private _MobilePIN As String
    
    Private _Email As String
    
    Private _LoweredEmail As String
    
    Private _PasswordQuestion As String
    
    Private _PasswordAnswer As String
    
    Private _IsApproved As Boolean
    
    Private _IsLockedOut As Boolean
    
    Private _CreateDate As Date
    
    Private _LastLoginDate As Date
    
    Private _LastPasswordChangedDate As Date
    
    Private _LastLockoutDate As Date
    
    Private _FailedPasswordAttemptCount As Integer
    
    Private _FailedPasswordAttemptWindowStart As Date
    
    Private _FailedPasswordAnswerAttemptCount As Integer
    
    Private _FailedPasswordAnswerAttemptWindowStart As Date
    
    Private _Comment As String
    
    Private _ReportParameters As EntitySet(Of ReportParameter)
    
    Private _aspnet_User As EntityRef(Of aspnet_User)
    
    Partial Private Sub OnApplicationIdChanging(ByVal value As System.Guid)
    End Sub
    
    Partial Private Sub OnApplicationIdChanged()
    End Sub
    
    Partial Private Sub OnUserIdChanging(ByVal value As System.Guid)
    End Sub
    
    Partial Private Sub OnUserIdChanged()
    End Sub
    
    Partial Private Sub OnPasswordChanging(ByVal value As String)
    End Sub
    
    Partial Private Sub OnPasswordChanged()
    End Sub
    
    Partial Private Sub OnPasswordFormatChanging(ByVal value As Integer)
    End Sub
    
    Partial Private Sub OnPasswordFormatChanged()
    End Sub
    
    Partial Private Sub OnPasswordSaltChanging(ByVal value As String)
    End Sub
    
    Partial Private Sub OnPasswordSaltChanged()
    End Sub
    
    Partial Private Sub OnMobilePINChanging(ByVal value As String)
    End Sub
    
    Partial Private Sub OnMobilePINChanged()
    End Sub
    
    Partial Private Sub OnEmailChanging(ByVal value As String)
    End Sub
    
    Partial Private Sub OnEmailChanged()
    End Sub
    
    Partial Private Sub OnLoweredEmailChanging(ByVal value As String)
    End Sub
    
    Partial Private Sub OnLoweredEmailChanged()
    End Sub
    
    Partial Private Sub OnPasswordQuestionChanging(ByVal value As String)
    End Sub
    
    Partial Private Sub OnPasswordQuestionChanged()
    End Sub
    
    Partial Private Sub OnPasswordAnswerChanging(ByVal value As String)
    End Sub
    
    Partial Private Sub OnPasswordAnswerChanged()
    End Sub
    
    Partial Private Sub OnIsApprovedChanging(ByVal value As Boolean)
    End Sub
    
    Partial Private Sub OnIsApprovedChanged()
    End Sub
    
    Partial Private Sub OnIsLockedOutChanging(ByVal value As Boolean)
    End Sub
    
    Partial Private Sub OnIsLockedOutChanged()
    End Sub
    
    Partial Private Sub OnCreateDateChanging(ByVal value As Date)
    End Sub
    
    Partial Private Sub OnCreateDateChanged()
    End Sub
    
    Partial Private Sub OnLastLoginDateChanging(ByVal value As Date)
    End Sub
    
    Partial Private Sub OnLastLoginDateChanged()
    End Sub
    
    Partial Private Sub OnLastPasswordChangedDateChanging(ByVal value As Date)
    End Sub
    
    Partial Private Sub OnLastPasswordChangedDateChanged()
    End Sub
    
    Partial Private Sub OnLastLockoutDateChanging(ByVal value As Date)
    End Sub
    
    Partial Private Sub OnLastLockoutDateChanged()
    End Sub
    
    Partial Private Sub OnFailedPasswordAttemptCountChanging(ByVal value As Integer)
    End Sub
    
    Partial Private Sub OnFailedPasswordAttemptCountChanged()
    End Sub
    
    Partial Private Sub OnFailedPasswordAttemptWindowStartChanging(ByVal value As Date)
    End Sub
    
    Partial Private Sub OnFailedPasswordAttemptWindowStartChanged()
    End Sub
    
    Partial Private Sub OnFailedPasswordAnswerAttemptCountChanging(ByVal value As Integer)
    End Sub
    
    Partial Private Sub OnFailedPasswordAnswerAttemptCountChanged()
    End Sub
    
    Partial Private Sub OnFailedPasswordAnswerAttemptWindowStartChanging(ByVal value As Date)
    End Sub
    
    Partial Private Sub OnFailedPasswordAnswerAttemptWindowStartChanged()
    End Sub
    
    Partial Private Sub OnCommentChanging(ByVal value As String)
    End Sub
    
    Partial Private Sub OnCommentChanged()
    End Sub
    
    Public Sub New()
        MyBase.New
        Me._ReportParameters = New EntitySet(Of ReportParameter)(AddressOf Me.attach_ReportParameters, AddressOf Me.detach_ReportParameters)
        Me._aspnet_User = New EntityRef(Of aspnet_User)
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ApplicationId", DbType:="UniqueIdentifier NOT NULL")>  _
    Public Property ApplicationId() As System.Guid
        Get
            Return Me._ApplicationId
        End Get
        Set
            If ((Me._ApplicationId = value)  _
                        = false) Then
                Me.OnApplicationIdChanging(value)
                Me.SendPropertyChanging
                Me._ApplicationId = value
                Me.SendPropertyChanged("ApplicationId")
                Me.OnApplicationIdChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserId", DbType:="UniqueIdentifier NOT NULL", IsPrimaryKey:=true)>  _
    Public Property UserId() As System.Guid
        Get
            Return Me._UserId
        End Get
        Set
            If ((Me._UserId = value)  _
                        = false) Then
                If Me._aspnet_User.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.OnUserIdChanging(value)
                Me.SendPropertyChanging
                Me._UserId = value
                Me.SendPropertyChanged("UserId")
                Me.OnUserIdChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Password", DbType:="NVarChar(128) NOT NULL", CanBeNull:=false)>  _
    Public Property Password() As String
        Get
            Return Me._Password
        End Get
        Set
            If (String.Equals(Me._Password, value) = false) Then
                Me.OnPasswordChanging(value)
                Me.SendPropertyChanging
                Me._Password = value
                Me.SendPropertyChanged("Password")
                Me.OnPasswordChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PasswordFormat", DbType:="Int NOT NULL")>  _
    Public Property PasswordFormat() As Integer
        Get
            Return Me._PasswordFormat
        End Get
        Set
            If ((Me._PasswordFormat = value)  _
                        = false) Then
                Me.OnPasswordFormatChanging(value)
                Me.SendPropertyChanging
                Me._PasswordFormat = value
                Me.SendPropertyChanged("PasswordFormat")
                Me.OnPasswordFormatChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PasswordSalt", DbType:="NVarChar(128) NOT NULL", CanBeNull:=false)>  _
    Public Property PasswordSalt() As String
        Get
            Return Me._PasswordSalt
        End Get
        Set
            If (String.Equals(Me._PasswordSalt, value) = false) Then
                Me.OnPasswordSaltChanging(value)
                Me.SendPropertyChanging
                Me._PasswordSalt = value
                Me.SendPropertyChanged("PasswordSalt")
                Me.OnPasswordSaltChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MobilePIN", DbType:="NVarChar(16)")>  _
    Public Property MobilePIN() As String
        Get
            Return Me._MobilePIN
        End Get
        Set
            If (String.Equals(Me._MobilePIN, value) = false) Then
                Me.OnMobilePINChanging(value)
                Me.SendPropertyChanging
                Me._MobilePIN = value
                Me.SendPropertyChanged("MobilePIN")
                Me.OnMobilePINChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Email", DbType:="NVarChar(256)")>  _
    Public Property Email() As String
        Get
            Return Me._Email
        End Get
        Set
            If (String.Equals(Me._Email, value) = false) Then
                Me.OnEmailChanging(value)
                Me.SendPropertyChanging
                Me._Email = value
                Me.SendPropertyChanged("Email")
                Me.OnEmailChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LoweredEmail", DbType:="NVarChar(256)")>  _
    Public Property LoweredEmail() As String
        Get
            Return Me._LoweredEmail
        End Get
        Set
            If (String.Equals(Me._LoweredEmail, value) = false) Then
                Me.OnLoweredEmailChanging(value)
                Me.SendPropertyChanging
                Me._LoweredEmail = value
                Me.SendPropertyChanged("LoweredEmail")
                Me.OnLoweredEmailChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PasswordQuestion", DbType:="NVarChar(256)")>  _
    Public Property PasswordQuestion() As String
        Get
            Return Me._PasswordQuestion
        End Get
        Set
            If (String.Equals(Me._PasswordQuestion, value) = false) Then
                Me.OnPasswordQuestionChanging(value)
                Me.SendPropertyChanging
                Me._PasswordQuestion = value
                Me.SendPropertyChanged("PasswordQuestion")
                Me.OnPasswordQuestionChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PasswordAnswer", DbType:="NVarChar(128)")>  _
    Public Property PasswordAnswer() As String
        Get
            Return Me._PasswordAnswer
        End Get
        Set
            If (String.Equals(Me._PasswordAnswer, value) = false) Then
                Me.OnPasswordAnswerChanging(value)
                Me.SendPropertyChanging
                Me._PasswordAnswer = value
                Me.SendPropertyChanged("PasswordAnswer")
                Me.OnPasswordAnswerChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsApproved", DbType:="Bit NOT NULL")>  _
    Public Property IsApproved() As Boolean
        Get
            Return Me._IsApproved
        End Get
        Set
            If ((Me._IsApproved = value)  _
                        = false) Then
                Me.OnIsApprovedChanging(value)
                Me.SendPropertyChanging
                Me._IsApproved = value
                Me.SendPropertyChanged("IsApproved")
                Me.OnIsApprovedChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsLockedOut", DbType:="Bit NOT NULL")>  _
    Public Property IsLockedOut() As Boolean
        Get
            Return Me._IsLockedOut
        End Get
        Set
            If ((Me._IsLockedOut = value)  _
                        = false) Then
                Me.OnIsLockedOutChanging(value)
                Me.SendPropertyChanging
                Me._IsLockedOut = value
                Me.SendPropertyChanged("IsLockedOut")
                Me.OnIsLockedOutChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateDate", DbType:="DateTime NOT NULL")>  _
    Public Property CreateDate() As Date
        Get
            Return Me._CreateDate
        End Get
        Set
            If ((Me._CreateDate = value)  _
                        = false) Then
                Me.OnCreateDateChanging(value)
                Me.SendPropertyChanging
                Me._CreateDate = value
                Me.SendPropertyChanged("CreateDate")
                Me.OnCreateDateChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LastLoginDate", DbType:="DateTime NOT NULL")>  _
    Public Property LastLoginDate() As Date
        Get
            Return Me._LastLoginDate
        End Get
        Set
            If ((Me._LastLoginDate = value)  _
                        = false) Then
                Me.OnLastLoginDateChanging(value)
                Me.SendPropertyChanging
                Me._LastLoginDate = value
                Me.SendPropertyChanged("LastLoginDate")
                Me.OnLastLoginDateChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LastPasswordChangedDate", DbType:="DateTime NOT NULL")>  _
    Public Property LastPasswordChangedDate() As Date
        Get
            Return Me._LastPasswordChangedDate
        End Get
        Set
            If ((Me._LastPasswordChangedDate = value)  _
                        = false) Then
                Me.OnLastPasswordChangedDateChanging(value)
                Me.SendPropertyChanging
                Me._LastPasswordChangedDate = value
                Me.SendPropertyChanged("LastPasswordChangedDate")
                Me.OnLastPasswordChangedDateChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LastLockoutDate", DbType:="DateTime NOT NULL")>  _
    Public Property LastLockoutDate() As Date
        Get
            Return Me._LastLockoutDate
        End Get
        Set
            If ((Me._LastLockoutDate = value)  _
                        = false) Then
                Me.OnLastLockoutDateChanging(value)
                Me.SendPropertyChanging
                Me._LastLockoutDate = value
                Me.SendPropertyChanged("LastLockoutDate")
                Me.OnLastLockoutDateChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FailedPasswordAttemptCount", DbType:="Int NOT NULL")>  _
    Public Property FailedPasswordAttemptCount() As Integer
        Get
            Return Me._FailedPasswordAttemptCount
        End Get
        Set
            If ((Me._FailedPasswordAttemptCount = value)  _
                        = false) Then
                Me.OnFailedPasswordAttemptCountChanging(value)
                Me.SendPropertyChanging
                Me._FailedPasswordAttemptCount = value
                Me.SendPropertyChanged("FailedPasswordAttemptCount")
                Me.OnFailedPasswordAttemptCountChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FailedPasswordAttemptWindowStart", DbType:="DateTime NOT NULL")>  _
    Public Property FailedPasswordAttemptWindowStart() As Date
        Get
            Return Me._FailedPasswordAttemptWindowStart
        End Get
        Set
            If ((Me._FailedPasswordAttemptWindowStart = value)  _
                        = false) Then
                Me.OnFailedPasswordAttemptWindowStartChanging(value)
                Me.SendPropertyChanging
                Me._FailedPasswordAttemptWindowStart = value
                Me.SendPropertyChanged("FailedPasswordAttemptWindowStart")
                Me.OnFailedPasswordAttemptWindowStartChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FailedPasswordAnswerAttemptCount", DbType:="Int NOT NULL")>  _
    Public Property FailedPasswordAnswerAttemptCount() As Integer
        Get
            Return Me._FailedPasswordAnswerAttemptCount
        End Get
        Set
            If ((Me._FailedPasswordAnswerAttemptCount = value)  _
                        = false) Then
                Me.OnFailedPasswordAnswerAttemptCountChanging(value)
                Me.SendPropertyChanging
                Me._FailedPasswordAnswerAttemptCount = value
                Me.SendPropertyChanged("FailedPasswordAnswerAttemptCount")
                Me.OnFailedPasswordAnswerAttemptCountChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FailedPasswordAnswerAttemptWindowStart", DbType:="DateTime NOT NULL")>  _
    Public Property FailedPasswordAnswerAttemptWindowStart() As Date
        Get
            Return Me._FailedPasswordAnswerAttemptWindowStart
        End Get
        Set
            If ((Me._FailedPasswordAnswerAttemptWindowStart = value)  _
                        = false) Then
                Me.OnFailedPasswordAnswerAttemptWindowStartChanging(value)
                Me.SendPropertyChanging
                Me._FailedPasswordAnswerAttemptWindowStart = value
                Me.SendPropertyChanged("FailedPasswordAnswerAttemptWindowStart")
                Me.OnFailedPasswordAnswerAttemptWindowStartChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Comment", DbType:="NText", UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
    Public Property Comment() As String
        Get
            Return Me._Comment
        End Get
        Set
            If (String.Equals(Me._Comment, value) = false) Then
                Me.OnCommentChanging(value)
                Me.SendPropertyChanging
                Me._Comment = value
                Me.SendPropertyChanged("Comment")
                Me.OnCommentChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="aspnet_Membership_ReportParameter", Storage:="_ReportParameters", ThisKey:="UserId", OtherKey:="UserID")>  _
    Public Property ReportParameters() As EntitySet(Of ReportParameter)
        Get
            Return Me._ReportParameters
        End Get
        Set
            Me._ReportParameters.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="aspnet_User_aspnet_Membership", Storage:="_aspnet_User", ThisKey:="UserId", OtherKey:="UserId", IsForeignKey:=true)>  _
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
                    previousValue.aspnet_Membership = Nothing
                End If
                Me._aspnet_User.Entity = value
                If (Not (value) Is Nothing) Then
                    value.aspnet_Membership = Me
                    Me._UserId = value.UserId
                Else
                    Me._UserId = CType(Nothing,System.Guid)
                End If
                Me.SendPropertyChanged("aspnet_User")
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
            RaiseEvent PropertyChanged(Me, new PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    Private Sub attach_ReportParameters(ByVal entity As ReportParameter)
        Me.SendPropertyChanging
        entity.aspnet_Membership = Me
    End Sub
    
    Private Sub detach_ReportParameters(ByVal entity As ReportParameter)
        Me.SendPropertyChanging
        entity.aspnet_Membership = Nothing
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.FaxFolders")>  _
Partial Public Class FaxFolder
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = _
            New PropertyChangingEventArgs(String.Empty)
    
    Private _FolderID As Long
    
    Private _FolderName As String
    
    Private _UserID As System.Guid
    
    Private _FaxInFolders As EntitySet(Of FaxInFolder)
    
    Partial Private Sub OnFolderIDChanging(ByVal value As Long)
    End Sub
    
    Partial Private Sub OnFolderIDChanged()
    End Sub
    
    Partial Private Sub OnFolderNameChanging(ByVal value As String)
    End Sub
    
    Partial Private Sub OnFolderNameChanged()
    End Sub
    
    Partial Private Sub OnUserIDChanging(ByVal value As System.Guid)
    End Sub
    
    Partial Private Sub OnUserIDChanged()
    End Sub
    
    Public Sub New()
        MyBase.New
        Me._FaxInFolders = New EntitySet(Of FaxInFolder)(AddressOf Me.attach_FaxInFolders, AddressOf Me.detach_FaxInFolders)
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FolderID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="BigInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property FolderID() As Long
        Get
            Return Me._FolderID
        End Get
        Set
            If ((Me._FolderID = value)  _
                        = false) Then
                Me.OnFolderIDChanging(value)
                Me.SendPropertyChanging
                Me._FolderID = value
                Me.SendPropertyChanged("FolderID")
                Me.OnFolderIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FolderName", DbType:="NVarChar(250) NOT NULL", CanBeNull:=false)>  _
    Public Property FolderName() As String
        Get
            Return Me._FolderName
        End Get
        Set
            If (String.Equals(Me._FolderName, value) = false) Then
                Me.OnFolderNameChanging(value)
                Me.SendPropertyChanging
                Me._FolderName = value
                Me.SendPropertyChanged("FolderName")
                Me.OnFolderNameChanged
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
                Me.OnUserIDChanging(value)
                Me.SendPropertyChanging
                Me._UserID = value
                Me.SendPropertyChanged("UserID")
                Me.OnUserIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="FaxFolder_FaxInFolder", Storage:="_FaxInFolders", ThisKey:="FolderID", OtherKey:="FolderID")>  _
    Public Property FaxInFolders() As EntitySet(Of FaxInFolder)
        Get
            Return Me._FaxInFolders
        End Get
        Set
            Me._FaxInFolders.Assign(value)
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
            RaiseEvent PropertyChanged(Me, new PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    Private Sub attach_FaxInFolders(ByVal entity As FaxInFolder)
        Me.SendPropertyChanging
        entity.FaxFolder = Me
    End Sub
    
    Private Sub detach_FaxInFolders(ByVal entity As FaxInFolder)
        Me.SendPropertyChanging
        entity.FaxFolder = Nothing
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.FaxInFolder")>  _
Partial Public Class FaxInFolder
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = _
            New PropertyChangingEventArgs(String.Empty)
    
    Private _FaxHandleID As Long
    
    Private _FolderID As Long
    
    Private _FaxFolder As EntityRef(Of FaxFolder)
    
    Partial Private Sub OnFaxHandleIDChanging(ByVal value As Long)
    End Sub
    
    Partial Private Sub OnFaxHandleIDChanged()
    End Sub
    
    Partial Private Sub OnFolderIDChanging(ByVal value As Long)
    End Sub
    
    Partial Private Sub OnFolderIDChanged()
    End Sub
    
    Public Sub New()
        MyBase.New
        Me._FaxFolder = New EntityRef(Of FaxFolder)
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FaxHandleID", DbType:="BigInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property FaxHandleID() As Long
        Get
            Return Me._FaxHandleID
        End Get
        Set
            If ((Me._FaxHandleID = value)  _
                        = false) Then
                Me.OnFaxHandleIDChanging(value)
                Me.SendPropertyChanging
                Me._FaxHandleID = value
                Me.SendPropertyChanged("FaxHandleID")
                Me.OnFaxHandleIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FolderID", DbType:="BigInt NOT NULL")>  _
    Public Property FolderID() As Long
        Get
            Return Me._FolderID
        End Get
        Set
            If ((Me._FolderID = value)  _
                        = false) Then
                If Me._FaxFolder.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.OnFolderIDChanging(value)
                Me.SendPropertyChanging
                Me._FolderID = value
                Me.SendPropertyChanged("FolderID")
                Me.OnFolderIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="FaxFolder_FaxInFolder", Storage:="_FaxFolder", ThisKey:="FolderID", OtherKey:="FolderID", IsForeignKey:=true)>  _
    Public Property FaxFolder() As FaxFolder
        Get
            Return Me._FaxFolder.Entity
        End Get
        Set
            Dim previousValue As FaxFolder = Me._FaxFolder.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._FaxFolder.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._FaxFolder.Entity = Nothing
                    previousValue.FaxInFolders.Remove(Me)
                End If
                Me._FaxFolder.Entity = value
                If (Not (value) Is Nothing) Then
                    value.FaxInFolders.Add(Me)
                    Me._FolderID = value.FolderID
                Else
                    Me._FolderID = CType(Nothing,Long)
                End If
                Me.SendPropertyChanged("FaxFolder")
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
            RaiseEvent PropertyChanged(Me, new PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MinimumBilling")>  _
Partial Public Class MinimumBilling
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = _
            New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _MinMembers As Nullable(Of Long)
    
    Private _MaxMembers As Nullable(Of Long)
    
    Private _Price As Nullable(Of Decimal)
    
    Private _Code As String
    
    Partial Private Sub OnIDChanging(ByVal value As Integer)
    End Sub
    
    Partial Private Sub OnIDChanged()
    End Sub
    
    Partial Private Sub OnMinMembersChanging(ByVal value As Nullable(Of Long))
    End Sub
    
    Partial Private Sub OnMinMembersChanged()
    End Sub
    
    Partial Private Sub OnMaxMembersChanging(ByVal value As Nullable(Of Long))
    End Sub
    
    Partial Private Sub OnMaxMembersChanged()
    End Sub
    
    Partial Private Sub OnPriceChanging(ByVal value As Nullable(Of Decimal))
    End Sub
    
    Partial Private Sub OnPriceChanged()
    End Sub
    
    Partial Private Sub OnCodeChanging(ByVal value As String)
    End Sub
    
    Partial Private Sub OnCodeChanged()
    End Sub
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set
            If ((Me._ID = value)  _
                        = false) Then
                Me.OnIDChanging(value)
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
                Me.OnIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MinMembers", DbType:="BigInt")>  _
    Public Property MinMembers() As Nullable(Of Long)
        Get
            Return Me._MinMembers
        End Get
        Set
            If (Me._MinMembers.Equals(value) = false) Then
                Me.OnMinMembersChanging(value)
                Me.SendPropertyChanging
                Me._MinMembers = value
                Me.SendPropertyChanged("MinMembers")
                Me.OnMinMembersChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxMembers", DbType:="BigInt")>  _
    Public Property MaxMembers() As Nullable(Of Long)
        Get
            Return Me._MaxMembers
        End Get
        Set
            If (Me._MaxMembers.Equals(value) = false) Then
                Me.OnMaxMembersChanging(value)
                Me.SendPropertyChanging
                Me._MaxMembers = value
                Me.SendPropertyChanged("MaxMembers")
                Me.OnMaxMembersChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Price", DbType:="Money")>  _
    Public Property Price() As Nullable(Of Decimal)
        Get
            Return Me._Price
        End Get
        Set
            If (Me._Price.Equals(value) = false) Then
                Me.OnPriceChanging(value)
                Me.SendPropertyChanging
                Me._Price = value
                Me.SendPropertyChanged("Price")
                Me.OnPriceChanged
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
                Me.OnCodeChanging(value)
                Me.SendPropertyChanging
                Me._Code = value
                Me.SendPropertyChanged("Code")
                Me.OnCodeChanged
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
            RaiseEvent PropertyChanged(Me, new PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
