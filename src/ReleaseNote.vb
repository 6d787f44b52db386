' Maps one row of dbo.ReleaseNotes for LINQ to SQL, using the same notify-then-write pattern as
' the other entities: an unchanged value is ignored, and a change raises PropertyChanging before
' the write and PropertyChanged after it. Unlike the identity-keyed entities, ID here is a plain
' primary key that the database does not generate, so callers must set a unique value before
' inserting.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.ReleaseNotes")>
Public Class ReleaseNote
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Integer

    <Column(Storage:="_ID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal value As Integer)
            If _ID <> value Then
                SendPropertyChanging()
                _ID = value
                SendPropertyChanged("ID")
            End If
        End Set
    End Property

    Private _Version As String

    ''' <summary>
    ''' NChar(200) is fixed length, so a value read back is padded with spaces to 200 characters.
    ''' Comparing it in the setter with an unpadded string such as "2.1" therefore counts as a
    ''' change.
    ''' </summary>
    <Column(Storage:="_Version", DbType:="NChar(200) NOT NULL", CanBeNull:=False)> _
    Public Property Version() As String
        Get
            Return _Version
        End Get
        Set(ByVal value As String)
            If String.Equals(_Version, value) = False Then
                SendPropertyChanging()
                _Version = value
                SendPropertyChanged("Version")
            End If
        End Set
    End Property

    Private _ReleaseDate As DateTime

    ''' <summary>
    ''' The column is a SQL date, so any time of day is dropped when stored. The setter's &lt;&gt;
    ''' compares ticks, so the same day with a different time still counts as a change and raises
    ''' both events.
    ''' </summary>
    <Column(Storage:="_ReleaseDate", DbType:="Date NOT NULL")> _
    Public Property ReleaseDate() As DateTime
        Get
            Return _ReleaseDate
        End Get
        Set(ByVal value As DateTime)
            If _ReleaseDate <> value Then
                SendPropertyChanging()
                _ReleaseDate = value
                SendPropertyChanged("ReleaseDate")
            End If
        End Set
    End Property

    Private _FilePath As String

    <Column(Storage:="_FilePath", DbType:="NVarChar(MAX) NOT NULL", CanBeNull:=False)> _
    Public Property FilePath() As String
        Get
            Return _FilePath
        End Get
        Set(ByVal value As String)
            If String.Equals(_FilePath, value) = False Then
                SendPropertyChanging()
                _FilePath = value
                SendPropertyChanged("FilePath")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If (Me.PropertyChangingEvent IsNot Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Me.PropertyChangedEvent IsNot Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
