' LINQ to SQL entity classes that map two database tables, with one property per column and one
' for each association. Every column setter compares the new value with the stored one and only on
' a real change raises PropertyChanging, writes the field, then raises PropertyChanged with the
' property name, so a DataContext tracking the object sees the edit. PlanMemberCoreCandidateInfoV2
' keeps a raw foreign key column and an EntityRef to the parent row, and the association setter
' keeps the two in step. MW_MemberCorePricingAccuped owns an EntitySet of child rows whose attach
' and detach callbacks set each child's back reference.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' One instance per row of the candidate table; the key column is filled by the database, and the
''' specialization is stored both as a raw key and as a lazily held parent entity.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.PlanMemberCoreCandidateInfoV2")>  _
Public Class PlanMemberCoreCandidateInfoV2
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' A single shared args object with an empty property name is reused for every PropertyChanging
	''' raise, because that event never says which property is changing; no per-set allocation is
	''' needed.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _MemberCore As Decimal
	
	Private _MemberCoreSpecialization As Decimal
	
	Private _IsNew As Boolean
	
	Private _InitialScore As Decimal
	
	Private _Score As Decimal
	
	Private _CanAssignTask As Boolean
	
	Private _Comment As String
	
	Private _ConcurrentTaskCount As Integer
	
	Private _MaxtTaskCount As System.Nullable(Of Integer)
	
	Private _MaxtTaskMetraj As System.Nullable(Of Long)
	
	Private _ESICourseDate As Integer
	
	Private _RandomValue As Double
	
	'''<summary>
	'''برای انتخاب مجری با دامنه تخصصی در دیتابیس
	'''</summary>
	Private _MemberCoreSpecialization1 As EntityRef(Of MemberCoreSpecialization)
	
	Public Sub New()
		MyBase.New
		' A default EntityRef reports HasLoadedOrAssignedValue as False until the parent is loaded
		' or assigned, which the foreign key setter and the association setter both test.
		Me._MemberCoreSpecialization1 = CType(Nothing, EntityRef(Of MemberCoreSpecialization))
	End Sub
	
	''' <summary>
	''' Identity column: IsDbGenerated with AutoSync OnInsert makes LINQ to SQL read the generated
	''' value back after insert, so a value set in code before insert is replaced by the database's.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set(ByVal value As Decimal)
			' The equality guard means assigning the current value raises no events, so the object
			' is not marked as changed.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0) NOT NULL")>  _
	Public Property MemberCore() As Decimal
		Get
			Return Me._MemberCore
		End Get
		Set(ByVal value As Decimal)
			If ((Me._MemberCore = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreSpecialization", DbType:="Decimal(36,0) NOT NULL")>  _
	Public Property MemberCoreSpecialization() As Decimal
		Get
			Return Me._MemberCoreSpecialization
		End Get
		Set(ByVal value As Decimal)
			If ((Me._MemberCoreSpecialization = value)  _
						= false) Then
				' Once the parent entity is loaded or assigned, the raw key can no longer be
				' edited here and the setter throws; change the parent through
				' MemberCoreSpecialization1 instead, which updates this key itself.
				If Me._MemberCoreSpecialization1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCoreSpecialization = value
				Me.SendPropertyChanged("MemberCoreSpecialization")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsNew", DbType:="Bit NOT NULL")>  _
	Public Property IsNew() As Boolean
		Get
			Return Me._IsNew
		End Get
		Set(ByVal value As Boolean)
			If ((Me._IsNew = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._IsNew = value
				Me.SendPropertyChanged("IsNew")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_InitialScore", DbType:="Decimal(36,0) NOT NULL")>  _
	Public Property InitialScore() As Decimal
		Get
			Return Me._InitialScore
		End Get
		Set(ByVal value As Decimal)
			If ((Me._InitialScore = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._InitialScore = value
				Me.SendPropertyChanged("InitialScore")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Score", DbType:="Decimal(36,0) NOT NULL")>  _
	Public Property Score() As Decimal
		Get
			Return Me._Score
		End Get
		Set(ByVal value As Decimal)
			If ((Me._Score = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Score = value
				Me.SendPropertyChanged("Score")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CanAssignTask", DbType:="Bit NOT NULL")>  _
	Public Property CanAssignTask() As Boolean
		Get
			Return Me._CanAssignTask
		End Get
		Set(ByVal value As Boolean)
			If ((Me._CanAssignTask = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._CanAssignTask = value
				Me.SendPropertyChanged("CanAssignTask")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Nullable text column, up to 2500 characters in the database; the length is not checked in
	''' this setter.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Comment", DbType:="NVarChar(2500)")>  _
	Public Property Comment() As String
		Get
			Return Me._Comment
		End Get
		Set(ByVal value As String)
			' The shared String.Equals accepts Nothing on either side, so Nothing to Nothing is no
			' change while Nothing to "" counts as one.
			If (String.Equals(Me._Comment, value) = false) Then
				Me.SendPropertyChanging
				Me._Comment = value
				Me.SendPropertyChanged("Comment")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ConcurrentTaskCount", DbType:="Int NOT NULL")>  _
	Public Property ConcurrentTaskCount() As Integer
		Get
			Return Me._ConcurrentTaskCount
		End Get
		Set(ByVal value As Integer)
			If ((Me._ConcurrentTaskCount = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ConcurrentTaskCount = value
				Me.SendPropertyChanged("ConcurrentTaskCount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxtTaskCount", DbType:="Int")>  _
	Public Property MaxtTaskCount() As System.Nullable(Of Integer)
		Get
			Return Me._MaxtTaskCount
		End Get
		Set(ByVal value As System.Nullable(Of Integer))
			' Nullable Equals treats two empty values as equal and empty versus a value as
			' different, so going from Nothing to 5 raises both events, but Nothing to Nothing
			' raises none.
			If (Me._MaxtTaskCount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MaxtTaskCount = value
				Me.SendPropertyChanged("MaxtTaskCount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxtTaskMetraj", DbType:="BigInt")>  _
	Public Property MaxtTaskMetraj() As System.Nullable(Of Long)
		Get
			Return Me._MaxtTaskMetraj
		End Get
		Set(ByVal value As System.Nullable(Of Long))
			If (Me._MaxtTaskMetraj.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MaxtTaskMetraj = value
				Me.SendPropertyChanged("MaxtTaskMetraj")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ESICourseDate", DbType:="Int NOT NULL")>  _
	Public Property ESICourseDate() As Integer
		Get
			Return Me._ESICourseDate
		End Get
		Set(ByVal value As Integer)
			If ((Me._ESICourseDate = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ESICourseDate = value
				Me.SendPropertyChanged("ESICourseDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RandomValue", DbType:="Float NOT NULL")>  _
	Public Property RandomValue() As Double
		Get
			Return Me._RandomValue
		End Get
		Set(ByVal value As Double)
			' Exact floating point comparison: any difference, however small, is treated as a
			' change.
			If ((Me._RandomValue = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._RandomValue = value
				Me.SendPropertyChanged("RandomValue")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Links this row's MemberCoreSpecialization column to the parent's ID; IsForeignKey marks this
	''' side as the one holding the key.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_PlanMemberCoreCandidateInfoV2", Storage:="_MemberCoreSpecialization1", ThisKey:="MemberCoreSpecialization", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCoreSpecialization1() As MemberCoreSpecialization
		Get
			Return Me._MemberCoreSpecialization1.Entity
		End Get
		Set(ByVal value As MemberCoreSpecialization)
			Dim previousValue As MemberCoreSpecialization = Me._MemberCoreSpecialization1.Entity
			' The setter also runs when the reference was never loaded or assigned, so even
			' assigning Nothing to a fresh object marks the reference as assigned and sets the key
			' to 0.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCoreSpecialization1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' The own reference is cleared before removing this row from the old parent's
				' collection, so if that removal calls back into this setter, the guard finds
				' nothing to change and stops.
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MemberCoreSpecialization1.Entity = Nothing
					previousValue.PlanMemberCoreCandidateInfoV2s.Remove(Me)
				End If
				' The new parent's collection gets this row after the reference is set, keeping
				' both sides of the link consistent.
				Me._MemberCoreSpecialization1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.PlanMemberCoreCandidateInfoV2s.Add(Me)
					' The raw key field is written directly, skipping its setter's throw and
					' events; for example, assigning a parent whose ID is 17 sets
					' MemberCoreSpecialization to 17, and assigning Nothing sets it to 0.
					Me._MemberCoreSpecialization = value.ID
				Else
					Me._MemberCoreSpecialization = CType(0,Decimal)
				End If
				Me.SendPropertyChanged("MemberCoreSpecialization1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the hidden delegate field behind the event; it is Nothing when
		' no handler is attached, and then nothing is raised.
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		' Same check for PropertyChanged; a new args object carries the property name on each
		' raise.
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' Lookup table keyed by a SmallInt that the database does not generate, so the caller must set ID
''' before the row is inserted.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_MemberCorePricingAccuped")>  _
Public Class MW_MemberCorePricingAccuped
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _MemberCoreShoppingPricings As EntitySet(Of MemberCoreShoppingPricing)
	
	Public Sub New()
		MyBase.New
		' The child collection is built once with attach and detach callbacks that the EntitySet
		' calls as rows are added or removed.
		Me._MemberCoreShoppingPricings = New EntitySet(Of MemberCoreShoppingPricing)(AddressOf Me.attach_MemberCoreShoppingPricings, AddressOf Me.detach_MemberCoreShoppingPricings)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set(ByVal value As Short)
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
		Set(ByVal value As String)
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	#Region "Child entities"
	
	''' <summary>
	''' One-to-many link: the children are the rows whose MW_MemberCorePricingAccuped column equals
	''' this row's ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCorePricingAccuped_MemberCoreShoppingPricing", Storage:="_MemberCoreShoppingPricings", ThisKey:="ID", OtherKey:="MW_MemberCorePricingAccuped")>  _
	Public Property MemberCoreShoppingPricings() As EntitySet(Of MemberCoreShoppingPricing)
		Get
			Return Me._MemberCoreShoppingPricings
		End Get
		Set(ByVal value As EntitySet(Of MemberCoreShoppingPricing))
			' Assign replaces the contents of the existing set rather than the set itself, so the
			' callbacks stay wired and fire for rows entering and leaving.
			Me._MemberCoreShoppingPricings.Assign(value)
		End Set
	End Property
	
	#End Region
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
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
	
	''' <summary>
	''' Raises PropertyChanging on this parent first, then gives the child this object through its
	''' own association property.
	''' </summary>
	Private Sub attach_MemberCoreShoppingPricings(ByVal entity As MemberCoreShoppingPricing)
		Me.SendPropertyChanging
		entity.MW_MemberCorePricingAccuped1 = Me
	End Sub
	
	''' <summary>
	''' On removal the child's back reference is cleared through the same property, so the child no
	''' longer points at this parent.
	''' </summary>
	Private Sub detach_MemberCoreShoppingPricings(ByVal entity As MemberCoreShoppingPricing)
		Me.SendPropertyChanging
		entity.MW_MemberCorePricingAccuped1 = Nothing
	End Sub
End Class
