' Maps one row of dbo.UserImports for LINQ to SQL. The row records an uploaded file's name, its
' users as an XML string, the uploading company's key, and the outcome counts and log. Each setter
' writes only when the value differs, raising PropertyChanging before and PropertyChanged after,
' so a tracking DataContext can capture the original values. The required columns are NOT NULL.
' DateActioned, SuccessfulRecords and FailureLog are nullable, so a row can be stored with them
' left as Nothing.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.UserImports")>
Public Class UserImport
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One empty-name argument object is shared by all instances, because PropertyChanging is
    ''' raised without a property name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Integer

    ''' <summary>
    ''' Database identity: the value is generated on insert and copied back into _ID by AutoSync, so
    ''' it is 0 on an unsaved object.
    ''' </summary>
    <Column(Storage:="_ID", DbType:="Int NOT NULL IDENTITY", AutoSync:=AutoSync.OnInsert, IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal v As Integer)
            If _ID <> v Then
                SendPropertyChanging()
                _ID = v
                SendPropertyChanged("ID")
            End If
        End Set
    End Property

    Private _Username As String

    ''' <summary>
    ''' The column holds at most 50 characters and is NOT NULL. A username left as Nothing or longer
    ''' than 50 characters fails only when changes are submitted, not here.
    ''' </summary>
    <Column(Storage:="_Username", DbType:="NVarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property Username() As String
        Get
            Return _Username
        End Get
        Set(ByVal v As String)
            If String.Equals(_Username, v) = False Then
                SendPropertyChanging()
                _Username = v
                SendPropertyChanged("Username")
            End If
        End Set
    End Property

    Private _CompanyID As Long

    ''' <summary>
    ''' A plain key column with no Company association on this class, so the setter can change it
    ''' freely without the foreign-key exception Setting raises.
    ''' </summary>
    <Column(Storage:="_CompanyID", DbType:="BigInt NOT NULL")> _
    Public Property CompanyID() As Long
        Get
            Return _CompanyID
        End Get
        Set(ByVal v As Long)
            ' Long comparison: reassigning the same company key raises no events.
            If _CompanyID <> v Then
                SendPropertyChanging()
                _CompanyID = v
                SendPropertyChanged("CompanyID")
            End If
        End Set
    End Property

    Private _FileName As String

    <Column(Storage:="_FileName", DbType:="NVarChar(MAX) NOT NULL", CanBeNull:=False)> _
    Public Property FileName() As String
        Get
            Return _FileName
        End Get
        Set(ByVal v As String)
            If String.Equals(_FileName, v) = False Then
                SendPropertyChanging()
                _FileName = v
                SendPropertyChanged("FileName")
            End If
        End Set
    End Property

    Private _UsersXMLString As String

    ''' <summary>
    ''' Text is a non-Unicode large type. UpdateCheck.Never keeps it out of concurrency comparisons,
    ''' which SQL Server cannot perform on Text values. CanBeNull False means the XML must be set,
    ''' even if only to an empty string, before insert.
    ''' </summary>
    <Column(Storage:="_UsersXMLString", DbType:="Text NOT NULL", UpdateCheck:=UpdateCheck.Never, CanBeNull:=False)> _
    Public Property UsersXMLString() As String
        Get
            Return _UsersXMLString
        End Get
        Set(ByVal v As String)
            If String.Equals(_UsersXMLString, v) = False Then
                SendPropertyChanging()
                _UsersXMLString = v
                SendPropertyChanged("UsersXMLString")
            End If
        End Set
    End Property

    Private _UserRecords As Integer

    ''' <summary>
    ''' NOT NULL integer that defaults to 0 on a new object until assigned.
    ''' </summary>
    <Column(Storage:="_UserRecords", DbType:="Int NOT NULL")> _
    Public Property UserRecords() As Integer
        Get
            Return _UserRecords
        End Get
        Set(ByVal v As Integer)
            If _UserRecords <> v Then
                SendPropertyChanging()
                _UserRecords = v
                SendPropertyChanged("UserRecords")
            End If
        End Set
    End Property

    Private _DateOfUpload As Date

    ''' <summary>
    ''' SQL date column, so only the day is stored. The &lt;&gt; test compares ticks, so a different
    ''' time on the same day still raises both events.
    ''' </summary>
    <Column(Storage:="_DateOfUpload", DbType:="Date NOT NULL")> _
    Public Property DateOfUpload() As Date
        Get
            Return _DateOfUpload
        End Get
        Set(ByVal v As Date)
            If _DateOfUpload <> v Then
                SendPropertyChanging()
                _DateOfUpload = v
                SendPropertyChanged("DateOfUpload")
            End If
        End Set
    End Property

    Private _DateActioned As Nullable(Of DateTime)

    <Column(Storage:="_DateActioned", DbType:="Date")> _
    Public Property DateActioned() As Nullable(Of DateTime)
        Get
            Return _DateActioned
        End Get
        Set(ByVal v As Nullable(Of DateTime))
            ' Nullable.Equals treats two Nothing values as equal and Nothing against a date as
            ' different, so clearing a set date does raise both events.
            If _DateActioned.Equals(v) = False Then
                SendPropertyChanging()
                _DateActioned = v
                SendPropertyChanged("DateActioned")
            End If
        End Set
    End Property

    Private _SuccessfulRecords As Nullable(Of Integer)

    <Column(Storage:="_SuccessfulRecords", DbType:="Int")> _
    Public Property SuccessfulRecords() As Nullable(Of Integer)
        Get
            Return _SuccessfulRecords
        End Get
        Set(ByVal v As Nullable(Of Integer))
            ' Stays Nothing until set. A value of 0 differs from Nothing, so assigning 0 to an
            ' unset field raises both events.
            If _SuccessfulRecords.Equals(v) = False Then
                SendPropertyChanging()
                _SuccessfulRecords = v
                SendPropertyChanged("SuccessfulRecords")
            End If
        End Set
    End Property

    Private _FailureLog As String

    ''' <summary>
    ''' NText with UpdateCheck.Never, so the log is left out of the concurrency check, and Nothing
    ''' is allowed.
    ''' </summary>
    <Column(Storage:="_FailureLog", DbType:="NText", UpdateCheck:=UpdateCheck.Never)> _
    Public Property FailureLog() As String
        Get
            Return _FailureLog
        End Get
        Set(ByVal v As String)
            If String.Equals(_FailureLog, v) = False Then
                SendPropertyChanging()
                _FailureLog = v
                SendPropertyChanged("FailureLog")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Called before each field write so listeners can take the old values. It passes the shared
    ''' empty arguments rather than the property name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Me.PropertyChangingEvent IsNot Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Called after each field write with the property's name, using a new argument object each
    ''' time.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Me.PropertyChangedEvent IsNot Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
