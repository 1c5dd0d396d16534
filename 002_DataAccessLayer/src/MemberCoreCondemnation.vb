' Maps one row of dbo.MemberCoreCondemnation for LINQ to SQL and reports every change through
' INotifyPropertyChanging and INotifyPropertyChanged, so a DataContext can track edits. Plain
' columns are held in private fields behind properties that only act when the value differs. Each
' foreign-key column is paired with an EntityRef field and an association property. The key setter
' refuses changes once that reference is loaded or assigned. The association setter moves this row
' between the old and new parent's MemberCoreCondemnations collections and copies the parent's ID
' into the key field. Every setter raises PropertyChanging before writing and PropertyChanged
' after.
Option Strict Off
Option Explicit On

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreCondemnation")>  _
Partial Public Class MemberCoreCondemnation
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' A single shared instance is reused for every PropertyChanging raise, so no object is
		''' allocated per change, but listeners always receive String.Empty as the property name
		''' rather than the name of the property being changed.
		''' </summary>
		Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
		
		''' <summary>
		''' Backing store for the identity primary key; it stays 0 on a new object until the
		''' database assigns it on insert.
		''' </summary>
		Private _ID As Decimal
		
		''' <summary>
		''' Scalar key that must agree with _MemberCore1; the MemberCore1 setter writes this field
		''' directly, bypassing the MemberCore setter and its guard.
		''' </summary>
		Private _MemberCore As System.Nullable(Of Decimal)
		
		Private _BI_CondemnationType As System.Nullable(Of Integer)
		
		''' <summary>
		''' Dates in this class are held as plain strings with no parsing; the NChar(10) columns are
		''' fixed-length, so a shorter value read back from the database can come with trailing
		''' spaces.
		''' </summary>
		Private _RegDate As String
		
		Private _MW_CondemnationValidation As System.Nullable(Of Short)
		
		Private _BeginInValidDate As String
		
		Private _EndInValidDate As String
		
		Private _Comment As String
		
		Private _Modifier As System.Nullable(Of Integer)
		
		Private _ModifiedDate As String
		
		Private _Creator As System.Nullable(Of Integer)
		
		Private _CreatedDate As String
		
		Private _BI_CondemnationKhahan As System.Nullable(Of Integer)
		
		Private _BI_CondemnationKhande As System.Nullable(Of Integer)
		
		Private _DocCluster As String
		
		Private _DocIsuseDate As String
		
		Private _BI_CondemnationVote As System.Nullable(Of Integer)
		
		Private _BI_CondemnationKhandeDetail As System.Nullable(Of Integer)
		
		Private _BI_CondemnationKhandeDetailSecond As System.Nullable(Of Integer)
		
		Private _MW_CondemnationStatuse As System.Nullable(Of Short)
		
		''' <summary>
		''' Each EntityRef holds the related parent object for one key column;
		''' HasLoadedOrAssignedValue stays False until the reference is loaded or assigned, and the
		''' key setters check that flag.
		''' </summary>
		Private _BI_CondemnationKhahan1 As System.Data.Linq.EntityRef(Of BI_CondemnationKhahan)
		
		Private _BI_CondemnationKhande1 As System.Data.Linq.EntityRef(Of BI_CondemnationKhande)
		
		Private _BI_CondemnationKhandeDetail1 As System.Data.Linq.EntityRef(Of BI_CondemnationKhandeDetail)
		
		Private _BI_CondemnationKhandeDetailSecond1 As System.Data.Linq.EntityRef(Of BI_CondemnationKhandeDetailSecond)
		
		Private _BI_CondemnationType1 As System.Data.Linq.EntityRef(Of BI_CondemnationType)
		
		Private _BI_CondemnationVote1 As System.Data.Linq.EntityRef(Of BI_CondemnationVote)
		
		Private _MW_CondemnationValidation1 As System.Data.Linq.EntityRef(Of MW_CondemnationValidation)
		
		Private _MW_CondemnationStatuse1 As System.Data.Linq.EntityRef(Of MW_CondemnationStatuse)
		
		Private _MemberCore1 As System.Data.Linq.EntityRef(Of MemberCore)
		
		''' <summary>
		''' Each EntityRef is reset to its default, unloaded state, so every foreign-key scalar can
		''' be set freely until its association is loaded or assigned.
		''' </summary>
		Public Sub New()
			MyBase.New
			Me._BI_CondemnationKhahan1 = CType(Nothing,System.Data.Linq.EntityRef(Of BI_CondemnationKhahan))
			Me._BI_CondemnationKhande1 = CType(Nothing,System.Data.Linq.EntityRef(Of BI_CondemnationKhande))
			Me._BI_CondemnationKhandeDetail1 = CType(Nothing,System.Data.Linq.EntityRef(Of BI_CondemnationKhandeDetail))
			Me._BI_CondemnationKhandeDetailSecond1 = CType(Nothing,System.Data.Linq.EntityRef(Of BI_CondemnationKhandeDetailSecond))
			Me._BI_CondemnationType1 = CType(Nothing,System.Data.Linq.EntityRef(Of BI_CondemnationType))
			Me._BI_CondemnationVote1 = CType(Nothing,System.Data.Linq.EntityRef(Of BI_CondemnationVote))
			Me._MW_CondemnationValidation1 = CType(Nothing,System.Data.Linq.EntityRef(Of MW_CondemnationValidation))
			Me._MW_CondemnationStatuse1 = CType(Nothing,System.Data.Linq.EntityRef(Of MW_CondemnationStatuse))
			Me._MemberCore1 = CType(Nothing,System.Data.Linq.EntityRef(Of MemberCore))
		End Sub
		
		''' <summary>
		''' IsDbGenerated with AutoSync OnInsert means the database produces the value and LINQ to
		''' SQL reads it back into _ID after the row is inserted.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
		Public Property ID() As Decimal
			Get
				Return Me._ID
			End Get
			Set
				' Events and assignment happen only on a real change; setting 5 when the field
				' already holds 5 does nothing and leaves the object unmarked.
				If ((Me._ID = value)  _
							= false) Then
					' Changing has to be raised before the write so a tracker can capture the
					' original value; Changed follows the write.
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
				' Nullable Equals treats two Nothing values as equal but Nothing and 0 as
				' different, so going from null to 0 counts as a change.
				If (Me._MemberCore.Equals(value) = false) Then
					' Once the MemberCore1 reference is loaded or assigned, the key can only
					' change through MemberCore1; setting the same value again skips this check
					' because the Equals test fails first.
					If Me._MemberCore1.HasLoadedOrAssignedValue Then
						Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
					End If
					Me.SendPropertyChanging
					Me._MemberCore = value
					Me.SendPropertyChanged("MemberCore")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_CondemnationType", DbType:="Int")>  _
		Public Property BI_CondemnationType() As System.Nullable(Of Integer)
			Get
				Return Me._BI_CondemnationType
			End Get
			Set
				If (Me._BI_CondemnationType.Equals(value) = false) Then
					' Same guard as MemberCore: with BI_CondemnationType1 loaded or assigned, a
					' different key throws ForeignKeyReferenceAlreadyHasValueException.
					If Me._BI_CondemnationType1.HasLoadedOrAssignedValue Then
						Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
					End If
					Me.SendPropertyChanging
					Me._BI_CondemnationType = value
					Me.SendPropertyChanged("BI_CondemnationType")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RegDate", DbType:="NChar(10)")>  _
		Public Property RegDate() As String
			Get
				Return Me._RegDate
			End Get
			Set
				' The shared String.Equals accepts Nothing on either side and compares ordinally,
				' so Nothing to "" and "abc" to "ABC" both count as changes.
				If (String.Equals(Me._RegDate, value) = false) Then
					Me.SendPropertyChanging
					Me._RegDate = value
					Me.SendPropertyChanged("RegDate")
				End If
			End Set
		End Property
		
		''' <summary>
		''' The key is a Short, matching the type of the ID that MW_CondemnationValidation1's setter
		''' copies in.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_CondemnationValidation", DbType:="SmallInt")>  _
		Public Property MW_CondemnationValidation() As System.Nullable(Of Short)
			Get
				Return Me._MW_CondemnationValidation
			End Get
			Set
				If (Me._MW_CondemnationValidation.Equals(value) = false) Then
					' Throws when MW_CondemnationValidation1 is already loaded or assigned; change
					' the reference instead.
					If Me._MW_CondemnationValidation1.HasLoadedOrAssignedValue Then
						Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
					End If
					Me.SendPropertyChanging
					Me._MW_CondemnationValidation = value
					Me.SendPropertyChanged("MW_CondemnationValidation")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Any string is stored as given; the setter neither parses it nor compares it with
		''' EndInValidDate.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BeginInValidDate", DbType:="NChar(10)")>  _
		Public Property BeginInValidDate() As String
			Get
				Return Me._BeginInValidDate
			End Get
			Set
				If (String.Equals(Me._BeginInValidDate, value) = false) Then
					Me.SendPropertyChanging
					Me._BeginInValidDate = value
					Me.SendPropertyChanged("BeginInValidDate")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndInValidDate", DbType:="NChar(10)")>  _
		Public Property EndInValidDate() As String
			Get
				Return Me._EndInValidDate
			End Get
			Set
				' No ordering against BeginInValidDate is enforced here.
				If (String.Equals(Me._EndInValidDate, value) = false) Then
					Me.SendPropertyChanging
					Me._EndInValidDate = value
					Me.SendPropertyChanged("EndInValidDate")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Length is not checked here; the 4000-character limit comes only from the column mapping.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Comment", DbType:="NVarChar(4000)")>  _
		Public Property Comment() As String
			Get
				Return Me._Comment
			End Get
			Set
				If (String.Equals(Me._Comment, value) = false) Then
					Me.SendPropertyChanging
					Me._Comment = value
					Me.SendPropertyChanged("Comment")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Modifier and Creator are plain integers with no association, so their setters have no
		''' foreign-key guard.
		''' </summary>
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
		Public Property ModifiedDate() As String
			Get
				Return Me._ModifiedDate
			End Get
			Set
				' Nothing in this class fills ModifiedDate or CreatedDate; a caller has to assign
				' them.
				If (String.Equals(Me._ModifiedDate, value) = false) Then
					Me.SendPropertyChanging
					Me._ModifiedDate = value
					Me.SendPropertyChanged("ModifiedDate")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
		Public Property Creator() As System.Nullable(Of Integer)
			Get
				Return Me._Creator
			End Get
			Set
				If (Me._Creator.Equals(value) = false) Then
					Me.SendPropertyChanging
					Me._Creator = value
					Me.SendPropertyChanged("Creator")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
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
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_CondemnationKhahan", DbType:="Int")>  _
		Public Property BI_CondemnationKhahan() As System.Nullable(Of Integer)
			Get
				Return Me._BI_CondemnationKhahan
			End Get
			Set
				' Guarded like the other key columns: a different value throws once
				' BI_CondemnationKhahan1 is loaded or assigned.
				If (Me._BI_CondemnationKhahan.Equals(value) = false) Then
					If Me._BI_CondemnationKhahan1.HasLoadedOrAssignedValue Then
						Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
					End If
					Me.SendPropertyChanging
					Me._BI_CondemnationKhahan = value
					Me.SendPropertyChanged("BI_CondemnationKhahan")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_CondemnationKhande", DbType:="Int")>  _
		Public Property BI_CondemnationKhande() As System.Nullable(Of Integer)
			Get
				Return Me._BI_CondemnationKhande
			End Get
			Set
				If (Me._BI_CondemnationKhande.Equals(value) = false) Then
					' Throws ForeignKeyReferenceAlreadyHasValueException if BI_CondemnationKhande1
					' is already loaded or assigned.
					If Me._BI_CondemnationKhande1.HasLoadedOrAssignedValue Then
						Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
					End If
					Me.SendPropertyChanging
					Me._BI_CondemnationKhande = value
					Me.SendPropertyChanged("BI_CondemnationKhande")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Length is not checked here; the column mapping allows 250 characters.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DocCluster", DbType:="NVarChar(250)")>  _
		Public Property DocCluster() As String
			Get
				Return Me._DocCluster
			End Get
			Set
				If (String.Equals(Me._DocCluster, value) = false) Then
					Me.SendPropertyChanging
					Me._DocCluster = value
					Me.SendPropertyChanged("DocCluster")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Unlike the other date strings this maps to NVarChar(50), so no fixed-length padding
		''' applies.
		''' </summary>
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DocIsuseDate", DbType:="NVarChar(50)")>  _
		Public Property DocIsuseDate() As String
			Get
				Return Me._DocIsuseDate
			End Get
			Set
				If (String.Equals(Me._DocIsuseDate, value) = false) Then
					Me.SendPropertyChanging
					Me._DocIsuseDate = value
					Me.SendPropertyChanged("DocIsuseDate")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_CondemnationVote", DbType:="Int")>  _
		Public Property BI_CondemnationVote() As System.Nullable(Of Integer)
			Get
				Return Me._BI_CondemnationVote
			End Get
			Set
				If (Me._BI_CondemnationVote.Equals(value) = false) Then
					' Change goes through BI_CondemnationVote1 once that reference is loaded or
					' assigned.
					If Me._BI_CondemnationVote1.HasLoadedOrAssignedValue Then
						Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
					End If
					Me.SendPropertyChanging
					Me._BI_CondemnationVote = value
					Me.SendPropertyChanged("BI_CondemnationVote")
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
					' Same guard, tied to BI_CondemnationKhandeDetail1.
					If Me._BI_CondemnationKhandeDetail1.HasLoadedOrAssignedValue Then
						Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
					End If
					Me.SendPropertyChanging
					Me._BI_CondemnationKhandeDetail = value
					Me.SendPropertyChanged("BI_CondemnationKhandeDetail")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_CondemnationKhandeDetailSecond", DbType:="Int")>  _
		Public Property BI_CondemnationKhandeDetailSecond() As System.Nullable(Of Integer)
			Get
				Return Me._BI_CondemnationKhandeDetailSecond
			End Get
			Set
				If (Me._BI_CondemnationKhandeDetailSecond.Equals(value) = false) Then
					' Same guard, tied to BI_CondemnationKhandeDetailSecond1.
					If Me._BI_CondemnationKhandeDetailSecond1.HasLoadedOrAssignedValue Then
						Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
					End If
					Me.SendPropertyChanging
					Me._BI_CondemnationKhandeDetailSecond = value
					Me.SendPropertyChanged("BI_CondemnationKhandeDetailSecond")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_CondemnationStatuse", DbType:="SmallInt")>  _
		Public Property MW_CondemnationStatuse() As System.Nullable(Of Short)
			Get
				Return Me._MW_CondemnationStatuse
			End Get
			Set
				If (Me._MW_CondemnationStatuse.Equals(value) = false) Then
					' Same guard, tied to MW_CondemnationStatuse1; the key is a Short here too.
					If Me._MW_CondemnationStatuse1.HasLoadedOrAssignedValue Then
						Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
					End If
					Me.SendPropertyChanging
					Me._MW_CondemnationStatuse = value
					Me.SendPropertyChanged("MW_CondemnationStatuse")
				End If
			End Set
		End Property
		
		''' <summary>
		''' ThisKey names the BI_CondemnationKhahan column on this row and OtherKey the ID on the
		''' parent; the parent object is held in _BI_CondemnationKhahan1.
		''' </summary>
		<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_CondemnationKhahan_MemberCoreCondemnation", Storage:="_BI_CondemnationKhahan1", ThisKey:="BI_CondemnationKhahan", OtherKey:="ID", IsForeignKey:=true)>  _
		Public Property BI_CondemnationKhahan1() As BI_CondemnationKhahan
			Get
				Return Me._BI_CondemnationKhahan1.Entity
			End Get
			Set
				' The old parent is captured first so it can be detached after the reference
				' changes.
				Dim previousValue As BI_CondemnationKhahan = Me._BI_CondemnationKhahan1.Entity
				' Runs when the parent really changes, or when the reference was never loaded or
				' assigned; assigning Nothing to an unloaded reference therefore still marks it
				' assigned and clears the key.
				If ((Object.Equals(previousValue, value) = false)  _
							OrElse (Me._BI_CondemnationKhahan1.HasLoadedOrAssignedValue = false)) Then
					Me.SendPropertyChanging
					If ((previousValue Is Nothing)  _
								= false) Then
						' The reference is cleared before Remove, so if Remove calls back into
						' this setter with Nothing, the check above sees no change on an assigned
						' reference and returns without repeating the work.
						Me._BI_CondemnationKhahan1.Entity = Nothing
						previousValue.MemberCoreCondemnations.Remove(Me)
					End If
					' The new parent is set before Add for the same reason: a callback from Add
					' finds the reference already equal to value and stops.
					Me._BI_CondemnationKhahan1.Entity = value
					If ((value Is Nothing)  _
								= false) Then
						value.MemberCoreCondemnations.Add(Me)
						' The key is copied straight into the field, because the
						' BI_CondemnationKhahan setter would throw now that the reference is
						' assigned; a parent with ID 7 leaves the key at 7.
						Me._BI_CondemnationKhahan = value.ID
					Else
						' Detaching from any parent clears the key to null.
						Me._BI_CondemnationKhahan = CType(Nothing, System.Nullable(Of Integer))
					End If
					' Only the association name is announced; the key field change raises no
					' separate PropertyChanged.
					Me.SendPropertyChanged("BI_CondemnationKhahan1")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_CondemnationKhande_MemberCoreCondemnation", Storage:="_BI_CondemnationKhande1", ThisKey:="BI_CondemnationKhande", OtherKey:="ID", IsForeignKey:=true)>  _
		Public Property BI_CondemnationKhande1() As BI_CondemnationKhande
			Get
				Return Me._BI_CondemnationKhande1.Entity
			End Get
			Set
				' Same detach-then-attach sequence as BI_CondemnationKhahan1, applied to the
				' BI_CondemnationKhande key.
				Dim previousValue As BI_CondemnationKhande = Me._BI_CondemnationKhande1.Entity
				If ((Object.Equals(previousValue, value) = false)  _
							OrElse (Me._BI_CondemnationKhande1.HasLoadedOrAssignedValue = false)) Then
					Me.SendPropertyChanging
					If ((previousValue Is Nothing)  _
								= false) Then
						Me._BI_CondemnationKhande1.Entity = Nothing
						previousValue.MemberCoreCondemnations.Remove(Me)
					End If
					Me._BI_CondemnationKhande1.Entity = value
					If ((value Is Nothing)  _
								= false) Then
						value.MemberCoreCondemnations.Add(Me)
						' The parent's ID becomes the key without going through the guarded key
						' setter.
						Me._BI_CondemnationKhande = value.ID
					Else
						Me._BI_CondemnationKhande = CType(Nothing, System.Nullable(Of Integer))
					End If
					Me.SendPropertyChanged("BI_CondemnationKhande1")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_CondemnationKhandeDetail_MemberCoreCondemnation", Storage:="_BI_CondemnationKhandeDetail1", ThisKey:="BI_CondemnationKhandeDetail", OtherKey:="ID", IsForeignKey:=true)>  _
		Public Property BI_CondemnationKhandeDetail1() As BI_CondemnationKhandeDetail
			Get
				Return Me._BI_CondemnationKhandeDetail1.Entity
			End Get
			Set
				' Same pattern for BI_CondemnationKhandeDetail: drop from the old parent's
				' collection, add to the new one, copy the ID.
				Dim previousValue As BI_CondemnationKhandeDetail = Me._BI_CondemnationKhandeDetail1.Entity
				If ((Object.Equals(previousValue, value) = false)  _
							OrElse (Me._BI_CondemnationKhandeDetail1.HasLoadedOrAssignedValue = false)) Then
					Me.SendPropertyChanging
					If ((previousValue Is Nothing)  _
								= false) Then
						Me._BI_CondemnationKhandeDetail1.Entity = Nothing
						previousValue.MemberCoreCondemnations.Remove(Me)
					End If
					Me._BI_CondemnationKhandeDetail1.Entity = value
					If ((value Is Nothing)  _
								= false) Then
						value.MemberCoreCondemnations.Add(Me)
						Me._BI_CondemnationKhandeDetail = value.ID
					Else
						Me._BI_CondemnationKhandeDetail = CType(Nothing, System.Nullable(Of Integer))
					End If
					Me.SendPropertyChanged("BI_CondemnationKhandeDetail1")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_CondemnationKhandeDetailSecond_MemberCoreCondemnation", Storage:="_BI_CondemnationKhandeDetailSecond1", ThisKey:="BI_CondemnationKhandeDetailSecond", OtherKey:="ID", IsForeignKey:=true)>  _
		Public Property BI_CondemnationKhandeDetailSecond1() As BI_CondemnationKhandeDetailSecond
			Get
				Return Me._BI_CondemnationKhandeDetailSecond1.Entity
			End Get
			Set
				' Same pattern for BI_CondemnationKhandeDetailSecond.
				Dim previousValue As BI_CondemnationKhandeDetailSecond = Me._BI_CondemnationKhandeDetailSecond1.Entity
				If ((Object.Equals(previousValue, value) = false)  _
							OrElse (Me._BI_CondemnationKhandeDetailSecond1.HasLoadedOrAssignedValue = false)) Then
					Me.SendPropertyChanging
					If ((previousValue Is Nothing)  _
								= false) Then
						Me._BI_CondemnationKhandeDetailSecond1.Entity = Nothing
						previousValue.MemberCoreCondemnations.Remove(Me)
					End If
					Me._BI_CondemnationKhandeDetailSecond1.Entity = value
					If ((value Is Nothing)  _
								= false) Then
						value.MemberCoreCondemnations.Add(Me)
						Me._BI_CondemnationKhandeDetailSecond = value.ID
					Else
						Me._BI_CondemnationKhandeDetailSecond = CType(Nothing, System.Nullable(Of Integer))
					End If
					Me.SendPropertyChanged("BI_CondemnationKhandeDetailSecond1")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_CondemnationType_MemberCoreCondemnation", Storage:="_BI_CondemnationType1", ThisKey:="BI_CondemnationType", OtherKey:="ID", IsForeignKey:=true)>  _
		Public Property BI_CondemnationType1() As BI_CondemnationType
			Get
				Return Me._BI_CondemnationType1.Entity
			End Get
			Set
				' Same pattern for BI_CondemnationType; the guard in the BI_CondemnationType
				' setter then blocks direct key edits.
				Dim previousValue As BI_CondemnationType = Me._BI_CondemnationType1.Entity
				If ((Object.Equals(previousValue, value) = false)  _
							OrElse (Me._BI_CondemnationType1.HasLoadedOrAssignedValue = false)) Then
					Me.SendPropertyChanging
					If ((previousValue Is Nothing)  _
								= false) Then
						Me._BI_CondemnationType1.Entity = Nothing
						previousValue.MemberCoreCondemnations.Remove(Me)
					End If
					Me._BI_CondemnationType1.Entity = value
					If ((value Is Nothing)  _
								= false) Then
						value.MemberCoreCondemnations.Add(Me)
						Me._BI_CondemnationType = value.ID
					Else
						Me._BI_CondemnationType = CType(Nothing, System.Nullable(Of Integer))
					End If
					Me.SendPropertyChanged("BI_CondemnationType1")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_CondemnationVote_MemberCoreCondemnation", Storage:="_BI_CondemnationVote1", ThisKey:="BI_CondemnationVote", OtherKey:="ID", IsForeignKey:=true)>  _
		Public Property BI_CondemnationVote1() As BI_CondemnationVote
			Get
				Return Me._BI_CondemnationVote1.Entity
			End Get
			Set
				' Same pattern for BI_CondemnationVote.
				Dim previousValue As BI_CondemnationVote = Me._BI_CondemnationVote1.Entity
				If ((Object.Equals(previousValue, value) = false)  _
							OrElse (Me._BI_CondemnationVote1.HasLoadedOrAssignedValue = false)) Then
					Me.SendPropertyChanging
					If ((previousValue Is Nothing)  _
								= false) Then
						Me._BI_CondemnationVote1.Entity = Nothing
						previousValue.MemberCoreCondemnations.Remove(Me)
					End If
					Me._BI_CondemnationVote1.Entity = value
					If ((value Is Nothing)  _
								= false) Then
						value.MemberCoreCondemnations.Add(Me)
						Me._BI_CondemnationVote = value.ID
					Else
						Me._BI_CondemnationVote = CType(Nothing, System.Nullable(Of Integer))
					End If
					Me.SendPropertyChanged("BI_CondemnationVote1")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_CondemnationValidation_MemberCoreCondemnation", Storage:="_MW_CondemnationValidation1", ThisKey:="MW_CondemnationValidation", OtherKey:="ID", IsForeignKey:=true)>  _
		Public Property MW_CondemnationValidation1() As MW_CondemnationValidation
			Get
				Return Me._MW_CondemnationValidation1.Entity
			End Get
			Set
				' Same pattern for MW_CondemnationValidation; the key written below is a Short.
				Dim previousValue As MW_CondemnationValidation = Me._MW_CondemnationValidation1.Entity
				If ((Object.Equals(previousValue, value) = false)  _
							OrElse (Me._MW_CondemnationValidation1.HasLoadedOrAssignedValue = false)) Then
					Me.SendPropertyChanging
					If ((previousValue Is Nothing)  _
								= false) Then
						Me._MW_CondemnationValidation1.Entity = Nothing
						previousValue.MemberCoreCondemnations.Remove(Me)
					End If
					Me._MW_CondemnationValidation1.Entity = value
					If ((value Is Nothing)  _
								= false) Then
						value.MemberCoreCondemnations.Add(Me)
						' The parent's ID is stored in the Short key field, so a parent with ID 3
						' leaves MW_CondemnationValidation at 3.
						Me._MW_CondemnationValidation = value.ID
					Else
						Me._MW_CondemnationValidation = CType(Nothing, System.Nullable(Of Short))
					End If
					Me.SendPropertyChanged("MW_CondemnationValidation1")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_CondemnationStatuse_MemberCoreCondemnation", Storage:="_MW_CondemnationStatuse1", ThisKey:="MW_CondemnationStatuse", OtherKey:="ID", IsForeignKey:=true)>  _
		Public Property MW_CondemnationStatuse1() As MW_CondemnationStatuse
			Get
				Return Me._MW_CondemnationStatuse1.Entity
			End Get
			Set
				' Same pattern for MW_CondemnationStatuse, also keyed by a Short.
				Dim previousValue As MW_CondemnationStatuse = Me._MW_CondemnationStatuse1.Entity
				If ((Object.Equals(previousValue, value) = false)  _
							OrElse (Me._MW_CondemnationStatuse1.HasLoadedOrAssignedValue = false)) Then
					Me.SendPropertyChanging
					If ((previousValue Is Nothing)  _
								= false) Then
						Me._MW_CondemnationStatuse1.Entity = Nothing
						previousValue.MemberCoreCondemnations.Remove(Me)
					End If
					Me._MW_CondemnationStatuse1.Entity = value
					If ((value Is Nothing)  _
								= false) Then
						value.MemberCoreCondemnations.Add(Me)
						Me._MW_CondemnationStatuse = value.ID
					Else
						Me._MW_CondemnationStatuse = CType(Nothing, System.Nullable(Of Short))
					End If
					Me.SendPropertyChanged("MW_CondemnationStatuse1")
				End If
			End Set
		End Property
		
		<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreCondemnation", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
		Public Property MemberCore1() As MemberCore
			Get
				Return Me._MemberCore1.Entity
			End Get
			Set
				' Same pattern for the MemberCore parent, whose key is a Decimal.
				Dim previousValue As MemberCore = Me._MemberCore1.Entity
				If ((Object.Equals(previousValue, value) = false)  _
							OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
					Me.SendPropertyChanging
					If ((previousValue Is Nothing)  _
								= false) Then
						Me._MemberCore1.Entity = Nothing
						previousValue.MemberCoreCondemnations.Remove(Me)
					End If
					Me._MemberCore1.Entity = value
					If ((value Is Nothing)  _
								= false) Then
						value.MemberCoreCondemnations.Add(Me)
						' A parent with ID 12 sets _MemberCore to 12, after which the MemberCore
						' setter refuses any different value.
						Me._MemberCore = value.ID
					Else
						' Clearing the parent sets the Decimal key to null rather than 0.
						Me._MemberCore = CType(Nothing, System.Nullable(Of Decimal))
					End If
					Me.SendPropertyChanged("MemberCore1")
				End If
			End Set
		End Property
		
		''' <summary>
		''' Raised before any mapped property changes, always with the shared empty arguments.
		''' </summary>
		Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
		
		''' <summary>
		''' Raised after a change, carrying the name of the property that changed.
		''' </summary>
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Overridable Sub SendPropertyChanging()
			' The event is raised only when at least one handler is attached, so setters cost
			' nothing extra with no listeners.
			If ((Me.PropertyChangingEvent Is Nothing)  _
						= false) Then
				RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
			End If
		End Sub
		
		''' <summary>
		''' Unlike SendPropertyChanging, this builds new arguments each time so the property name
		''' reaches listeners.
		''' </summary>
		Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
			' Skips the allocation and the raise when nobody is subscribed.
			If ((Me.PropertyChangedEvent Is Nothing)  _
						= false) Then
				RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
