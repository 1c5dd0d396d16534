' Maps each row of the disjunction.DisjunctionMemberCoreCapcity table for LINQ to SQL, holding
' total and left capacities, audit fields and five optional foreign keys, with an ID that the
' database generates on insert. Every setter raises PropertyChanging before a real change and
' PropertyChanged after it, so a DataContext can track edits. Each foreign key exists twice, as a
' raw column and as an object reference. Setting the reference writes the target's ID into the
' column and adds this row to the target's DisjunctionMemberCoreCapcities set, and once the
' reference is loaded or assigned, setting the column directly throws. The DisjunctionCores and
' DisjunctionMemberCoreSanads sets point each added child back at this row.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="disjunction.DisjunctionMemberCoreCapcity")>  _
Public Class DisjunctionMemberCoreCapcity
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' Shared by every instance; each PropertyChanging call passes this same argument with an empty
	''' name, so handlers cannot tell which property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Stays 0 on a new object until the database assigns the identity and it is copied back on
	''' insert.
	''' </summary>
	Private _ID As Decimal
	
	Private _MemberCoreSpecialization As System.Nullable(Of Decimal)
	
	Private _MemberCore As System.Nullable(Of Decimal)
	
	''' <summary>
	''' TotalCap and LeftCap are independent nullable integers; nothing in this class relates one to
	''' the other or checks their range.
	''' </summary>
	Private _TotalCap As System.Nullable(Of Integer)
	
	Private _LeftCap As System.Nullable(Of Integer)
	
	Private _BI_DisjunctionMemberDegree As System.Nullable(Of Integer)
	
	Private _Modifier As System.Nullable(Of Integer)
	
	''' <summary>
	''' Both date fields are kept as strings mapped to NChar(10) columns, and no parsing or format
	''' check happens here.
	''' </summary>
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _BI_ValidationComment As System.Nullable(Of Integer)
	
	Private _MW_Validation As System.Nullable(Of Short)
	
	Private _UserComment As String
	
	''' <summary>
	''' Child rows whose DisjunctionMemberCoreCapcity column holds this row's ID.
	''' </summary>
	Private _DisjunctionCores As EntitySet(Of DisjunctionCore)
	
	Private _DisjunctionMemberCoreSanads As EntitySet(Of DisjunctionMemberCoreSanad)
	
	''' <summary>
	''' There is one reference per foreign key column, and each must agree with the column of the
	''' same name without the trailing 1.
	''' </summary>
	Private _BI_ValidationComment1 As EntityRef(Of BI_ValidationComment)
	
	Private _MW_Validation1 As EntityRef(Of MW_Validation)
	
	Private _BI_DisjunctionMemberDegree1 As EntityRef(Of BI_DisjunctionMemberDegree)
	
	Private _MemberCoreSpecialization1 As EntityRef(Of MemberCoreSpecialization)
	
	Private _MemberCore1 As EntityRef(Of MemberCore)
	
	Public Sub New()
		MyBase.New
		' The attach and detach callbacks let Add and Remove on either set update the child's back
		' reference.
		Me._DisjunctionCores = New EntitySet(Of DisjunctionCore)(AddressOf Me.attach_DisjunctionCores, AddressOf Me.detach_DisjunctionCores)
		Me._DisjunctionMemberCoreSanads = New EntitySet(Of DisjunctionMemberCoreSanad)(AddressOf Me.attach_DisjunctionMemberCoreSanads, AddressOf Me.detach_DisjunctionMemberCoreSanads)
		' All five references start empty, neither loaded nor assigned, so until one is set its
		' matching key column can be written freely.
		Me._BI_ValidationComment1 = CType(Nothing,EntityRef(Of BI_ValidationComment))
		Me._MW_Validation1 = CType(Nothing,EntityRef(Of MW_Validation))
		Me._BI_DisjunctionMemberDegree1 = CType(Nothing,EntityRef(Of BI_DisjunctionMemberDegree))
		Me._MemberCoreSpecialization1 = CType(Nothing,EntityRef(Of MemberCoreSpecialization))
		Me._MemberCore1 = CType(Nothing,EntityRef(Of MemberCore))
	End Sub
	
	''' <summary>
	''' With IsDbGenerated and AutoSync.OnInsert, this column is left out of the insert and the
	''' generated identity is read back into _ID afterwards.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Decimal compares by value, so changing 5 to 5.0 counts as equal and raises no
			' events.
			If ((Me._ID <> value)) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreSpecialization", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreSpecialization() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreSpecialization
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal, so clearing an empty key is a
			' no-op.
			If ((Me._MemberCoreSpecialization.Equals(value) = false)) Then
				' With MemberCoreSpecialization1 loaded or assigned, changing the key here would
				' leave the two out of step, so the change must go through the reference instead.
				If (Me._MemberCoreSpecialization1.HasLoadedOrAssignedValue) Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCoreSpecialization = value
				Me.SendPropertyChanged("MemberCoreSpecialization")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
			If ((Me._MemberCore.Equals(value) = false)) Then
				' Same guard, tied to MemberCore1.
				If (Me._MemberCore1.HasLoadedOrAssignedValue) Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TotalCap", DbType:="Int")>  _
	Public Property TotalCap() As System.Nullable(Of Integer)
		Get
			Return Me._TotalCap
		End Get
		Set
			' Only a differing value raises the change events, and that includes a change to or
			' from Nothing.
			If ((Me._TotalCap.Equals(value) = false)) Then
				Me.SendPropertyChanging
				Me._TotalCap = value
				Me.SendPropertyChanged("TotalCap")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LeftCap", DbType:="Int")>  _
	Public Property LeftCap() As System.Nullable(Of Integer)
		Get
			Return Me._LeftCap
		End Get
		Set
			If ((Me._LeftCap.Equals(value) = false)) Then
				Me.SendPropertyChanging
				Me._LeftCap = value
				Me.SendPropertyChanged("LeftCap")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_DisjunctionMemberDegree", DbType:="Int")>  _
	Public Property BI_DisjunctionMemberDegree() As System.Nullable(Of Integer)
		Get
			Return Me._BI_DisjunctionMemberDegree
		End Get
		Set
			If ((Me._BI_DisjunctionMemberDegree.Equals(value) = false)) Then
				' Throws once BI_DisjunctionMemberDegree1 has been loaded or assigned; assign that
				' reference instead to move this row to another degree.
				If (Me._BI_DisjunctionMemberDegree1.HasLoadedOrAssignedValue) Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_DisjunctionMemberDegree = value
				Me.SendPropertyChanged("BI_DisjunctionMemberDegree")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As System.Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			If ((Me._Modifier.Equals(value) = false)) Then
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NChar(10) is fixed length, so the database pads shorter values with spaces, and a value read
	''' back can then differ under String.Equals from the unpadded text that was assigned.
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
	Public Property Creator() As System.Nullable(Of Integer)
		Get
			Return Me._Creator
		End Get
		Set
			If ((Me._Creator.Equals(value) = false)) Then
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ValidationComment", DbType:="Int")>  _
	Public Property BI_ValidationComment() As System.Nullable(Of Integer)
		Get
			Return Me._BI_ValidationComment
		End Get
		Set
			If ((Me._BI_ValidationComment.Equals(value) = false)) Then
				' Same guard, tied to BI_ValidationComment1.
				If (Me._BI_ValidationComment1.HasLoadedOrAssignedValue) Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_ValidationComment = value
				Me.SendPropertyChanged("BI_ValidationComment")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Validation", DbType:="SmallInt")>  _
	Public Property MW_Validation() As System.Nullable(Of Short)
		Get
			Return Me._MW_Validation
		End Get
		Set
			' The key is typed Short to match the SmallInt column, and MW_Validation1 writes the
			' referenced ID into it.
			If ((Me._MW_Validation.Equals(value) = false)) Then
				If (Me._MW_Validation1.HasLoadedOrAssignedValue) Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_Validation = value
				Me.SendPropertyChanged("MW_Validation")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The setter accepts any string; only the NVarChar(3000) mapping bounds its length.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserComment", DbType:="NVarChar(3000)")>  _
	Public Property UserComment() As String
		Get
			Return Me._UserComment
		End Get
		Set
			If (String.Equals(Me._UserComment, value) = false) Then
				Me.SendPropertyChanging
				Me._UserComment = value
				Me.SendPropertyChanged("UserComment")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Joins this row's ID to the child's DisjunctionMemberCoreCapcity column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="DisjunctionMemberCoreCapcity_DisjunctionCore", Storage:="_DisjunctionCores", ThisKey:="ID", OtherKey:="DisjunctionMemberCoreCapcity")>  _
	Public Property DisjunctionCores() As EntitySet(Of DisjunctionCore)
		Get
			Return Me._DisjunctionCores
		End Get
		Set
			' Assign copies the given items into the existing set, so the attach and detach wiring
			' from the constructor stays in place.
			Me._DisjunctionCores.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="DisjunctionMemberCoreCapcity_DisjunctionMemberCoreSanad", Storage:="_DisjunctionMemberCoreSanads", ThisKey:="ID", OtherKey:="DisjunctionMemberCoreCapcity")>  _
	Public Property DisjunctionMemberCoreSanads() As EntitySet(Of DisjunctionMemberCoreSanad)
		Get
			Return Me._DisjunctionMemberCoreSanads
		End Get
		Set
			Me._DisjunctionMemberCoreSanads.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ValidationComment_DisjunctionMemberCoreCapcity", Storage:="_BI_ValidationComment1", ThisKey:="BI_ValidationComment", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_ValidationComment1() As BI_ValidationComment
		Get
			Return Me._BI_ValidationComment1.Entity
		End Get
		Set
			Dim previousValue As BI_ValidationComment = Me._BI_ValidationComment1.Entity
			' The HasLoadedOrAssignedValue test lets a first assignment of Nothing go through,
			' which marks the reference as assigned and blocks later writes to the raw column.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_ValidationComment1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing) = false) Then
					' Cleared before the removal so that a callback re-entering this setter during
					' Remove sees the value already changed and returns at once.
					Me._BI_ValidationComment1.Entity = Nothing
					previousValue.DisjunctionMemberCoreCapcities.Remove(Me)
				End If
				Me._BI_ValidationComment1.Entity = value
				If ((value Is Nothing) = false) Then
					value.DisjunctionMemberCoreCapcities.Add(Me)
					' A validation comment whose ID is 12 leaves 12 in BI_ValidationComment, and
					' assigning Nothing sets the key to Nothing.
					Me._BI_ValidationComment = value.ID
				Else
					Me._BI_ValidationComment = CType(Nothing, Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_ValidationComment1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Validation_DisjunctionMemberCoreCapcity", Storage:="_MW_Validation1", ThisKey:="MW_Validation", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_Validation1() As MW_Validation
		Get
			Return Me._MW_Validation1.Entity
		End Get
		Set
			Dim previousValue As MW_Validation = Me._MW_Validation1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing) = false) Then
					Me._MW_Validation1.Entity = Nothing
					previousValue.DisjunctionMemberCoreCapcities.Remove(Me)
				End If
				Me._MW_Validation1.Entity = value
				If ((value Is Nothing) = false) Then
					value.DisjunctionMemberCoreCapcities.Add(Me)
					' The target's Short ID goes straight into the SmallInt key column.
					Me._MW_Validation = value.ID
				Else
					Me._MW_Validation = CType(Nothing, Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_Validation1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_DisjunctionMemberDegree_DisjunctionMemberCoreCapcity", Storage:="_BI_DisjunctionMemberDegree1", ThisKey:="BI_DisjunctionMemberDegree", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_DisjunctionMemberDegree1() As BI_DisjunctionMemberDegree
		Get
			Return Me._BI_DisjunctionMemberDegree1.Entity
		End Get
		Set
			Dim previousValue As BI_DisjunctionMemberDegree = Me._BI_DisjunctionMemberDegree1.Entity
			' Entered both from outside code and from attach_DisjunctionMemberCoreCapcities on the
			' degree object; on the second entry the same value is already assigned, so nothing
			' happens.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_DisjunctionMemberDegree1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing) = false) Then
					Me._BI_DisjunctionMemberDegree1.Entity = Nothing
					previousValue.DisjunctionMemberCoreCapcities.Remove(Me)
				End If
				' Stored before the Add below. When that Add runs the degree's attach callback and
				' it assigns Me back here, the equality check ends the cycle.
				Me._BI_DisjunctionMemberDegree1.Entity = value
				If ((value Is Nothing) = false) Then
					value.DisjunctionMemberCoreCapcities.Add(Me)
					Me._BI_DisjunctionMemberDegree = value.ID
				Else
					' Clearing the reference also clears the key, so the row is then saved with no
					' degree.
					Me._BI_DisjunctionMemberDegree = CType(Nothing, Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_DisjunctionMemberDegree1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_DisjunctionMemberCoreCapcity", Storage:="_MemberCoreSpecialization1", ThisKey:="MemberCoreSpecialization", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCoreSpecialization1() As MemberCoreSpecialization
		Get
			Return Me._MemberCoreSpecialization1.Entity
		End Get
		Set
			Dim previousValue As MemberCoreSpecialization = Me._MemberCoreSpecialization1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCoreSpecialization1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing) = false) Then
					Me._MemberCoreSpecialization1.Entity = Nothing
					previousValue.DisjunctionMemberCoreCapcities.Remove(Me)
				End If
				Me._MemberCoreSpecialization1.Entity = value
				If ((value Is Nothing) = false) Then
					value.DisjunctionMemberCoreCapcities.Add(Me)
					' The referenced ID is Decimal, matching the Decimal(36,0) key column.
					Me._MemberCoreSpecialization = value.ID
				Else
					Me._MemberCoreSpecialization = CType(Nothing, Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCoreSpecialization1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_DisjunctionMemberCoreCapcity", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore1() As MemberCore
		Get
			Return Me._MemberCore1.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing) = false) Then
					Me._MemberCore1.Entity = Nothing
					previousValue.DisjunctionMemberCoreCapcities.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If ((value Is Nothing) = false) Then
					value.DisjunctionMemberCoreCapcities.Add(Me)
					' Copies the MemberCore ID into the Decimal key column.
					Me._MemberCore = value.ID
				Else
					Me._MemberCore = CType(Nothing, Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Raised by every setter and by the child set callbacks, which announce a change on this row
	''' whenever a child is added or removed.
	''' </summary>
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Uses the shared empty-name arguments, and checking the event's backing field skips the call
	''' when no handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing) = false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Creates new arguments on each call carrying the changed property's name; for references that
	''' name ends in 1.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing) = false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Runs on DisjunctionCores.Add; setting the child's DisjunctionMemberCoreCapcity1 to Me links
	''' the child to this row through the child's own setter.
	''' </summary>
	Private Sub attach_DisjunctionCores(ByVal entity As DisjunctionCore)
		Me.SendPropertyChanging
		entity.DisjunctionMemberCoreCapcity1 = Me
	End Sub
	
	''' <summary>
	''' Runs on Remove; clearing the child's reference lets that child's setter reset its key.
	''' </summary>
	Private Sub detach_DisjunctionCores(ByVal entity As DisjunctionCore)
		Me.SendPropertyChanging
		entity.DisjunctionMemberCoreCapcity1 = Nothing
	End Sub
	
	''' <summary>
	''' Runs on DisjunctionMemberCoreSanads.Add and points the child back at this row.
	''' </summary>
	Private Sub attach_DisjunctionMemberCoreSanads(ByVal entity As DisjunctionMemberCoreSanad)
		Me.SendPropertyChanging
		entity.DisjunctionMemberCoreCapcity1 = Me
	End Sub
	
	''' <summary>
	''' Runs on removal from DisjunctionMemberCoreSanads and clears the child's reference to this
	''' row.
	''' </summary>
	Private Sub detach_DisjunctionMemberCoreSanads(ByVal entity As DisjunctionMemberCoreSanad)
		Me.SendPropertyChanging
		entity.DisjunctionMemberCoreCapcity1 = Nothing
	End Sub
	
End Class
