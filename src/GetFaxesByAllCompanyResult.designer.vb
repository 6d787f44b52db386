Imports System.Data.Linq
Imports System.Data.Linq.Mapping




Public Class GetFaxesByAllCompanyResult
    
    Private _FID As Long
    
    Private _ID As System.Nullable(Of Long)
    
    Private _Username As String
    
    Private _FromNumber As String
    
    Private _ToNumber As String
    
    Private _StatusID As System.Nullable(Of Long)
    
    Private _Pages As System.Nullable(Of Integer)
    
    Private _Minutes As System.Nullable(Of Integer)
    
    Private _DateSent As System.Nullable(Of Date)
    
    Private _Coversheet As System.Nullable(Of Boolean)
    
    Private _CompanyID As System.Nullable(Of Long)
    
    Private _Received As System.Nullable(Of Boolean)
    
    Private _LevelID As System.Nullable(Of Integer)
    
    Private _Price As System.Nullable(Of Decimal)
    
    Private _ProductID As System.Nullable(Of Integer)
    
    Private _GroupCode As String
    
    Private _Email As String
    
    Private _Cost As System.Nullable(Of Decimal)
    
    Private _Commission As System.Nullable(Of Decimal)
    
    Private _SubCommission As System.Nullable(Of Decimal)
    
    Private _Seconds As System.Nullable(Of Long)
    
    Private _CompanyTypeID As System.Nullable(Of Integer)
    
    Private _Rated As System.Nullable(Of Boolean)
    
    Private _Delivered As System.Nullable(Of Boolean)
    
    Private _Name As String
    
    Private _FaxStatus As String
    
    Private _Reference As String
    
    Private _CompanyTypeName As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FID", DbType:="BigInt NOT NULL")>  _
    Public Property FID() As Long
        Get
            Return Me._FID
        End Get
        Set
            If ((Me._FID = value)  _
                        = false) Then
                Me._FID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="BigInt")>  _
    Public Property ID() As System.Nullable(Of Long)
        Get
            Return Me._ID
        End Get
        Set
            If (Me._ID.Equals(value) = false) Then
                Me._ID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Username", DbType:="NVarChar(50)")>  _
    Public Property Username() As String
        Get
            Return Me._Username
        End Get
        Set
            If (String.Equals(Me._Username, value) = false) Then
                Me._Username = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromNumber", DbType:="NVarChar(50)")>  _
    Public Property FromNumber() As String
        Get
            Return Me._FromNumber
        End Get
        Set
            If (String.Equals(Me._FromNumber, value) = false) Then
                Me._FromNumber = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ToNumber", DbType:="NVarChar(50)")>  _
    Public Property ToNumber() As String
        Get
            Return Me._ToNumber
        End Get
        Set
            If (String.Equals(Me._ToNumber, value) = false) Then
                Me._ToNumber = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StatusID", DbType:="BigInt")>  _
    Public Property StatusID() As System.Nullable(Of Long)
        Get
            Return Me._StatusID
        End Get
        Set
            If (Me._StatusID.Equals(value) = false) Then
                Me._StatusID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Pages", DbType:="Int")>  _
    Public Property Pages() As System.Nullable(Of Integer)
        Get
            Return Me._Pages
        End Get
        Set
            If (Me._Pages.Equals(value) = false) Then
                Me._Pages = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Minutes", DbType:="Int")>  _
    Public Property Minutes() As System.Nullable(Of Integer)
        Get
            Return Me._Minutes
        End Get
        Set
            If (Me._Minutes.Equals(value) = false) Then
                Me._Minutes = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DateSent", DbType:="DateTime")>  _
    Public Property DateSent() As System.Nullable(Of Date)
        Get
            Return Me._DateSent
        End Get
        Set
            If (Me._DateSent.Equals(value) = false) Then
                Me._DateSent = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Coversheet", DbType:="Bit")>  _
    Public Property Coversheet() As System.Nullable(Of Boolean)
        Get
            Return Me._Coversheet
        End Get
        Set
            If (Me._Coversheet.Equals(value) = false) Then
                Me._Coversheet = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CompanyID", DbType:="BigInt")>  _
    Public Property CompanyID() As System.Nullable(Of Long)
        Get
            Return Me._CompanyID
        End Get
        Set
            If (Me._CompanyID.Equals(value) = false) Then
                Me._CompanyID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Received", DbType:="Bit")>  _
    Public Property Received() As System.Nullable(Of Boolean)
        Get
            Return Me._Received
        End Get
        Set
            If (Me._Received.Equals(value) = false) Then
                Me._Received = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LevelID", DbType:="Int")>  _
    Public Property LevelID() As System.Nullable(Of Integer)
        Get
            Return Me._LevelID
        End Get
        Set
            If (Me._LevelID.Equals(value) = false) Then
                Me._LevelID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Price", DbType:="Money")>  _
    Public Property Price() As System.Nullable(Of Decimal)
        Get
            Return Me._Price
        End Get
        Set
            If (Me._Price.Equals(value) = false) Then
                Me._Price = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProductID", DbType:="Int")>  _
    Public Property ProductID() As System.Nullable(Of Integer)
        Get
            Return Me._ProductID
        End Get
        Set
            If (Me._ProductID.Equals(value) = false) Then
                Me._ProductID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GroupCode", DbType:="VarChar(500)")>  _
    Public Property GroupCode() As String
        Get
            Return Me._GroupCode
        End Get
        Set
            If (String.Equals(Me._GroupCode, value) = false) Then
                Me._GroupCode = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Email", DbType:="VarChar(500)")>  _
    Public Property Email() As String
        Get
            Return Me._Email
        End Get
        Set
            If (String.Equals(Me._Email, value) = false) Then
                Me._Email = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Cost", DbType:="Money")>  _
    Public Property Cost() As System.Nullable(Of Decimal)
        Get
            Return Me._Cost
        End Get
        Set
            If (Me._Cost.Equals(value) = false) Then
                Me._Cost = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Commission", DbType:="Money")>  _
    Public Property Commission() As System.Nullable(Of Decimal)
        Get
            Return Me._Commission
        End Get
        Set
            If (Me._Commission.Equals(value) = false) Then
                Me._Commission = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SubCommission", DbType:="Money")>  _
    Public Property SubCommission() As System.Nullable(Of Decimal)
        Get
            Return Me._SubCommission
        End Get
        Set
            If (Me._SubCommission.Equals(value) = false) Then
                Me._SubCommission = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Seconds", DbType:="BigInt")>  _
    Public Property Seconds() As System.Nullable(Of Long)
        Get
            Return Me._Seconds
        End Get
        Set
            If (Me._Seconds.Equals(value) = false) Then
                Me._Seconds = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CompanyTypeID", DbType:="Int")>  _
    Public Property CompanyTypeID() As System.Nullable(Of Integer)
        Get
            Return Me._CompanyTypeID
        End Get
        Set
            If (Me._CompanyTypeID.Equals(value) = false) Then
                Me._CompanyTypeID = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Rated", DbType:="Bit")>  _
    Public Property Rated() As System.Nullable(Of Boolean)
        Get
            Return Me._Rated
        End Get
        Set
            If (Me._Rated.Equals(value) = false) Then
                Me._Rated = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Delivered", DbType:="Bit")>  _
    Public Property Delivered() As System.Nullable(Of Boolean)
        Get
            Return Me._Delivered
        End Get
        Set
            If (Me._Delivered.Equals(value) = false) Then
                Me._Delivered = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="VarChar(500)")>  _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set
            If (String.Equals(Me._Name, value) = false) Then
                Me._Name = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FaxStatus", DbType:="NVarChar(500)")>  _
    Public Property FaxStatus() As String
        Get
            Return Me._FaxStatus
        End Get
        Set
            If (String.Equals(Me._FaxStatus, value) = false) Then
                Me._FaxStatus = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Reference", DbType:="NVarChar(50)")>  _
    Public Property Reference() As String
        Get
            Return Me._Reference
        End Get
        Set
            If (String.Equals(Me._Reference, value) = false) Then
                Me._Reference = value
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CompanyTypeName", DbType:="NVarChar(500)")>  _
    Public Property CompanyTypeName() As String
        Get
            Return Me._CompanyTypeName
        End Get
        Set
            If (String.Equals(Me._CompanyTypeName, value) = false) Then
                Me._CompanyTypeName = value
            End If
        End Set
    End Property
End Class
