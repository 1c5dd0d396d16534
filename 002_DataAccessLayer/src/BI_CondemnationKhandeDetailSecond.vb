' Maps each row of the BI_CondemnationKhandeDetailSecond table to an object that LINQ to SQL can
' track and save. Every setter skips equal values, raises PropertyChanging before writing and
' PropertyChanged after. Two nullable foreign-key columns are paired with entity references to
' their parent rows, and a child set holds the MemberCoreCondemnation rows that point back here.
' The reference setters and the set's attach and detach callbacks keep key columns, references and
' collections consistent on both sides.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_CondemnationKhandeDetailSecond")>  _
Public Class BI_CondemnationKhandeDetailSecond
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared args object with an empty property name is passed on every PropertyChanging
	''' raise, so handlers learn that something changed but not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _EntityCode As String
	
	Private _BI_CondemnationKhande As System.Nullable(Of Integer)
	
	Private _BI_CondemnationKhandeDetail As System.Nullable(Of Integer)
	
	Private _MemberCoreCondemnations As EntitySet(Of MemberCoreCondemnation)
	
	Private _BI_CondemnationKhande1 As EntityRef(Of BI_CondemnationKhande)
	
	Private _BI_CondemnationKhandeDetail1 As EntityRef(Of BI_CondemnationKhandeDetail)
	
	Public Sub New()
		MyBase.New
		' EntitySet calls attach_MemberCoreCondemnations for each entity added and
		' detach_MemberCoreCondemnations for each one removed.
		Me._MemberCoreCondemnations = New EntitySet(Of MemberCoreCondemnation)(AddressOf Me.attach_MemberCoreCondemnations, AddressOf Me.detach_MemberCoreCondemnations)
		Me._BI_CondemnationKhande1 = New EntityRef(Of BI_CondemnationKhande)
		Me._BI_CondemnationKhandeDetail1 = New EntityRef(Of BI_CondemnationKhandeDetail)
	End Sub
	
	''' <summary>
	''' The database assigns this identity value, and AutoSync.OnInsert copies it back into _ID
	''' after insert, so a new object reads 0 until then.
	''' </summary>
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			' String.Equals is ordinal and case-sensitive, so changing "a" to "A" counts as a
			' change and raises both events.
			If (String.Equals(Me._Description, value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="NVarChar(250)")>  _
	Public Property EntityCode() As String
		Get
			Return Me._EntityCode
		End Get
		Set
			If (String.Equals(Me._EntityCode, value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._EntityCode = value
				Me.SendPropertyChanged("EntityCode")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_CondemnationKhande", DbType:="Int")>  _
	Public Property BI_CondemnationKhande() As System.Nullable(Of Integer)
		Get
			Return Me._BI_CondemnationKhande
		End Get
		Set
			' Nullable Equals treats two empty values as equal, so Nothing over Nothing does
			' nothing, while Nothing to 5 proceeds.
			If (Me._BI_CondemnationKhande.Equals(value) = false) Then
				' Once the parent reference has been loaded or assigned, the key may only change
				' through BI_CondemnationKhande1, and writing it here throws rather than let key
				' and reference disagree.
				If Me._BI_CondemnationKhande1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_CondemnationKhande = value
				Me.SendPropertyChanged("BI_CondemnationKhande")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_CondemnationKhandeDetail", DbType:="Int")>  _
	Public Property BI_CondemnationKhandeDetail() As System.Nullable(Of Integer)
		Get
			Return Me._BI_CondemnationKhandeDetail
		End Get
		Set
			If (Me._BI_CondemnationKhandeDetail.Equals(value) = false) Then
				If Me._BI_CondemnationKhandeDetail1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_CondemnationKhandeDetail = value
				Me.SendPropertyChanged("BI_CondemnationKhandeDetail")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_CondemnationKhandeDetailSecond_MemberCoreCondemnation", Storage:="_MemberCoreCondemnations", ThisKey:="ID", OtherKey:="BI_CondemnationKhandeDetailSecond")>  _
	Public Property MemberCoreCondemnations() As EntitySet(Of MemberCoreCondemnation)
		Get
			Return Me._MemberCoreCondemnations
		End Get
		Set
			' Assign replaces the set's contents with the given entities, running the detach
			' callback for removed children and the attach callback for added ones.
			Me._MemberCoreCondemnations.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_CondemnationKhande_BI_CondemnationKhandeDetailSecond", Storage:="_BI_CondemnationKhande1", ThisKey:="BI_CondemnationKhande", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_CondemnationKhande1() As BI_CondemnationKhande
		Get
			Return Me._BI_CondemnationKhande1.Entity
		End Get
		Set
			Dim previousValue As BI_CondemnationKhande = Me._BI_CondemnationKhande1.Entity
			' The body runs when the parent really changes, or when the reference was never loaded
			' or assigned, so the first assignment marks it assigned and syncs the key even if the
			' value looks equal.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_CondemnationKhande1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' Clearing the reference before removing this row from the old parent's
					' collection means that if that removal re-enters this setter with Nothing,
					' the guard above sees no change and stops.
					Me._BI_CondemnationKhande1.Entity = Nothing
					previousValue.BI_CondemnationKhandeDetailSeconds.Remove(Me)
				End If
				Me._BI_CondemnationKhande1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_CondemnationKhandeDetailSeconds.Add(Me)
					' The key column follows the reference: assigning a parent whose ID is 7
					' stores 7 here, and assigning Nothing clears the key to an empty value.
					Me._BI_CondemnationKhande = value.ID
				Else
					Me._BI_CondemnationKhande = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_CondemnationKhande1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_CondemnationKhandeDetail_BI_CondemnationKhandeDetailSecond", Storage:="_BI_CondemnationKhandeDetail1", ThisKey:="BI_CondemnationKhandeDetail", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_CondemnationKhandeDetail1() As BI_CondemnationKhandeDetail
		Get
			Return Me._BI_CondemnationKhandeDetail1.Entity
		End Get
		Set
			Dim previousValue As BI_CondemnationKhandeDetail = Me._BI_CondemnationKhandeDetail1.Entity
			' Same steps as BI_CondemnationKhande1, applied to the BI_CondemnationKhandeDetail key
			' and the new parent's BI_CondemnationKhandeDetailSeconds collection.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_CondemnationKhandeDetail1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_CondemnationKhandeDetail1.Entity = Nothing
					previousValue.BI_CondemnationKhandeDetailSeconds.Remove(Me)
				End If
				Me._BI_CondemnationKhandeDetail1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_CondemnationKhandeDetailSeconds.Add(Me)
					Me._BI_CondemnationKhandeDetail = value.ID
				Else
					Me._BI_CondemnationKhandeDetail = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_CondemnationKhandeDetail1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' The event field is Nothing when no handler is subscribed, so raising is skipped
		' entirely.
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
	''' Runs when a child is added to the set: the change is announced on this row, then the child's
	''' reference is pointed here; the detach callback below clears it to Nothing on removal.
	''' </summary>
	Private Sub attach_MemberCoreCondemnations(ByVal entity As MemberCoreCondemnation)
		Me.SendPropertyChanging
		entity.BI_CondemnationKhandeDetailSecond1 = Me
	End Sub
	
	Private Sub detach_MemberCoreCondemnations(ByVal entity As MemberCoreCondemnation)
		Me.SendPropertyChanging
		entity.BI_CondemnationKhandeDetailSecond1 = Nothing
	End Sub
End Class
