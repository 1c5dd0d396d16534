' Maps one row of dbo.SelnoFenSelectReport for LINQ to SQL: an identity ID, a nullable key to a
' SelnoFenReport, a subsystem name and two column names. The key and the SelnoFenReport1 reference
' describe the same report. The reference setter moves the row between reports'
' SelnoFenSelectReports sets and copies the report's ID into the key, while the key setter refuses
' direct changes once the reference is loaded or assigned. Setters raise change events only when
' the value differs.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.SelnoFenSelectReport")>  _
Public Class SelnoFenSelectReport
	Inherits Object
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _SelnoFenReport As System.Nullable(Of Integer)
	
	Private _SubSystemName As String
	
	Private _ColEngName As String
	
	Private _ColFrsName As String
	
	''' <summary>
	''' Stays unloaded until first read or assigned; before that, the key can still be set directly.
	''' </summary>
	Private _SelnoFenReport1 As EntityRef(Of SelnoFenReport)
	
	Public Sub New()
		MyBase.New
		Me._SelnoFenReport1 = New EntityRef(Of SelnoFenReport)()
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Example: a new row with no reference can take SelnoFenReport = 7. Once SelnoFenReport1 has
	''' been read or set, the same assignment throws unless 7 is already the key, since equal values
	''' skip the check.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SelnoFenReport", DbType:="Int")>  _
	Public Property SelnoFenReport() As System.Nullable(Of Integer)
		Get
			Return Me._SelnoFenReport
		End Get
		Set
			If (Me._SelnoFenReport.Equals(value) = false) Then
				' After the reference is loaded or assigned, setting the key directly throws;
				' reassign SelnoFenReport1 so key and reference stay equal.
				If Me._SelnoFenReport1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._SelnoFenReport = value
				Me.SendPropertyChanged("SelnoFenReport")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SubSystemName", DbType:="NVarChar(250)")>  _
	Public Property SubSystemName() As String
		Get
			Return Me._SubSystemName
		End Get
		Set
			If (String.Equals(Me._SubSystemName, value) = false) Then
				Me.SendPropertyChanging
				Me._SubSystemName = value
				Me.SendPropertyChanged("SubSystemName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ColEngName", DbType:="NVarChar(250)")>  _
	Public Property ColEngName() As String
		Get
			Return Me._ColEngName
		End Get
		Set
			If (String.Equals(Me._ColEngName, value) = false) Then
				Me.SendPropertyChanging
				Me._ColEngName = value
				Me.SendPropertyChanged("ColEngName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ColFrsName", DbType:="NVarChar(250)")>  _
	Public Property ColFrsName() As String
		Get
			Return Me._ColFrsName
		End Get
		Set
			If (String.Equals(Me._ColFrsName, value) = false) Then
				Me.SendPropertyChanging
				Me._ColFrsName = value
				Me.SendPropertyChanged("ColFrsName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="SelnoFenReport_SelnoFenSelectReport", Storage:="_SelnoFenReport1", ThisKey:="SelnoFenReport", OtherKey:="ID", IsForeignKey:=true, DeleteRule:="CASCADE")>  _
	Public Property SelnoFenReport1() As SelnoFenReport
		Get
			Return Me._SelnoFenReport1.Entity
		End Get
		Set
			Dim previousValue As SelnoFenReport = Me._SelnoFenReport1.Entity
			' Even an equal value passes when the reference was never loaded or assigned, so the
			' first assignment always marks it as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._SelnoFenReport1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' Cleared before Remove so the report's detach handler, which sets this
					' property to Nothing, sees no change and does not remove the row a second
					' time.
					Me._SelnoFenReport1.Entity = Nothing
					previousValue.SelnoFenSelectReports.Remove(Me)
				End If
				Me._SelnoFenReport1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.SelnoFenSelectReports.Add(Me)
					Me._SelnoFenReport = value.ID
				Else
					' Detaching leaves the key Nothing rather than the old report's ID, so the row
					' no longer refers to any report by key either.
					Me._SelnoFenReport = CType(Nothing,Integer?)
				End If
				Me.SendPropertyChanged("SelnoFenReport1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' PropertyChanging carries the shared empty-named arguments, so its listeners learn only that
	''' some value of this row is about to change.
	''' </summary>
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
End Class
