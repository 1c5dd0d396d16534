' Three LINQ to SQL entity classes mapping the tables dbo.BI_JobPostType, dbo.BI_LicenseType and
' dbo.BI_MassageGroup, with column properties and one-to-many associations. In every column
' setter, a new value raises PropertyChanging before the field is written and PropertyChanged
' after it, and an equal value raises nothing, so a DataContext's change tracker can copy original
' values before they change. Child collections are EntitySets built in each constructor with
' attach and detach callbacks, which point each added or removed child's back-reference at this
' row or clear it. Where a class also has a parent reference, its foreign-key column and its
' EntityRef must agree. The reference setter keeps both sides in step: it moves this row between
' the old and new parent's collections and copies the parent's ID into the key field.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel

''' <summary>
''' Row class for dbo.BI_JobPostType. Its ID is the key that MemberCoreInfo rows hold in their
''' BI_JobPostType column, and MemberCoreInfos reaches those rows.
''' </summary>
<Table(Name:="dbo.BI_JobPostType")> _
Public Class BI_JobPostType
	Implements INotifyPropertyChanging, INotifyPropertyChanged

	#Region "INotifyPropertyChanging Members"

	''' <summary>
	''' Raised before any field changes, always with an empty property name, so a listener learns
	''' that the row is about to change but not which property.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler _
		Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	#End Region


	#Region "INotifyPropertyChanged Members"

	Public Event PropertyChanged As PropertyChangedEventHandler _
		Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	#End Region


	#Region "Private Members"

	Private _ID As Integer

	Private _Description As String

	Private _EntityCode As String

	Private _Modifier As Nullable(Of Integer)

	Private _ModifiedDate As String

	Private _Creator As Nullable(Of Integer)

	Private _CreatedDate As String

	''' <summary>
	''' Created once in the constructor and never replaced. The MemberCoreInfos setter copies items
	''' into this set instead of swapping the reference.
	''' </summary>
	Private _MemberCoreInfos As EntitySet(Of MemberCoreInfo)

	#End Region


	Public Sub New()

		' Wiring the callbacks here means any MemberCoreInfo added to or removed from the set gets
		' its BI_JobPostType1 reference set to this row or cleared.
		Me._MemberCoreInfos = New EntitySet(Of MemberCoreInfo)(AddressOf Me.attach_MemberCoreInfos, AddressOf Me.detach_MemberCoreInfos)

	End Sub

	''' <summary>
	''' Identity primary key. IsDbGenerated keeps the client value out of inserts, and
	''' AutoSync.OnInsert reads the generated number back into _ID after the insert.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
	Public Property ID() As Integer
		Get

			Return Me._ID

		End Get

		Set(value As Integer)

			' Assigning the current value, for example 7 over 7, raises no events and writes
			' nothing.
			If (Me._ID <> value) Then

				Me.SendPropertyChanging()

				Me._ID = value

				Me.SendPropertyChanged("ID")

			End If

		End Set

	End Property

	<Column(Storage:="_Description", DbType:="NVarChar(250)")> _
	Public Property Description() As String
		Get

			Return Me._Description

		End Get

		Set(value As String)

			' The shared String.Equals accepts Nothing on either side and compares by ordinal.
			' Nothing equals Nothing, but Nothing and an empty string differ, so switching between
			' them counts as a change.
			If (String.Equals(Me._Description, value) = false) Then

				Me.SendPropertyChanging()

				Me._Description = value

				Me.SendPropertyChanged("Description")

			End If

		End Set

	End Property

	<Column(Storage:="_EntityCode", DbType:="NVarChar(250)")> _
	Public Property EntityCode() As String
		Get

			Return Me._EntityCode

		End Get

		Set(value As String)

			If (String.Equals(Me._EntityCode, value) = false) Then

				Me.SendPropertyChanging()

				Me._EntityCode = value

				Me.SendPropertyChanged("EntityCode")

			End If

		End Set

	End Property

	<Column(Storage:="_Modifier", DbType:="Int")> _
	Public Property Modifier() As Nullable(Of Integer)
		Get

			Return Me._Modifier

		End Get

		Set(value As Nullable(Of Integer))

			' Nullable Equals treats two empty values as equal. Setting Nothing when the field is
			' already empty raises nothing, while 5 replacing Nothing is a change.
			If (Me._Modifier.Equals(value) = false) Then

				Me.SendPropertyChanging()

				Me._Modifier = value

				Me.SendPropertyChanged("Modifier")

			End If

		End Set

	End Property

	''' <summary>
	''' NChar(10) is fixed-width, so a shorter value read back from the database carries trailing
	''' spaces. Comparing it with the unpadded string then counts as a change.
	''' </summary>
	<Column(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
	Public Property ModifiedDate() As String
		Get

			Return Me._ModifiedDate

		End Get

		Set(value As String)

			If (String.Equals(Me._ModifiedDate, value) = false) Then

				Me.SendPropertyChanging()

				Me._ModifiedDate = value

				Me.SendPropertyChanged("ModifiedDate")

			End If

		End Set

	End Property

	<Column(Storage:="_Creator", DbType:="Int")> _
	Public Property Creator() As Nullable(Of Integer)
		Get

			Return Me._Creator

		End Get

		Set(value As Nullable(Of Integer))

			If (Me._Creator.Equals(value) = false) Then

				Me.SendPropertyChanging()

				Me._Creator = value

				Me.SendPropertyChanged("Creator")

			End If

		End Set

	End Property

	<Column(Storage:="_CreatedDate", DbType:="NChar(10)")> _
	Public Property CreatedDate() As String
		Get

			Return Me._CreatedDate

		End Get

		Set(value As String)

			If (String.Equals(Me._CreatedDate, value) = false) Then

				Me.SendPropertyChanging()

				Me._CreatedDate = value

				Me.SendPropertyChanged("CreatedDate")

			End If

		End Set

	End Property

	''' <summary>
	''' One-to-many link: this row's ID is matched against each MemberCoreInfo's BI_JobPostType
	''' column.
	''' </summary>
	<Association(Name:="BI_JobPostType_MemberCoreInfo", Storage:="_MemberCoreInfos", ThisKey:="ID", OtherKey:="BI_JobPostType")> _
	Public Property MemberCoreInfos() As EntitySet(Of MemberCoreInfo)
		Get

			Return Me._MemberCoreInfos

		End Get

		Set(value As EntitySet(Of MemberCoreInfo))

			' Assign replaces the contents of the existing set, so the detach and attach callbacks
			' run for the removed and added items.
			Me._MemberCoreInfos.Assign(value)

		End Set

	End Property


	Protected Overridable Sub SendPropertyChanging()

		' PropertyChangingEvent is the event's backing delegate. It is Nothing while no handler is
		' attached, and then nothing is raised.
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then

			' One shared args instance is reused for every change instead of allocating new args
			' on each call.
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)

		End If

	End Sub


	Protected Overridable Sub SendPropertyChanged(propertyName As String)

		If (Not (Me.PropertyChangedEvent) Is Nothing) Then

			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))

		End If

	End Sub


	''' <summary>
	''' Raises this row's changing event first, then sets the child's reference to this row. The
	''' tracker therefore sees this parent as changing whenever a child joins.
	''' </summary>
	Private Sub attach_MemberCoreInfos(entity As MemberCoreInfo)

		Me.SendPropertyChanging()

		entity.BI_JobPostType1 = Me

	End Sub


	''' <summary>
	''' Clearing the child's reference unlinks it from this row. Nothing here deletes the child.
	''' </summary>
	Private Sub detach_MemberCoreInfos(entity As MemberCoreInfo)

		Me.SendPropertyChanging()

		entity.BI_JobPostType1 = Nothing

	End Sub

	''' <summary>
	''' Shared by all instances of the class. It holds an empty property name.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

End Class


''' <summary>
''' Row class for dbo.BI_LicenseType. It has two child sets, license requests and licenses, both
''' keyed on ID, and one parent reference to MW_MemberCoreType.
''' </summary>
<Table(Name:="dbo.BI_LicenseType")> _
Public Class BI_LicenseType
	Implements INotifyPropertyChanging, INotifyPropertyChanged

	#Region "INotifyPropertyChanging Members"

	Public Event PropertyChanging As PropertyChangingEventHandler _
		Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	#End Region


	#Region "INotifyPropertyChanged Members"

	Public Event PropertyChanged As PropertyChangedEventHandler _
		Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	#End Region


	#Region "Private Members"

	Private _ID As Integer

	Private _Description As String

	Private _EntityCode As String

	Private _Modifier As Nullable(Of Integer)

	Private _ModifiedDate As String

	Private _Creator As Nullable(Of Integer)

	Private _CreatedDate As String

	''' <summary>
	''' Raw SmallInt foreign-key column. It must agree with the entity held in _MW_MemberCoreType1,
	''' and the two setters below enforce that.
	''' </summary>
	Private _MW_MemberCoreType As Nullable(Of Short)

	Private _MemberCoreLicenseRequests As EntitySet(Of MemberCoreLicenseRequest)

	Private _MemberCoreLicenses As EntitySet(Of MemberCoreLicense)

	Private _MW_MemberCoreType1 As EntityRef(Of MW_MemberCoreType)

	#End Region


	Public Sub New()

		Me._MemberCoreLicenseRequests = New EntitySet(Of MemberCoreLicenseRequest)(AddressOf Me.attach_MemberCoreLicenseRequests, AddressOf Me.detach_MemberCoreLicenseRequests)

		Me._MemberCoreLicenses = New EntitySet(Of MemberCoreLicense)(AddressOf Me.attach_MemberCoreLicenses, AddressOf Me.detach_MemberCoreLicenses)

		' A new EntityRef starts with HasLoadedOrAssignedValue False, so the key column can still
		' be set directly until the reference is loaded or assigned.
		Me._MW_MemberCoreType1 = New EntityRef(Of MW_MemberCoreType)

	End Sub

	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
	Public Property ID() As Integer
		Get

			Return Me._ID

		End Get

		Set(value As Integer)

			If (Me._ID <> value) Then

				Me.SendPropertyChanging()

				Me._ID = value

				Me.SendPropertyChanged("ID")

			End If

		End Set

	End Property

	<Column(Storage:="_Description", DbType:="NVarChar(250)")> _
	Public Property Description() As String
		Get

			Return Me._Description

		End Get

		Set(value As String)

			If (String.Equals(Me._Description, value) = false) Then

				Me.SendPropertyChanging()

				Me._Description = value

				Me.SendPropertyChanged("Description")

			End If

		End Set

	End Property

	''' <summary>
	''' This class declares the column as NVarChar(50), narrower than the 250 used for EntityCode in
	''' the other two classes.
	''' </summary>
	<Column(Storage:="_EntityCode", DbType:="NVarChar(50)")> _
	Public Property EntityCode() As String
		Get

			Return Me._EntityCode

		End Get

		Set(value As String)

			If (String.Equals(Me._EntityCode, value) = false) Then

				Me.SendPropertyChanging()

				Me._EntityCode = value

				Me.SendPropertyChanged("EntityCode")

			End If

		End Set

	End Property

	<Column(Storage:="_Modifier", DbType:="Int")> _
	Public Property Modifier() As Nullable(Of Integer)
		Get

			Return Me._Modifier

		End Get

		Set(value As Nullable(Of Integer))

			If (Me._Modifier.Equals(value) = false) Then

				Me.SendPropertyChanging()

				Me._Modifier = value

				Me.SendPropertyChanged("Modifier")

			End If

		End Set

	End Property

	<Column(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
	Public Property ModifiedDate() As String
		Get

			Return Me._ModifiedDate

		End Get

		Set(value As String)

			If (String.Equals(Me._ModifiedDate, value) = false) Then

				Me.SendPropertyChanging()

				Me._ModifiedDate = value

				Me.SendPropertyChanged("ModifiedDate")

			End If

		End Set

	End Property

	<Column(Storage:="_Creator", DbType:="Int")> _
	Public Property Creator() As Nullable(Of Integer)
		Get

			Return Me._Creator

		End Get

		Set(value As Nullable(Of Integer))

			If (Me._Creator.Equals(value) = false) Then

				Me.SendPropertyChanging()

				Me._Creator = value

				Me.SendPropertyChanged("Creator")

			End If

		End Set

	End Property

	<Column(Storage:="_CreatedDate", DbType:="NChar(10)")> _
	Public Property CreatedDate() As String
		Get

			Return Me._CreatedDate

		End Get

		Set(value As String)

			If (String.Equals(Me._CreatedDate, value) = false) Then

				Me.SendPropertyChanging()

				Me._CreatedDate = value

				Me.SendPropertyChanged("CreatedDate")

			End If

		End Set

	End Property

	<Column(Storage:="_MW_MemberCoreType", DbType:="SmallInt")> _
	Public Property MW_MemberCoreType() As Nullable(Of Short)
		Get

			Return Me._MW_MemberCoreType

		End Get

		Set(value As Nullable(Of Short))

			If (Me._MW_MemberCoreType.Equals(value) = false) Then

				' Once the parent object is loaded or assigned, changing only the key would make
				' the two disagree, so it throws. To change the parent, set MW_MemberCoreType1
				' instead, which updates this field too.
				If Me._MW_MemberCoreType1.HasLoadedOrAssignedValue Then

					Throw New ForeignKeyReferenceAlreadyHasValueException()

				End If

				Me.SendPropertyChanging()

				Me._MW_MemberCoreType = value

				Me.SendPropertyChanged("MW_MemberCoreType")

			End If

		End Set

	End Property

	<Association(Name:="BI_LicenseType_MemberCoreLicenseRequest", Storage:="_MemberCoreLicenseRequests", ThisKey:="ID", OtherKey:="BI_LicenseType")> _
	Public Property MemberCoreLicenseRequests() As EntitySet(Of MemberCoreLicenseRequest)
		Get

			Return Me._MemberCoreLicenseRequests

		End Get

		Set(value As EntitySet(Of MemberCoreLicenseRequest))

			Me._MemberCoreLicenseRequests.Assign(value)

		End Set

	End Property

	<Association(Name:="BI_LicenseType_MemberCoreLicense", Storage:="_MemberCoreLicenses", ThisKey:="ID", OtherKey:="BI_LicenseType")> _
	Public Property MemberCoreLicenses() As EntitySet(Of MemberCoreLicense)
		Get

			Return Me._MemberCoreLicenses

		End Get

		Set(value As EntitySet(Of MemberCoreLicense))

			Me._MemberCoreLicenses.Assign(value)

		End Set

	End Property

	<Association(Name:="MW_MemberCoreType_BI_LicenseType", Storage:="_MW_MemberCoreType1", ThisKey:="MW_MemberCoreType", OtherKey:="ID", IsForeignKey:=true)> _
	Public Property MW_MemberCoreType1() As MW_MemberCoreType
		Get

			Return Me._MW_MemberCoreType1.Entity

		End Get

		Set(value As MW_MemberCoreType)

			Dim previousValue As MW_MemberCoreType = Me._MW_MemberCoreType1.Entity

			' Proceeds when the parent differs or the reference was never loaded. Assigning
			' Nothing to an unloaded reference therefore still runs and clears the key.
			If ((Object.Equals(previousValue, value) = false) _
						OrElse (Me._MW_MemberCoreType1.HasLoadedOrAssignedValue = false)) Then

				Me.SendPropertyChanging()

				If (Not (previousValue) Is Nothing) Then

					' The reference is emptied before Remove. If Remove leads back into this
					' setter, previousValue then reads Nothing and the removal does not repeat.
					Me._MW_MemberCoreType1.Entity = Nothing

					previousValue.BI_LicenseTypes.Remove(Me)

				End If

				Me._MW_MemberCoreType1.Entity = value

				If (Not (value) Is Nothing) Then

					' Adds this row to the new parent's BI_LicenseTypes so both directions of the
					' link show the change before any save.
					value.BI_LicenseTypes.Add(Me)

					' Copies the parent's key into the column field. For example, a parent with ID
					' 3 makes MW_MemberCoreType equal 3 on the next save.
					Me._MW_MemberCoreType = CType(value.ID, Nullable(Of Short))

				Else

					' With no parent, the key is cleared so the row saves with a NULL
					' MW_MemberCoreType.
					Me._MW_MemberCoreType = Nothing

				End If

				' Only the reference property is reported as changed, even though the key field
				' changed as well.
				Me.SendPropertyChanged("MW_MemberCoreType1")

			End If

		End Set

	End Property


	Protected Overridable Sub SendPropertyChanging()

		If (Not (Me.PropertyChangingEvent) Is Nothing) Then

			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)

		End If

	End Sub


	Protected Overridable Sub SendPropertyChanged(propertyName As String)

		If (Not (Me.PropertyChangedEvent) Is Nothing) Then

			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))

		End If

	End Sub


	''' <summary>
	''' Links a request added to MemberCoreLicenseRequests back to this license type through its
	''' BI_LicenseType1 reference.
	''' </summary>
	Private Sub attach_MemberCoreLicenseRequests(entity As MemberCoreLicenseRequest)

		Me.SendPropertyChanging()

		entity.BI_LicenseType1 = Me

	End Sub


	''' <summary>
	''' Unlinks a request removed from the set by clearing its BI_LicenseType1 reference.
	''' </summary>
	Private Sub detach_MemberCoreLicenseRequests(entity As MemberCoreLicenseRequest)

		Me.SendPropertyChanging()

		entity.BI_LicenseType1 = Nothing

	End Sub


	''' <summary>
	''' Same linking as for requests, applied to MemberCoreLicense items added to
	''' MemberCoreLicenses.
	''' </summary>
	Private Sub attach_MemberCoreLicenses(entity As MemberCoreLicense)

		Me.SendPropertyChanging()

		entity.BI_LicenseType1 = Me

	End Sub


	''' <summary>
	''' Clears BI_LicenseType1 on a license removed from MemberCoreLicenses.
	''' </summary>
	Private Sub detach_MemberCoreLicenses(entity As MemberCoreLicense)

		Me.SendPropertyChanging()

		entity.BI_LicenseType1 = Nothing

	End Sub

	''' <summary>
	''' Per-class shared args with an empty name, reused by SendPropertyChanging.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

End Class


''' <summary>
''' Row class for dbo.BI_MassageGroup. It owns the MemberCoreMassages children through ID and points
''' to one MW_MassageType parent through the SmallInt key MW_MassageType.
''' </summary>
<Table(Name:="dbo.BI_MassageGroup")> _
Public Class BI_MassageGroup
	Implements INotifyPropertyChanging, INotifyPropertyChanged

	#Region "INotifyPropertyChanging Members"

	Public Event PropertyChanging As PropertyChangingEventHandler _
		Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	#End Region


	#Region "INotifyPropertyChanged Members"

	Public Event PropertyChanged As PropertyChangedEventHandler _
		Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	#End Region


	#Region "Private Members"

	Private _ID As Integer

	Private _Description As String

	Private _MW_MassageType As Nullable(Of Short)

	Private _EntityCode As String

	Private _MemberCoreMassages As EntitySet(Of MemberCoreMassage)

	''' <summary>
	''' Holds the parent object. It must agree with the key in _MW_MassageType, as in
	''' BI_LicenseType.
	''' </summary>
	Private _MW_MassageType1 As EntityRef(Of MW_MassageType)

	#End Region


	Public Sub New()

		Me._MemberCoreMassages = New EntitySet(Of MemberCoreMassage)(AddressOf Me.attach_MemberCoreMassages, AddressOf Me.detach_MemberCoreMassages)

		Me._MW_MassageType1 = New EntityRef(Of MW_MassageType)

	End Sub

	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
	Public Property ID() As Integer
		Get

			Return Me._ID

		End Get

		Set(value As Integer)

			If (Me._ID <> value) Then

				Me.SendPropertyChanging()

				Me._ID = value

				Me.SendPropertyChanged("ID")

			End If

		End Set

	End Property

	<Column(Storage:="_Description", DbType:="NVarChar(250)")> _
	Public Property Description() As String
		Get

			Return Me._Description

		End Get

		Set(value As String)

			If (String.Equals(Me._Description, value) = false) Then

				Me.SendPropertyChanging()

				Me._Description = value

				Me.SendPropertyChanged("Description")

			End If

		End Set

	End Property

	<Column(Storage:="_MW_MassageType", DbType:="SmallInt")> _
	Public Property MW_MassageType() As Nullable(Of Short)
		Get

			Return Me._MW_MassageType

		End Get

		Set(value As Nullable(Of Short))

			If (Me._MW_MassageType.Equals(value) = false) Then

				' Rejects a direct key change once the parent reference is loaded or assigned. Use
				' MW_MassageType1 to move the group to another type.
				If Me._MW_MassageType1.HasLoadedOrAssignedValue Then

					Throw New ForeignKeyReferenceAlreadyHasValueException()

				End If

				Me.SendPropertyChanging()

				Me._MW_MassageType = value

				Me.SendPropertyChanged("MW_MassageType")

			End If

		End Set

	End Property

	<Column(Storage:="_EntityCode", DbType:="NVarChar(250)")> _
	Public Property EntityCode() As String
		Get

			Return Me._EntityCode

		End Get

		Set(value As String)

			If (String.Equals(Me._EntityCode, value) = false) Then

				Me.SendPropertyChanging()

				Me._EntityCode = value

				Me.SendPropertyChanged("EntityCode")

			End If

		End Set

	End Property

	<Association(Name:="BI_MassageGroup_MemberCoreMassage", Storage:="_MemberCoreMassages", ThisKey:="ID", OtherKey:="BI_MassageGroup")> _
	Public Property MemberCoreMassages() As EntitySet(Of MemberCoreMassage)
		Get

			Return Me._MemberCoreMassages

		End Get

		Set(value As EntitySet(Of MemberCoreMassage))

			Me._MemberCoreMassages.Assign(value)

		End Set

	End Property

	<Association(Name:="MW_MassageType_BI_MassageGroup", Storage:="_MW_MassageType1", ThisKey:="MW_MassageType", OtherKey:="ID", IsForeignKey:=true)> _
	Public Property MW_MassageType1() As MW_MassageType
		Get

			Return Me._MW_MassageType1.Entity

		End Get

		Set(value As MW_MassageType)

			Dim previousValue As MW_MassageType = Me._MW_MassageType1.Entity

			' Runs when the parent changes, or when the reference was never loaded, even if the
			' value is the same.
			If ((Object.Equals(previousValue, value) = false) _
						OrElse (Me._MW_MassageType1.HasLoadedOrAssignedValue = false)) Then

				Me.SendPropertyChanging()

				If (Not (previousValue) Is Nothing) Then

					' The reference is emptied before leaving the old parent's BI_MassageGroups,
					' so a reentrant call sees no previous value.
					Me._MW_MassageType1.Entity = Nothing

					previousValue.BI_MassageGroups.Remove(Me)

				End If

				Me._MW_MassageType1.Entity = value

				If (Not (value) Is Nothing) Then

					' Joins the new parent's collection, then takes its ID as the key. For
					' example, a parent with ID 2 sets MW_MassageType to 2.
					value.BI_MassageGroups.Add(Me)

					Me._MW_MassageType = CType(value.ID, Nullable(Of Short))

				Else

					' Clearing the parent also clears the key, so the group saves with a NULL
					' type.
					Me._MW_MassageType = Nothing

				End If

				Me.SendPropertyChanged("MW_MassageType1")

			End If

		End Set

	End Property


	Protected Overridable Sub SendPropertyChanging()

		If (Not (Me.PropertyChangingEvent) Is Nothing) Then

			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)

		End If

	End Sub


	Protected Overridable Sub SendPropertyChanged(propertyName As String)

		If (Not (Me.PropertyChangedEvent) Is Nothing) Then

			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))

		End If

	End Sub


	''' <summary>
	''' Raises this row's changing event, then points the added massage's BI_MassageGroup1 at this
	''' group.
	''' </summary>
	Private Sub attach_MemberCoreMassages(entity As MemberCoreMassage)

		Me.SendPropertyChanging()

		entity.BI_MassageGroup1 = Me

	End Sub


	''' <summary>
	''' Clears BI_MassageGroup1 on a massage removed from the set.
	''' </summary>
	Private Sub detach_MemberCoreMassages(entity As MemberCoreMassage)

		Me.SendPropertyChanging()

		entity.BI_MassageGroup1 = Nothing

	End Sub

	''' <summary>
	''' Reused empty-name args for every changing notification in this class.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

End Class
