' Maps rows of dbo.ScheduledEmails to a LINQ to SQL entity holding recipients, subject, body,
' format, a file path, a send time, a sent flag, a sent timestamp and error text. Every setter
' follows one order: compare with the stored value, raise PropertyChanging, write the field, then
' raise PropertyChanged with the property name. A DataContext tracking the object therefore hears
' about real changes only. The Column attributes give each storage field, SQL type and nullability
' that LINQ to SQL uses to read and write the row.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.ScheduledEmails")> _
Public Class ScheduledEmail
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared argument with an empty property name is reused for every PropertyChanging event.
    ''' The changing notice never names the property; only PropertyChanged does.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _id As Integer

    Private _FilePath As String

    Private _Receipients As String

    Private _Subject As String

    Private _BodyText As String

    Private _Format As String

    Private _DateTimeToSend As Date

    Private _Sent As Boolean

    Private _ErrorMessage As String

    Private _SentAtDateTime As Nullable(Of Date)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The database assigns this identity value, and AutoSync.OnInsert copies it back into _id
    ''' after the insert. A new object keeps the default 0 until it has been submitted.
    ''' </summary>
    <Column(Storage:="_id", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property id() As Integer
        Get
            Return Me._id
        End Get
        Set(value As Integer)
            ' The guard makes assigning the current value a no-op that raises neither event.
            If ((Me._id = value) = False) Then
                Me.SendPropertyChanging()
                Me._id = value
                Me.SendPropertyChanged("id")
            End If
        End Set
    End Property

    <Column(Storage:="_FilePath", DbType:="NVarChar(500)")> _
    Public Property FilePath() As String
        Get
            Return Me._FilePath
        End Get
        Set(value As String)
            ' The shared String.Equals overload is used, so two Nothing values count as equal and
            ' a Nothing field cannot throw. The comparison is ordinal and case-sensitive.
            If (String.Equals(Me._FilePath, value) = False) Then
                Me.SendPropertyChanging()
                Me._FilePath = value
                Me.SendPropertyChanged("FilePath")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SQL Server cannot compare text columns with =. UpdateCheck.Never therefore leaves this
    ''' column out of the optimistic-concurrency WHERE clause; BodyText and ErrorMessage are mapped
    ''' the same way.
    ''' </summary>
    <Column(Storage:="_Receipients", DbType:="Text NOT NULL", CanBeNull:=False, UpdateCheck:=UpdateCheck.Never)> _
    Public Property Receipients() As String
        Get
            Return Me._Receipients
        End Get
        Set(value As String)
            If (String.Equals(Me._Receipients, value) = False) Then
                Me.SendPropertyChanging()
                Me._Receipients = value
                Me.SendPropertyChanged("Receipients")
            End If
        End Set
    End Property

    <Column(Storage:="_Subject", DbType:="NVarChar(150) NOT NULL", CanBeNull:=False)> _
    Public Property Subject() As String
        Get
            Return Me._Subject
        End Get
        Set(value As String)
            If (String.Equals(Me._Subject, value) = False) Then
                Me.SendPropertyChanging()
                Me._Subject = value
                Me.SendPropertyChanged("Subject")
            End If
        End Set
    End Property

    <Column(Storage:="_BodyText", DbType:="Text", UpdateCheck:=UpdateCheck.Never)> _
    Public Property BodyText() As String
        Get
            Return Me._BodyText
        End Get
        Set(value As String)
            If (String.Equals(Me._BodyText, value) = False) Then
                Me.SendPropertyChanging()
                Me._BodyText = value
                Me.SendPropertyChanged("BodyText")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is fixed width, so values read back are padded with trailing spaces to ten
    ''' characters.
    ''' </summary>
    <Column(Storage:="_Format", DbType:="NChar(10)")> _
    Public Property Format() As String
        Get
            Return Me._Format
        End Get
        Set(value As String)
            If (String.Equals(Me._Format, value) = False) Then
                Me.SendPropertyChanging()
                Me._Format = value
                Me.SendPropertyChanged("Format")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Date is a value type, so an unset value is Date.MinValue, which falls below the SQL DateTime
    ''' range and makes the insert fail. Assign it before submitting.
    ''' </summary>
    <Column(Storage:="_DateTimeToSend", DbType:="DateTime NOT NULL")> _
    Public Property DateTimeToSend() As Date
        Get
            Return Me._DateTimeToSend
        End Get
        Set(value As Date)
            If ((Me._DateTimeToSend = value) = False) Then
                Me.SendPropertyChanging()
                Me._DateTimeToSend = value
                Me.SendPropertyChanged("DateTimeToSend")
            End If
        End Set
    End Property

    <Column(Storage:="_Sent", DbType:="Bit NOT NULL")> _
    Public Property Sent() As Boolean
        Get
            Return Me._Sent
        End Get
        Set(value As Boolean)
            If ((Me._Sent = value) = False) Then
                Me.SendPropertyChanging()
                Me._Sent = value
                Me.SendPropertyChanged("Sent")
            End If
        End Set
    End Property

    <Column(Storage:="_ErrorMessage", DbType:="Text", UpdateCheck:=UpdateCheck.Never)> _
    Public Property ErrorMessage() As String
        Get
            Return Me._ErrorMessage
        End Get
        Set(value As String)
            If (String.Equals(Me._ErrorMessage, value) = False) Then
                Me.SendPropertyChanging()
                Me._ErrorMessage = value
                Me.SendPropertyChanged("ErrorMessage")
            End If
        End Set
    End Property

    <Column(Storage:="_SentAtDateTime", DbType:="DateTime")> _
    Public Property SentAtDateTime() As Nullable(Of Date)
        Get
            Return Me._SentAtDateTime
        End Get
        Set(value As Nullable(Of Date))
            ' Nullable.Equals treats two empty values as equal and an empty value as unequal to
            ' any date. Nothing is stored as NULL.
            If (Me._SentAtDateTime.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._SentAtDateTime = value
                Me.SendPropertyChanged("SentAtDateTime")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raised before the field changes so a tracker can snapshot the old state. The
    ''' PropertyChangingEvent backing field is checked first so nothing runs when no handler is
    ''' attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing notice, this builds fresh arguments carrying the property name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
