' Maps the dbo.BatchFax table for LINQ to SQL, where each row belongs to at most one Batch through
' BatchID. Scalar setters follow the same guarded order used by the other mapped classes: return
' early on an equal value, call the Changing hook, raise PropertyChanging, store, raise
' PropertyChanged, then call the Changed hook. The nullable BatchID column and the Batch reference
' describe the same parent. The Batch setter keeps the two in step with the parent's BatchFaxes
' set, and BatchID can be set directly only while no Batch has been loaded or assigned.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.ComponentModel

<Table(Name:="dbo.BatchFax")> _
Partial Public Class BatchFax
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Long
	
	''' <summary>
	''' Nullable key of the parent batch, where null means no parent. It is written by its own
	''' setter or directly by the Batch setter.
	''' </summary>
	Private _BatchID As System.Nullable(Of Long)
	
	Private _FaxNumber As System.Nullable(Of Long)
	
	Private _FaxID As System.Nullable(Of Long)
	
	Private _ErrorMessage As String
	
	Private _DateSent As System.Nullable(Of Date)
	
	Private _DateFailed As System.Nullable(Of Date)
	
	Private _Subject As String
	
	Private _Batch As EntityRef(Of Batch)
	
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
	Partial Private Sub OnBatchIDChanging(ByVal value As System.Nullable(Of Long))
	End Sub
	Partial Private Sub OnBatchIDChanged()
	End Sub
	Partial Private Sub OnFaxNumberChanging(ByVal value As System.Nullable(Of Long))
	End Sub
	Partial Private Sub OnFaxNumberChanged()
	End Sub
	Partial Private Sub OnFaxIDChanging(ByVal value As System.Nullable(Of Long))
	End Sub
	Partial Private Sub OnFaxIDChanged()
	End Sub
	Partial Private Sub OnErrorMessageChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnErrorMessageChanged()
	End Sub
	Partial Private Sub OnDateSentChanging(ByVal value As System.Nullable(Of Date))
	End Sub
	Partial Private Sub OnDateSentChanged()
	End Sub
	Partial Private Sub OnDateFailedChanging(ByVal value As System.Nullable(Of Date))
	End Sub
	Partial Private Sub OnDateFailedChanged()
	End Sub
	Partial Private Sub OnSubjectChanging(ByVal value As String)
	End Sub
	Partial Private Sub OnSubjectChanged()
	End Sub
	#End Region
	
	Public Sub New()
		MyBase.New
		' Only the reference holder is created here. The child side owns no collection or
		' callbacks; the parent's EntitySet reaches this object through the Batch setter instead.
		Me._Batch = New EntityRef(Of Batch)()
		Me.OnCreated
	End Sub
	
	''' <summary>
	''' Identity key assigned by the database and copied back on insert, so it stays 0 on a new fax
	''' until the fax is saved.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="BigInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Long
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BatchID", DbType:="BigInt")>  _
	Public Property BatchID() As System.Nullable(Of Long)
		Get
			Return Me._BatchID
		End Get
		Set
			If (Me._BatchID.Equals(value) = false) Then
				' Throws once the Batch reference has been loaded or assigned, before any hook
				' runs, so the key cannot drift from the referenced batch. To move a fax, set
				' Batch instead.
				If Me._Batch.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.OnBatchIDChanging(value)
				Me.SendPropertyChanging
				Me._BatchID = value
				Me.SendPropertyChanged("BatchID")
				Me.OnBatchIDChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FaxNumber", DbType:="BigInt")>  _
	Public Property FaxNumber() As System.Nullable(Of Long)
		Get
			Return Me._FaxNumber
		End Get
		Set
			If (Me._FaxNumber.Equals(value) = false) Then
				Me.OnFaxNumberChanging(value)
				Me.SendPropertyChanging
				Me._FaxNumber = value
				Me.SendPropertyChanged("FaxNumber")
				Me.OnFaxNumberChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FaxID", DbType:="BigInt")>  _
	Public Property FaxID() As System.Nullable(Of Long)
		Get
			Return Me._FaxID
		End Get
		Set
			If (Me._FaxID.Equals(value) = false) Then
				Me.OnFaxIDChanging(value)
				Me.SendPropertyChanging
				Me._FaxID = value
				Me.SendPropertyChanged("FaxID")
				Me.OnFaxIDChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ErrorMessage", DbType:="NText", UpdateCheck:=UpdateCheck.Never)>  _
	Public Property ErrorMessage() As String
		Get
			Return Me._ErrorMessage
		End Get
		Set
			If (String.Equals(Me._ErrorMessage, value) = false) Then
				Me.OnErrorMessageChanging(value)
				Me.SendPropertyChanging
				Me._ErrorMessage = value
				Me.SendPropertyChanged("ErrorMessage")
				Me.OnErrorMessageChanged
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
				Me.OnDateSentChanging(value)
				Me.SendPropertyChanging
				Me._DateSent = value
				Me.SendPropertyChanged("DateSent")
				Me.OnDateSentChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DateFailed", DbType:="DateTime")>  _
	Public Property DateFailed() As System.Nullable(Of Date)
		Get
			Return Me._DateFailed
		End Get
		Set
			If (Me._DateFailed.Equals(value) = false) Then
				Me.OnDateFailedChanging(value)
				Me.SendPropertyChanging
				Me._DateFailed = value
				Me.SendPropertyChanged("DateFailed")
				Me.OnDateFailedChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Subject", DbType:="NVarChar(500)")>  _
	Public Property Subject() As String
		Get
			Return Me._Subject
		End Get
		Set
			If (String.Equals(Me._Subject, value) = false) Then
				Me.OnSubjectChanging(value)
				Me.SendPropertyChanging
				Me._Subject = value
				Me.SendPropertyChanged("Subject")
				Me.OnSubjectChanged
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Batch_BatchFax", Storage:="_Batch", ThisKey:="BatchID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property Batch() As Batch
		Get
			Return Me._Batch.Entity
		End Get
		Set
			Dim previousValue As Batch = Me._Batch.Entity
			' The OrElse lets a first assignment through even when the value is equal. Setting
			' Nothing on a fresh fax therefore still marks the reference as assigned and writes a
			' null BatchID.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._Batch.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' The entity is cleared before this fax is removed from the old parent's set. The
				' parent's detach callback then sets this property to Nothing, finds an equal,
				' assigned value and returns.
				If (Not (previousValue) Is Nothing) Then
					Me._Batch.Entity = Nothing
					previousValue.BatchFaxes.Remove(Me)
				End If
				Me._Batch.Entity = value
				If (Not (value) Is Nothing) Then
					' Adding to the parent's set runs its attach callback, which sets this
					' property to the same parent. The entity is already stored, so that nested
					' call sees an equal, assigned value and stops.
					value.BatchFaxes.Add(Me)
					' Copies the parent's current ID, for example 0 for a Batch that has not been
					' inserted yet. The value is written to the field directly so the BatchID
					' guard does not throw.
					Me._BatchID = value.ID
				Else
					Me._BatchID = New Nullable(Of Long)()
				End If
				Me.SendPropertyChanged("Batch")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
