' Both classes here are LINQ to SQL entities for two tables: dbo.PlanMemberCoreCandidateInfo and
' dbo.BI_StatHoliday. Each property setter follows the same steps. It compares the new value with
' the stored one, raises PropertyChanging, writes the field, then raises PropertyChanged with the
' property name, and LINQ to SQL uses these notifications to track edits.
' PlanMemberCoreCandidateInfo also holds two foreign keys, each kept twice: as a scalar key
' property and as an EntityRef association property. The association setters keep the parent's
' PlanMemberCoreCandidateInfos collection and the scalar key in step. Once an association is
' loaded or assigned, its key can only change through the association.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' Each instance is one row of dbo.PlanMemberCoreCandidateInfo, and each field below is stored
''' through the Storage name given in its ColumnAttribute.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.PlanMemberCoreCandidateInfo")>  _
Public Class PlanMemberCoreCandidateInfo
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared args object with an empty property name serves every changing notification, so
	''' setters allocate nothing for it. Listeners therefore cannot tell from PropertyChanging which
	''' property is about to change, only that one is.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Filled from the identity column; zero until the row is inserted and read back.
	''' </summary>
	Private _ID As Decimal
	
	''' <summary>
	''' Raw key for MemberCore, paired with the _MemberCore1 reference; the association setter
	''' writes this field directly.
	''' </summary>
	Private _MemberCore As System.Nullable(Of Decimal)
	
	Private _MemberCoreSpecialization As System.Nullable(Of Decimal)
	
	Private _MainCapacityCandidate As System.Nullable(Of Integer)
	
	Private _Score As System.Nullable(Of Double)
	
	Private _Comment As String
	
	Private _ProjectCapacityCandidate As System.Nullable(Of Integer)
	
	Private _ProjectCapacityCandidateOther As System.Nullable(Of Integer)
	
	Private _ParamN As System.Nullable(Of Double)
	
	Private _ParamM As System.Nullable(Of Double)
	
	Private _ParamQ As System.Nullable(Of Double)
	
	Private _ParamP As System.Nullable(Of Double)
	
	Private _ParamA As System.Nullable(Of Double)
	
	Private _ForceCount As System.Nullable(Of Integer)
	
	Private _SumRiAi As System.Nullable(Of Double)
	
	Private _SumAlphaBi As System.Nullable(Of Double)
	
	Private _SumBetaCi As System.Nullable(Of Double)
	
	Private _SumDi As System.Nullable(Of Double)
	
	Private _SumNjMjTj As System.Nullable(Of Double)
	
	Private _Ti As System.Nullable(Of Double)
	
	Private _ConcurrentTaskCount As System.Nullable(Of Integer)
	
	''' <summary>
	''' Holds the related MemberCoreSpecialization row; its HasLoadedOrAssignedValue flag decides
	''' whether the scalar key setter may run.
	''' </summary>
	Private _MemberCoreSpecialization1 As EntityRef(Of MemberCoreSpecialization)
	
	Private _MemberCore1 As EntityRef(Of MemberCore)
	
	''' <summary>
	''' CType(Nothing, EntityRef(Of T)) gives the default structure: no entity, not loaded, not
	''' assigned. So both scalar key setters are usable on a new instance.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._MemberCoreSpecialization1 = CType(Nothing,EntityRef(Of MemberCoreSpecialization))
		Me._MemberCore1 = CType(Nothing,EntityRef(Of MemberCore))
	End Sub
	
	''' <summary>
	''' The database generates the key, and AutoSync.OnInsert copies it back into _ID after the
	''' insert.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Setting the value already held raises no events, so setting ID to 5 when it is
			' already 5 leaves the change tracker untouched.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and Nothing versus 3 as
			' different, so clearing an already empty key is a no-op.
			If (Me._MemberCore.Equals(value) = false) Then
				' After MemberCore1 is loaded or assigned, changing only the key would leave the
				' key and the referenced entity disagreeing, so it throws instead. Change the link
				' through MemberCore1 in that case.
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreSpecialization", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreSpecialization() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreSpecialization
		End Get
		Set
			' Same rule as MemberCore: a change goes ahead only while MemberCoreSpecialization1 is
			' neither loaded nor assigned.
			If (Me._MemberCoreSpecialization.Equals(value) = false) Then
				If Me._MemberCoreSpecialization1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCoreSpecialization = value
				Me.SendPropertyChanged("MemberCoreSpecialization")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainCapacityCandidate", DbType:="Int")>  _
	Public Property MainCapacityCandidate() As System.Nullable(Of Integer)
		Get
			Return Me._MainCapacityCandidate
		End Get
		Set
			If (Me._MainCapacityCandidate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MainCapacityCandidate = value
				Me.SendPropertyChanged("MainCapacityCandidate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Score", DbType:="Float")>  _
	Public Property Score() As System.Nullable(Of Double)
		Get
			Return Me._Score
		End Get
		Set
			If (Me._Score.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Score = value
				Me.SendPropertyChanged("Score")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Maps to NVarChar(2500). The setter checks no length, so the database applies that limit when
	''' changes are submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Comment", DbType:="NVarChar(2500)")>  _
	Public Property Comment() As String
		Get
			Return Me._Comment
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side and compares ordinally, so
			' Nothing and an empty string count as different and trigger notifications.
			If (String.Equals(Me._Comment, value) = false) Then
				Me.SendPropertyChanging
				Me._Comment = value
				Me.SendPropertyChanged("Comment")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectCapacityCandidate", DbType:="Int")>  _
	Public Property ProjectCapacityCandidate() As System.Nullable(Of Integer)
		Get
			Return Me._ProjectCapacityCandidate
		End Get
		Set
			If (Me._ProjectCapacityCandidate.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ProjectCapacityCandidate = value
				Me.SendPropertyChanged("ProjectCapacityCandidate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectCapacityCandidateOther", DbType:="Int")>  _
	Public Property ProjectCapacityCandidateOther() As System.Nullable(Of Integer)
		Get
			Return Me._ProjectCapacityCandidateOther
		End Get
		Set
			If (Me._ProjectCapacityCandidateOther.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ProjectCapacityCandidateOther = value
				Me.SendPropertyChanged("ProjectCapacityCandidateOther")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Float columns map to Double. Nullable Equals uses Double.Equals, which treats NaN as equal
	''' to NaN, so setting NaN twice raises events only once.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamN", DbType:="Float")>  _
	Public Property ParamN() As System.Nullable(Of Double)
		Get
			Return Me._ParamN
		End Get
		Set
			If (Me._ParamN.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ParamN = value
				Me.SendPropertyChanged("ParamN")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamM", DbType:="Float")>  _
	Public Property ParamM() As System.Nullable(Of Double)
		Get
			Return Me._ParamM
		End Get
		Set
			If (Me._ParamM.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ParamM = value
				Me.SendPropertyChanged("ParamM")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamQ", DbType:="Float")>  _
	Public Property ParamQ() As System.Nullable(Of Double)
		Get
			Return Me._ParamQ
		End Get
		Set
			If (Me._ParamQ.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ParamQ = value
				Me.SendPropertyChanged("ParamQ")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamP", DbType:="Float")>  _
	Public Property ParamP() As System.Nullable(Of Double)
		Get
			Return Me._ParamP
		End Get
		Set
			If (Me._ParamP.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ParamP = value
				Me.SendPropertyChanged("ParamP")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamA", DbType:="Float")>  _
	Public Property ParamA() As System.Nullable(Of Double)
		Get
			Return Me._ParamA
		End Get
		Set
			If (Me._ParamA.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ParamA = value
				Me.SendPropertyChanged("ParamA")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Int columns map to Integer?, and a database NULL arrives as Nothing rather than zero.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ForceCount", DbType:="Int")>  _
	Public Property ForceCount() As System.Nullable(Of Integer)
		Get
			Return Me._ForceCount
		End Get
		Set
			If (Me._ForceCount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ForceCount = value
				Me.SendPropertyChanged("ForceCount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SumRiAi", DbType:="Float")>  _
	Public Property SumRiAi() As System.Nullable(Of Double)
		Get
			Return Me._SumRiAi
		End Get
		Set
			If (Me._SumRiAi.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SumRiAi = value
				Me.SendPropertyChanged("SumRiAi")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SumAlphaBi", DbType:="Float")>  _
	Public Property SumAlphaBi() As System.Nullable(Of Double)
		Get
			Return Me._SumAlphaBi
		End Get
		Set
			If (Me._SumAlphaBi.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SumAlphaBi = value
				Me.SendPropertyChanged("SumAlphaBi")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SumBetaCi", DbType:="Float")>  _
	Public Property SumBetaCi() As System.Nullable(Of Double)
		Get
			Return Me._SumBetaCi
		End Get
		Set
			If (Me._SumBetaCi.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SumBetaCi = value
				Me.SendPropertyChanged("SumBetaCi")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SumDi", DbType:="Float")>  _
	Public Property SumDi() As System.Nullable(Of Double)
		Get
			Return Me._SumDi
		End Get
		Set
			If (Me._SumDi.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SumDi = value
				Me.SendPropertyChanged("SumDi")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SumNjMjTj", DbType:="Float")>  _
	Public Property SumNjMjTj() As System.Nullable(Of Double)
		Get
			Return Me._SumNjMjTj
		End Get
		Set
			If (Me._SumNjMjTj.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SumNjMjTj = value
				Me.SendPropertyChanged("SumNjMjTj")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Ti", DbType:="Float")>  _
	Public Property Ti() As System.Nullable(Of Double)
		Get
			Return Me._Ti
		End Get
		Set
			If (Me._Ti.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Ti = value
				Me.SendPropertyChanged("Ti")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ConcurrentTaskCount", DbType:="Int")>  _
	Public Property ConcurrentTaskCount() As System.Nullable(Of Integer)
		Get
			Return Me._ConcurrentTaskCount
		End Get
		Set
			If (Me._ConcurrentTaskCount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ConcurrentTaskCount = value
				Me.SendPropertyChanged("ConcurrentTaskCount")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Links MemberCoreSpecialization (this side) to the ID of MemberCoreSpecialization;
	''' IsForeignKey marks this class as the child.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_PlanMemberCoreCandidateInfo", Storage:="_MemberCoreSpecialization1", ThisKey:="MemberCoreSpecialization", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCoreSpecialization1() As MemberCoreSpecialization
		Get
			Return Me._MemberCoreSpecialization1.Entity
		End Get
		Set
			' The old parent is captured before anything changes so it can be detached below.
			Dim previousValue As MemberCoreSpecialization = Me._MemberCoreSpecialization1.Entity
			' The block runs when the entity differs, or when the reference has never been loaded
			' or assigned. So even a first assignment of Nothing runs, marking the reference
			' assigned, and the scalar key setter throws from then on.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCoreSpecialization1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is cleared before removal from the old parent's collection, so
					' this row is already detached while that collection changes.
					Me._MemberCoreSpecialization1.Entity = Nothing
					previousValue.PlanMemberCoreCandidateInfos.Remove(Me)
				End If
				Me._MemberCoreSpecialization1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					' Joins the new parent's collection, then copies its ID into the raw field.
					' Going through the scalar setter would throw here, because the reference now
					' counts as assigned. Example: moving from a specialization with ID 4 to one
					' with ID 9 removes this row from the first list, adds it to the second, and
					' sets the key to 9.
					value.PlanMemberCoreCandidateInfos.Add(Me)
					Me._MemberCoreSpecialization = value.ID
				Else
					' Assigning Nothing clears the key too, so the row is written with a NULL
					' foreign key.
					Me._MemberCoreSpecialization = CType(Nothing,System.Nullable(Of Decimal))
				End If
				' Only the association name is announced; the key field changes without its own
				' PropertyChanged.
				Me.SendPropertyChanged("MemberCoreSpecialization1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Links MemberCore (this side) to the ID of MemberCore, by the same pattern as
	''' MemberCoreSpecialization1.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_PlanMemberCoreCandidateInfo", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore1() As MemberCore
		Get
			Return Me._MemberCore1.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore1.Entity
			' As above, a first assignment runs even when both values are Nothing, so afterwards
			' MemberCore can no longer be set directly.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MemberCore1.Entity = Nothing
					' Detaches from the old MemberCore's collection after clearing the reference.
					previousValue.PlanMemberCoreCandidateInfos.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					' Attaches to the new parent and mirrors its ID into _MemberCore without
					' passing through the guarded setter.
					value.PlanMemberCoreCandidateInfos.Add(Me)
					Me._MemberCore = value.ID
				Else
					Me._MemberCore = CType(Nothing,System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Called before each field write, so listeners can still read the old value.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' A new args object is built per call because, unlike the changing event, it carries the
	''' property name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' Each instance is one row of dbo.BI_StatHoliday. With no associations, the constructor has no
''' references to set up, and all setters follow the compare, notify and store pattern.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_StatHoliday")>  _
Public Class BI_StatHoliday
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared args object with an empty name, reused by every setter of this class, as in the
	''' class above.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' BigInt identity key, filled in after insert through AutoSync.OnInsert.
	''' </summary>
	Private _ID As Long
	
	''' <summary>
	''' SmallInt NOT NULL maps to Short, so a year outside the Short range cannot be held.
	''' </summary>
	Private _Year As Short
	
	''' <summary>
	''' Fixed-width NChar(10) column. Values read from the database come back padded with spaces to
	''' 10 characters, so comparing them with unpadded strings finds them different.
	''' </summary>
	Private _StatHoliday As String
	
	Private _Description As String
	
	''' <summary>
	''' Nullable, unlike Creator, so a row that was never modified keeps Nothing here.
	''' </summary>
	Private _Modifier As System.Nullable(Of Integer)
	
	''' <summary>
	''' Kept as NChar(10) text rather than a date type; nothing here parses or checks its format.
	''' </summary>
	Private _ModifiedDate As String
	
	Private _Creator As Integer
	
	Private _CreatedDate As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="BigInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Long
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Year", DbType:="SmallInt NOT NULL")>  _
	Public Property Year() As Short
		Get
			Return Me._Year
		End Get
		Set
			If ((Me._Year = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Year = value
				Me.SendPropertyChanged("Year")
			End If
		End Set
	End Property
	
	''' <summary>
	''' CanBeNull:=False marks the column as non-null for LINQ to SQL, but the setter itself still
	''' accepts Nothing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StatHoliday", DbType:="NChar(10) NOT NULL", CanBeNull:=false)>  _
	Public Property StatHoliday() As String
		Get
			Return Me._StatHoliday
		End Get
		Set
			If (String.Equals(Me._StatHoliday, value) = false) Then
				Me.SendPropertyChanging
				Me._StatHoliday = value
				Me.SendPropertyChanged("StatHoliday")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(500)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As System.Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			If (Me._Modifier.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The string comparison has the padding effect noted for StatHoliday, since this is also an
	''' NChar(10) column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
	Public Property ModifiedDate() As String
		Get
			Return Me._ModifiedDate
		End Get
		Set
			If (String.Equals(Me._ModifiedDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ModifiedDate = value
				Me.SendPropertyChanged("ModifiedDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' A non-nullable Integer, so a row that is inserted without setting it stores 0.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int NOT NULL")>  _
	Public Property Creator() As Integer
		Get
			Return Me._Creator
		End Get
		Set
			If ((Me._Creator = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Creator = value
				Me.SendPropertyChanged("Creator")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Required NChar(10) text like StatHoliday: Nothing is not allowed in the column, and stored
	''' values come back padded to 10 characters.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10) NOT NULL", CanBeNull:=false)>  _
	Public Property CreatedDate() As String
		Get
			Return Me._CreatedDate
		End Get
		Set
			If (String.Equals(Me._CreatedDate, value) = false) Then
				Me.SendPropertyChanging
				Me._CreatedDate = value
				Me.SendPropertyChanged("CreatedDate")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Raised before each write, using the shared args object with an empty name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Raised after each write, naming the property that changed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
