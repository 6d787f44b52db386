' Maps one row of the dbo.Manuals table for LINQ to SQL and reports edits to it. Each property
' setter compares the new value with its backing field and, only when they differ, raises
' PropertyChanging before the write and PropertyChanged after it. A DataContext tracking the
' object can therefore record the old state before it changes.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.Manuals")>
Public Class Manual
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Shared by every instance and every setter. The changing notification carries no property
    ''' name, so one empty-name argument object is reused instead of allocating a new one for each
    ''' change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Integer

    ''' <summary>
    ''' The database assigns this identity on insert, and AutoSync copies it back into _ID
    ''' afterwards, so a new Manual reads 0 here until it has been submitted.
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

    Private _Name As String

    <Column(Storage:="_Name", DbType:="NVarChar(MAX) NOT NULL", CanBeNull:=False)> _
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal v As String)
            ' The shared String.Equals compares ordinally and treats two Nothing values as equal.
            ' Setting Nothing over Nothing raises no events, but an empty string over Nothing
            ' counts as a change.
            If String.Equals(_Name, v) = False Then
                SendPropertyChanging()
                _Name = v
                SendPropertyChanged("Name")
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

    Private _FilePath As String

    <Column(Storage:="_FilePath", DbType:="NVarChar(MAX) NOT NULL", CanBeNull:=False)> _
    Public Property FilePath() As String
        Get
            Return _FilePath
        End Get
        Set(ByVal v As String)
            If String.Equals(_FilePath, v) = False Then
                SendPropertyChanging()
                _FilePath = v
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
