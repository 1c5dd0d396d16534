' Maps one row of the dbo.MemberCoreProjectGift table to an object for LINQ to SQL. Each column
' property raises PropertyChanging before it writes its field and PropertyChanged after, so a
' DataContext that tracks this object can record the original values before an edit. Eight
' nullable key columns are each paired with an EntityRef to a related object. A key column's
' setter refuses to change once its reference has been loaded or assigned. The reference setter
' writes the key itself and moves this object between the related objects' collections. Two
' EntitySets hold child rows, and their attach and detach callbacks keep each child's
' back-reference pointing at this object.
Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
''' <summary>
''' The table name in this attribute ties the class to its table, and each ColumnAttribute below
''' names the backing field that LINQ to SQL reads and writes directly when it loads rows, bypassing
''' the property setters.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreProjectGift")>  _
Public Class MemberCoreProjectGift
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance serves every PropertyChanging event, because the event only signals that
    ''' something on this object is about to change, and it carries no property name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	''' <summary>
	''' Primary key filled in by the database identity column, so on a new object it stays 0 until
	''' an insert is submitted.
	''' </summary>
	Private _ID As Decimal

	''' <summary>
	''' Key column shared with _ProjectNID1, so it must agree with that reference whenever the
	''' reference holds a value.
	''' </summary>
	Private _ProjectNID As System.Nullable(Of Decimal)

	Private _MemberCore As System.Nullable(Of Decimal)

	Private _MemberCoreSpecialization As System.Nullable(Of Decimal)

	Private _TaskCountValue As System.Nullable(Of Decimal)

	Private _CapacityValue As System.Nullable(Of Integer)

	Private _Creator As System.Nullable(Of Integer)

	Private _CreatedDate As String

	Private _Modifier As System.Nullable(Of Integer)

	Private _ModifiedDate As String

	Private _LetterNo As String

	Private _LetterDate As String

	Private _UserComment As String

	Private _MW_MemberCourse As System.Nullable(Of Short)

	Private _MW_MemberTask As System.Nullable(Of Short)

	Private _UsedInfo As String

	''' <summary>
	''' Kept in step with _ProjectNIDCopy1 in the same way as the other key columns.
	''' </summary>
	Private _ProjectNIDCopy As System.Nullable(Of Decimal)

	''' <summary>
	''' This column is paired with _MW_MemberCourse2, not _MW_MemberCourse1, because both references
	''' target MW_MemberCourse through different columns.
	''' </summary>
	Private _MW_MemberCourseSource As System.Nullable(Of Short)

	Private _FromDate As String

	Private _EndDate As String

	Private _MW_ProjectGiftType As System.Nullable(Of Short)

	''' <summary>
	''' Child rows whose MemberCoreProjectGift column holds this object's ID, as given by the
	''' association mapping on the property below.
	''' </summary>
	Private _MemberCoreProjectGiftRegions As EntitySet(Of MemberCoreProjectGiftRegion)

	Private _MemberCoreActivities As EntitySet(Of MemberCoreActivity)

	''' <summary>
	''' Two references of the same type are needed because MW_MemberCourse and MW_MemberCourseSource
	''' each point to an MW_MemberCourse row independently.
	''' </summary>
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)

	Private _MW_MemberCourse2 As EntityRef(Of MW_MemberCourse)

	Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)

	Private _MW_ProjectGiftType1 As EntityRef(Of MW_ProjectGiftType)

	Private _MemberCoreSpecialization1 As EntityRef(Of MemberCoreSpecialization)

	Private _ProjectNIDCopy1 As EntityRef(Of ProjectNIDCopy)

	Private _ProjectNID1 As EntityRef(Of ProjectNID)

	Private _MemberCore1 As EntityRef(Of MemberCore)

	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	''' <summary>
	''' Built here rather than inline so that each EntitySet receives the attach and detach
	''' callbacks defined at the end of the class.
	''' </summary>
	Public Sub New()
		MyBase.New()
		' Any add or remove on this set, including one made through Assign, runs attach_ or
		' detach_MemberCoreProjectGiftRegions for that child.
		Me._MemberCoreProjectGiftRegions = New EntitySet(Of MemberCoreProjectGiftRegion)(AddressOf Me.attach_MemberCoreProjectGiftRegions, AddressOf Me.detach_MemberCoreProjectGiftRegions)
		Me._MemberCoreActivities = New EntitySet(Of MemberCoreActivity)(AddressOf Me.attach_MemberCoreActivities, AddressOf Me.detach_MemberCoreActivities)
		' A new EntityRef holds no entity and reports HasLoadedOrAssignedValue as False, which is
		' what lets the key setters below be changed freely on a fresh object.
		Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)()
		Me._MW_MemberCourse2 = New EntityRef(Of MW_MemberCourse)()
		Me._MW_MemberTask1 = New EntityRef(Of MW_MemberTask)()
		Me._MW_ProjectGiftType1 = New EntityRef(Of MW_ProjectGiftType)()
		Me._MemberCoreSpecialization1 = New EntityRef(Of MemberCoreSpecialization)()
		Me._ProjectNIDCopy1 = New EntityRef(Of ProjectNIDCopy)()
		Me._ProjectNID1 = New EntityRef(Of ProjectNID)()
		Me._MemberCore1 = New EntityRef(Of MemberCore)()
    End Sub

	''' <summary>
	''' AutoSync.OnInsert makes LINQ to SQL read the generated identity back into _ID after the row
	''' is inserted, so code can use ID right after SubmitChanges.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Notifications fire only on a real change, so assigning the current value is a no-op
			' and does not mark the object as modified.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
	Public Property ProjectNID() As System.Nullable(Of Decimal)
		Get
			Return Me._ProjectNID
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal, so assigning Nothing over
			' Nothing raises no events and skips the key check below.
			If (Me._ProjectNID.Equals(value) = false) Then
				' Once the related ProjectNID object has been loaded or assigned, the key may only
				' change through ProjectNID1. Without this check, the number and the object could
				' name different rows.
				If Me._ProjectNID1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				' Changing must be raised before the field is written so that a tracking
				' DataContext can capture the old value. Reversing these lines would lose the
				' original.
				Me.SendPropertyChanging
				Me._ProjectNID = value
				Me.SendPropertyChanged("ProjectNID")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
			' Same guard as ProjectNID: after MemberCore1 is loaded or set, change the member
			' through MemberCore1, not through this number.
			If (Me._MemberCore.Equals(value) = false) Then
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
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
			' Blocked in the same way once MemberCoreSpecialization1 holds a value.
			If (Me._MemberCoreSpecialization.Equals(value) = false) Then
				If Me._MemberCoreSpecialization1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MemberCoreSpecialization = value
				Me.SendPropertyChanged("MemberCoreSpecialization")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TaskCountValue", DbType:="Decimal(18,2)")>  _
	Public Property TaskCountValue() As System.Nullable(Of Decimal)
		Get
			Return Me._TaskCountValue
		End Get
		Set
			If (Me._TaskCountValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TaskCountValue = value
				Me.SendPropertyChanged("TaskCountValue")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CapacityValue", DbType:="Int")>  _
	Public Property CapacityValue() As System.Nullable(Of Integer)
		Get
			Return Me._CapacityValue
		End Get
		Set
			If (Me._CapacityValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._CapacityValue = value
				Me.SendPropertyChanged("CapacityValue")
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

	''' <summary>
	''' NChar(10) is a fixed-length column, so the database pads shorter values with spaces. A value
	''' read back may therefore differ from the one assigned and compare unequal in the check below.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
	Public Property CreatedDate() As String
		Get
			Return Me._CreatedDate
		End Get
		Set
            ' The shared String.Equals accepts Nothing on either side, and it treats Nothing and
            ' an empty string as different. Switching between them still counts as a change.
            If (String.Equals(Me._CreatedDate, value) = False) Then
				Me.SendPropertyChanging
				Me._CreatedDate = value
				Me.SendPropertyChanged("CreatedDate")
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

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
	Public Property ModifiedDate() As String
		Get
			Return Me._ModifiedDate
		End Get
		Set
            If (String.Equals(Me._ModifiedDate, value) = False) Then
				Me.SendPropertyChanging
				Me._ModifiedDate = value
				Me.SendPropertyChanged("ModifiedDate")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LetterNo", DbType:="NVarChar(50)")>  _
	Public Property LetterNo() As String
		Get
			Return Me._LetterNo
		End Get
		Set
            If (String.Equals(Me._LetterNo, value) = False) Then
				Me.SendPropertyChanging
				Me._LetterNo = value
				Me.SendPropertyChanged("LetterNo")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LetterDate", DbType:="NVarChar(50)")>  _
	Public Property LetterDate() As String
		Get
			Return Me._LetterDate
		End Get
		Set
            If (String.Equals(Me._LetterDate, value) = False) Then
				Me.SendPropertyChanging
				Me._LetterDate = value
				Me.SendPropertyChanged("LetterDate")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserComment", DbType:="NVarChar(4000)")>  _
	Public Property UserComment() As String
		Get
			Return Me._UserComment
		End Get
		Set
            If (String.Equals(Me._UserComment, value) = False) Then
				Me.SendPropertyChanging
				Me._UserComment = value
				Me.SendPropertyChanged("UserComment")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
	Public Property MW_MemberCourse() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCourse
		End Get
		Set
			' Guarded by _MW_MemberCourse1, the reference whose ThisKey is this column.
			If (Me._MW_MemberCourse.Equals(value) = false) Then
				If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
	Public Property MW_MemberTask() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberTask
		End Get
		Set
			' Guarded by _MW_MemberTask1 in the same way.
			If (Me._MW_MemberTask.Equals(value) = false) Then
				If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_MemberTask = value
				Me.SendPropertyChanged("MW_MemberTask")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UsedInfo", DbType:="NVarChar(250)")>  _
	Public Property UsedInfo() As String
		Get
			Return Me._UsedInfo
		End Get
		Set
            If (String.Equals(Me._UsedInfo, value) = False) Then
				Me.SendPropertyChanging
				Me._UsedInfo = value
				Me.SendPropertyChanged("UsedInfo")
			End If
		End Set
	End Property

	''' <summary>
	''' Key column for ProjectNIDCopy1. The property shares its name with the related class, so
	''' inside this class the bare name ProjectNIDCopy refers to this property.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNIDCopy", DbType:="Decimal(36,0)")>  _
	Public Property ProjectNIDCopy() As System.Nullable(Of Decimal)
		Get
			Return Me._ProjectNIDCopy
		End Get
		Set
			If (Me._ProjectNIDCopy.Equals(value) = false) Then
				If Me._ProjectNIDCopy1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._ProjectNIDCopy = value
				Me.SendPropertyChanged("ProjectNIDCopy")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourseSource", DbType:="SmallInt")>  _
	Public Property MW_MemberCourseSource() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCourseSource
		End Get
		Set
			' The guard uses _MW_MemberCourse2 because that association declares
			' MW_MemberCourseSource as its key.
			If (Me._MW_MemberCourseSource.Equals(value) = false) Then
				If Me._MW_MemberCourse2.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCourseSource = value
				Me.SendPropertyChanged("MW_MemberCourseSource")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromDate", DbType:="NVarChar(250)")>  _
	Public Property FromDate() As String
		Get
			Return Me._FromDate
		End Get
		Set
            If (String.Equals(Me._FromDate, value) = False) Then
				Me.SendPropertyChanging
				Me._FromDate = value
				Me.SendPropertyChanged("FromDate")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndDate", DbType:="NVarChar(250)")>  _
	Public Property EndDate() As String
		Get
			Return Me._EndDate
		End Get
		Set
            If (String.Equals(Me._EndDate, value) = False) Then
				Me.SendPropertyChanging
				Me._EndDate = value
				Me.SendPropertyChanged("EndDate")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ProjectGiftType", DbType:="SmallInt")>  _
	Public Property MW_ProjectGiftType() As System.Nullable(Of Short)
		Get
			Return Me._MW_ProjectGiftType
		End Get
		Set
			' Guarded by _MW_ProjectGiftType1, so the gift type is changed through
			' MW_ProjectGiftType1 once that object is known.
			If (Me._MW_ProjectGiftType.Equals(value) = false) Then
				If Me._MW_ProjectGiftType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_ProjectGiftType = value
				Me.SendPropertyChanged("MW_ProjectGiftType")
			End If
		End Set
	End Property

	''' <summary>
	''' One-to-many link. ThisKey ID is matched against the child's MemberCoreProjectGift column, so
	''' new children get this ID only after the parent's identity has been generated.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreProjectGift_MemberCoreProjectGiftRegion", Storage:="_MemberCoreProjectGiftRegions", ThisKey:="ID", OtherKey:="MemberCoreProjectGift")>  _
	Public Property MemberCoreProjectGiftRegions() As EntitySet(Of MemberCoreProjectGiftRegion)
		Get
			Return Me._MemberCoreProjectGiftRegions
		End Get
		Set
			' Assign replaces the set's contents with the items of value. The removals and
			' additions pass through the detach and attach callbacks, so each child's
			' back-reference is updated as well.
			Me._MemberCoreProjectGiftRegions.Assign(value)
		End Set
	End Property

	''' <summary>
	''' Second child collection, linked on the same ID and handled by its own attach and detach
	''' callbacks.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreProjectGift_MemberCoreActivity", Storage:="_MemberCoreActivities", ThisKey:="ID", OtherKey:="MemberCoreProjectGift")>  _
	Public Property MemberCoreActivities() As EntitySet(Of MemberCoreActivity)
		Get
			Return Me._MemberCoreActivities
		End Get
		Set
			Me._MemberCoreActivities.Assign(value)
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreProjectGift", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCourse1() As MW_MemberCourse
		Get
			Return Me._MW_MemberCourse1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
			' The set also proceeds when the reference was never loaded or assigned. Assigning
			' Nothing to a fresh object then still marks the reference as assigned, and after that
			' the MW_MemberCourse setter throws on any change.
			IF ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' The reference is cleared before the old parent's collection is updated. If that
				' removal sets this property again, the nested call then finds Nothing already in
				' place with an assigned value and returns without doing anything.
				IF (Not (previousValue) Is Nothing) Then
					Me._MW_MemberCourse1.Entity = CType(Nothing,MW_MemberCourse)
					previousValue.MemberCoreProjectGifts.Remove(Me)
				End If
				Me._MW_MemberCourse1.Entity = value
				IF (Not (value) Is Nothing) Then
					' Adding to the new parent's collection keeps the parent's side of the link
					' consistent with this reference within the same object graph.
					value.MemberCoreProjectGifts.Add(Me)
					' The key field is written directly because the MW_MemberCourse setter would
					' now throw, since the reference is assigned. For example, a course whose ID
					' is 7 leaves MW_MemberCourse at 7, and a Nothing value leaves it Nothing.
					Me._MW_MemberCourse = CType(value.ID,Global.System.Nullable(Of Short))
				Else
					Me._MW_MemberCourse = CType(Nothing,Global.System.Nullable(Of Short))
				End If
				' The changed event names the reference property. Listeners bound only to
				' MW_MemberCourse are therefore not told that the key moved.
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreProjectGift1", Storage:="_MW_MemberCourse2", ThisKey:="MW_MemberCourseSource", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCourse2() As MW_MemberCourse
		Get
			Return Me._MW_MemberCourse2.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse2.Entity
			' Same steps as MW_MemberCourse1. This setter updates the parent's
			' MemberCoreProjectGifts1 collection and the MW_MemberCourseSource key, so the two
			' course links never share a collection.
			IF ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberCourse2.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				IF (Not (previousValue) Is Nothing) Then
					Me._MW_MemberCourse2.Entity = CType(Nothing,MW_MemberCourse)
					previousValue.MemberCoreProjectGifts1.Remove(Me)
				End If
				Me._MW_MemberCourse2.Entity = value
				IF (Not (value) Is Nothing) Then
					value.MemberCoreProjectGifts1.Add(Me)
					Me._MW_MemberCourseSource = CType(value.ID,Global.System.Nullable(Of Short))
				Else
					Me._MW_MemberCourseSource = CType(Nothing,Global.System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberCourse2")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_MemberCoreProjectGift", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberTask1() As MW_MemberTask
		Get
			Return Me._MW_MemberTask1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
			' Same pattern as MW_MemberCourse1: detach from the old task's collection, attach to
			' the new one, then copy its ID into MW_MemberTask.
			IF ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				IF (Not (previousValue) Is Nothing) Then
					Me._MW_MemberTask1.Entity = CType(Nothing,MW_MemberTask)
					previousValue.MemberCoreProjectGifts.Remove(Me)
				End If
				Me._MW_MemberTask1.Entity = value
				IF (Not (value) Is Nothing) Then
					value.MemberCoreProjectGifts.Add(Me)
					Me._MW_MemberTask = CType(value.ID,Global.System.Nullable(Of Short))
				Else
					Me._MW_MemberTask = CType(Nothing,Global.System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberTask1")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ProjectGiftType_MemberCoreProjectGift", Storage:="_MW_ProjectGiftType1", ThisKey:="MW_ProjectGiftType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ProjectGiftType1() As MW_ProjectGiftType
		Get
			Return Me._MW_ProjectGiftType1.Entity
		End Get
		Set
			Dim previousValue As MW_ProjectGiftType = Me._MW_ProjectGiftType1.Entity
			' Assigning a gift type writes its ID into MW_ProjectGiftType, and assigning Nothing
			' clears that key. Because the reference then counts as assigned, the key property
			' stays locked.
			IF ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_ProjectGiftType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				IF (Not (previousValue) Is Nothing) Then
					Me._MW_ProjectGiftType1.Entity = CType(Nothing,MW_ProjectGiftType)
					previousValue.MemberCoreProjectGifts.Remove(Me)
				End If
				Me._MW_ProjectGiftType1.Entity = value
				IF (Not (value) Is Nothing) Then
					value.MemberCoreProjectGifts.Add(Me)
					Me._MW_ProjectGiftType = CType(value.ID,Global.System.Nullable(Of Short))
				Else
					Me._MW_ProjectGiftType = CType(Nothing,Global.System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_ProjectGiftType1")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_MemberCoreProjectGift", Storage:="_MemberCoreSpecialization1", ThisKey:="MemberCoreSpecialization", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCoreSpecialization1() As MemberCoreSpecialization
		Get
			Return Me._MemberCoreSpecialization1.Entity
		End Get
		Set
			Dim previousValue As MemberCoreSpecialization = Me._MemberCoreSpecialization1.Entity
			' The specialization's ID is copied into the MemberCoreSpecialization key. Moving this
			' object between the old and new specialization's MemberCoreProjectGifts keeps both
			' sides in sync.
			IF ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCoreSpecialization1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				IF (Not (previousValue) Is Nothing) Then
					Me._MemberCoreSpecialization1.Entity = CType(Nothing,MemberCoreSpecialization)
					previousValue.MemberCoreProjectGifts.Remove(Me)
				End If
				Me._MemberCoreSpecialization1.Entity = value
				IF (Not (value) Is Nothing) Then
					value.MemberCoreProjectGifts.Add(Me)
					Me._MemberCoreSpecialization = CType(value.ID,Global.System.Nullable(Of Decimal))
				Else
					Me._MemberCoreSpecialization = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCoreSpecialization1")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_MemberCoreProjectGift", Storage:="_ProjectNIDCopy1", ThisKey:="ProjectNIDCopy", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ProjectNIDCopy1() As ProjectNIDCopy
		Get
			Return Me._ProjectNIDCopy1.Entity
		End Get
		Set
			Dim previousValue As ProjectNIDCopy = Me._ProjectNIDCopy1.Entity
			' Follows the same order as the other references: clear, remove from the old
			' collection, assign, add to the new collection, copy the key, notify.
			IF ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._ProjectNIDCopy1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				IF (Not (previousValue) Is Nothing) Then
					Me._ProjectNIDCopy1.Entity = CType(Nothing,ProjectNIDCopy)
					previousValue.MemberCoreProjectGifts.Remove(Me)
				End If
				Me._ProjectNIDCopy1.Entity = value
				IF (Not (value) Is Nothing) Then
					value.MemberCoreProjectGifts.Add(Me)
					Me._ProjectNIDCopy = CType(value.ID,Global.System.Nullable(Of Decimal))
				Else
					Me._ProjectNIDCopy = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("ProjectNIDCopy1")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_MemberCoreProjectGift", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ProjectNID1() As ProjectNID
		Get
			Return Me._ProjectNID1.Entity
		End Get
		Set
			Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
			' After this setter runs even once, ProjectNID can no longer be set directly, and
			' further changes must go through ProjectNID1.
			IF ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				IF (Not (previousValue) Is Nothing) Then
					Me._ProjectNID1.Entity = CType(Nothing,ProjectNID)
					previousValue.MemberCoreProjectGifts.Remove(Me)
				End If
				Me._ProjectNID1.Entity = value
				IF (Not (value) Is Nothing) Then
					value.MemberCoreProjectGifts.Add(Me)
					Me._ProjectNID = CType(value.ID,Global.System.Nullable(Of Decimal))
				Else
					Me._ProjectNID = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("ProjectNID1")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreProjectGift", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore1() As MemberCore
		Get
			Return Me._MemberCore1.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore1.Entity
			' The member's ID becomes the MemberCore key. Passing Nothing removes this gift from
			' the previous member's MemberCoreProjectGifts and clears the key.
			IF ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				IF (Not (previousValue) Is Nothing) Then
					Me._MemberCore1.Entity = CType(Nothing,MemberCore)
					previousValue.MemberCoreProjectGifts.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				IF (Not (value) Is Nothing) Then
					value.MemberCoreProjectGifts.Add(Me)
					Me._MemberCore = CType(value.ID,Global.System.Nullable(Of Decimal))
				Else
					Me._MemberCore = CType(Nothing,Global.System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
		End Set
	End Property

	''' <summary>
	''' Every setter and callback calls this before mutating anything, so it is the point where a
	''' tracking DataContext learns that the object is about to become dirty.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the hidden field Visual Basic generates for the event, so the
		' check skips raising when no handler is attached.
		IF (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	''' <summary>
	''' Unlike the changing notice, each changed notice builds new arguments carrying the specific
	''' property name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		IF (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub

	''' <summary>
	''' The EntitySet calls this when a region is added. Pointing the child's MemberCoreProjectGift1
	''' at this object ties the child to this gift, through the association on its
	''' MemberCoreProjectGift column.
	''' </summary>
	Private Sub attach_MemberCoreProjectGiftRegions(ByVal entity As MemberCoreProjectGiftRegion)
		Me.SendPropertyChanging
		entity.MemberCoreProjectGift1 = Me
	End Sub

	''' <summary>
	''' Runs when a region is removed from the set. Setting the child's reference to Nothing unlinks
	''' it from this gift, but the child object itself is not deleted.
	''' </summary>
	Private Sub detach_MemberCoreProjectGiftRegions(ByVal entity As MemberCoreProjectGiftRegion)
		Me.SendPropertyChanging
		entity.MemberCoreProjectGift1 = Nothing
	End Sub

	''' <summary>
	''' Same as the region callback, for activities added to MemberCoreActivities.
	''' </summary>
	Private Sub attach_MemberCoreActivities(ByVal entity As MemberCoreActivity)
		Me.SendPropertyChanging
		entity.MemberCoreProjectGift1 = Me
	End Sub

	''' <summary>
	''' Clears the activity's back-reference when it leaves MemberCoreActivities.
	''' </summary>
	Private Sub detach_MemberCoreActivities(ByVal entity As MemberCoreActivity)
		Me.SendPropertyChanging
		entity.MemberCoreProjectGift1 = Nothing
	End Sub

    ''' <summary>
    ''' Without a ColumnAttribute, LINQ to SQL attribute mapping ignores this property. It is never
    ''' loaded or saved, and setting it raises no change events and does not mark the object as
    ''' modified.
    ''' </summary>
    Public Property Extra_RefNO As String
End Class
