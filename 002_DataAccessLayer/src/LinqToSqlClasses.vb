' Entity classes for LINQ to SQL, one per mapped table: UserLogin, BI_DisjunctionSanadType and
' BI_DisjunctionTarrif. Each property setter compares the new value with the stored field and
' returns early when they match. Otherwise it raises PropertyChanging before the write and
' PropertyChanged with the property name after it, so a DataContext can track the change. A
' foreign key is held twice, as a scalar column field and as an EntityRef to the parent entity,
' and the reference setter keeps the two in step and moves the object between the parents' child
' collections. One-to-many EntitySets are built with attach and detach callbacks that set the
' back-reference on each child added or removed.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping



''' <summary>
''' UserLogin has no associations, and its key is generated by the database on insert.
''' </summary>
<Table(Name:="dbo.UserLogin")>  _
Public Class UserLogin
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Decimal matches the Decimal(36,0) identity column.
	''' </summary>
	Private _ID As Decimal
	
	Private _FullName As String
	
	Private _IP As String
	
	Private _LoginDataAndTime As String
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Shared by every instance of this class; the empty property name signals that some property
	''' is about to change, without naming which one.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' With AutoSync.OnInsert, the identity generated by the database is read back into _ID after
	''' an insert. Storage names the field that LINQ to SQL writes directly when it loads values, so
	''' loading does not run this setter or raise events.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Assigning the value already held raises no events, so the change tracker does not
			' see a change.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_FullName", DbType:="NVarChar(250)")>  _
	Public Property FullName() As String
		Get
			Return Me._FullName
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side: Nothing compared with
			' Nothing is equal, but Nothing compared with "" is not, so that assignment raises
			' events.
			If (String.Equals(Me._FullName, value) = false) Then
				Me.SendPropertyChanging
				Me._FullName = value
				Me.SendPropertyChanged("FullName")
			End If
		End Set
	End Property
	
	<Column(Storage:="_IP", DbType:="NVarChar(250)")>  _
	Public Property IP() As String
		Get
			Return Me._IP
		End Get
		Set
			If (String.Equals(Me._IP, value) = false) Then
				Me.SendPropertyChanging
				Me._IP = value
				Me.SendPropertyChanged("IP")
			End If
		End Set
	End Property
	
	<Column(Storage:="_LoginDataAndTime", DbType:="NVarChar(250)")>  _
	Public Property LoginDataAndTime() As String 
		Get
			Return Me._LoginDataAndTime
		End Get
		Set
			If (String.Equals(Me._LoginDataAndTime, value) = false) Then
				Me.SendPropertyChanging
				Me._LoginDataAndTime = value
				Me.SendPropertyChanged("LoginDataAndTime")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Called before a field is written, so listeners such as the change tracker can act while the
	''' old value is still in place; it reuses the shared empty-name args.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging() 
		' PropertyChangingEvent is the hidden backing delegate of the event and stays Nothing
		' until a handler subscribes.
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Called after the field is written, with a new args object that carries the changed
	''' property's name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String) 
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' Maps a table in the disjunction schema. It is the parent of DisjunctionMemberCoreSanad rows and
''' the child of one MW_MemberSanadValue.
''' </summary>
<Table(Name:="disjunction.BI_DisjunctionSanadType")>  _
Public Class BI_DisjunctionSanadType
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _EntityCode As String
	
	''' <summary>
	''' Raw foreign key column, paired with _MW_MemberSanadValue1 below; the reference setter
	''' overwrites this field directly to keep the two consistent.
	''' </summary>
	Private _MW_MemberSanadValue As Nullable(Of Short)
	
	Private _Comment As String
	
	Private _Modifier As Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _DisjunctionMemberCoreSanads As EntitySet(Of DisjunctionMemberCoreSanad)
	
	Private _MW_MemberSanadValue1 As EntityRef(Of MW_MemberSanadValue)
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Public Sub New()
		MyBase.New
		' The callbacks run when an item is added to or removed from the set, so the child's
		' back-reference follows its membership in this collection.
		Me._DisjunctionMemberCoreSanads = New EntitySet(Of DisjunctionMemberCoreSanad)(AddressOf Me.attach_DisjunctionMemberCoreSanads, AddressOf Me.detach_DisjunctionMemberCoreSanads)
		' A new EntityRef reports HasLoadedOrAssignedValue as False until the parent is loaded or
		' assigned.
		Me._MW_MemberSanadValue1 = New EntityRef(Of MW_MemberSanadValue)
	End Sub
	
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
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
	
	<Column(Storage:="_EntityCode", DbType:="NVarChar(250)")>  _
	Public Property EntityCode() As String
		Get
			Return Me._EntityCode
		End Get
		Set
			If (String.Equals(Me._EntityCode, value) = false) Then
				Me.SendPropertyChanging
				Me._EntityCode = value
				Me.SendPropertyChanged("EntityCode")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_MemberSanadValue", DbType:="SmallInt")>  _
	Public Property MW_MemberSanadValue() As Nullable(Of Short)
		Get
			Return Me._MW_MemberSanadValue
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal, while 3 compared with Nothing is
			' unequal.
			If (Me._MW_MemberSanadValue.Equals(value) = false) Then
				' Once the parent entity has been loaded or assigned, changing only the raw key
				' would put it out of step with the reference, so the change is refused. Change
				' the parent through MW_MemberSanadValue1 instead.
				If Me._MW_MemberSanadValue1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_MemberSanadValue = value
				Me.SendPropertyChanged("MW_MemberSanadValue")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Comment", DbType:="NVarChar(2500)")>  _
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
	
	<Column(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As Nullable(Of Integer)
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
	''' NChar(10) is fixed width, so a shorter string comes back from the database padded with
	''' trailing spaces, and it then compares unequal to the unpadded text.
	''' </summary>
	<Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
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
	
	<Column(Storage:="_Creator", DbType:="Int")>  _
	Public Property Creator() As Nullable(Of Integer)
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
	
	<Column(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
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
	
	''' <summary>
	''' ThisKey ID is matched against each child's BI_DisjunctionSanadType column.
	''' </summary>
	<Association(Name:="BI_DisjunctionSanadType_DisjunctionMemberCoreSanad", Storage:="_DisjunctionMemberCoreSanads", ThisKey:="ID", OtherKey:="BI_DisjunctionSanadType")>  _
	Public Property DisjunctionMemberCoreSanads() As EntitySet(Of DisjunctionMemberCoreSanad)
		Get
			Return Me._DisjunctionMemberCoreSanads
		End Get
		Set
			' Assign copies the given items into the existing set rather than replacing the field,
			' so the set built in the constructor, with its callbacks, stays in place.
			Me._DisjunctionMemberCoreSanads.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' IsForeignKey marks this side as the one holding the key column, MW_MemberSanadValue, which
	''' matches the parent's ID.
	''' </summary>
	<Association(Name:="MW_MemberSanadValue_BI_DisjunctionSanadType", Storage:="_MW_MemberSanadValue1", ThisKey:="MW_MemberSanadValue", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberSanadValue1() As MW_MemberSanadValue
		Get
			Return Me._MW_MemberSanadValue1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberSanadValue = Me._MW_MemberSanadValue1.Entity
			' The OrElse lets the first assignment go through even when it equals the current
			' Entity, for example Nothing onto an unloaded reference, so that the reference
			' becomes marked as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberSanadValue1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' Leave the old parent first. Entity is cleared before Remove, so any re-entrant
				' set of this property during the removal finds Nothing already assigned and
				' changes nothing.
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_MemberSanadValue1.Entity = Nothing
					previousValue.BI_DisjunctionSanadTypes.Remove(Me)
				End If
				' Entity is set before Add for the same reason: a re-entrant assignment of the
				' same parent during Add falls through the equality check.
				Me._MW_MemberSanadValue1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_DisjunctionSanadTypes.Add(Me)
					' The key is copied into the field rather than through the MW_MemberSanadValue
					' property, which would throw now that the reference is assigned. For example,
					' a parent with ID 7 leaves _MW_MemberSanadValue at 7, and assigning Nothing
					' clears the key to Nothing.
					Me._MW_MemberSanadValue = value.ID
				Else
					Me._MW_MemberSanadValue = Nothing
				End If
				' Only the reference property is reported as changed, even though the scalar key
				' field changed too.
				Me.SendPropertyChanged("MW_MemberSanadValue1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern as in UserLogin: no-op when nothing is subscribed, and the shared empty-name
	''' args are reused.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging() 
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String) 
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Run by the EntitySet when a child is added. It raises this parent's changing event, then
	''' points the child's BI_DisjunctionSanadType1 at this object.
	''' </summary>
	Private Sub attach_DisjunctionMemberCoreSanads(ByVal entity As DisjunctionMemberCoreSanad)
		Me.SendPropertyChanging
		entity.BI_DisjunctionSanadType1 = Me
	End Sub
	
	''' <summary>
	''' Run on removal. It clears the child's back-reference so that the child no longer names this
	''' parent.
	''' </summary>
	Private Sub detach_DisjunctionMemberCoreSanads(ByVal entity As DisjunctionMemberCoreSanad)
		Me.SendPropertyChanging
		entity.BI_DisjunctionSanadType1 = Nothing
	End Sub
End Class

''' <summary>
''' Tariff row in the disjunction schema. It is the parent of DisjunctionCore rows and the child of
''' one MW_BaseGroupProjectType, linked through the same paired key and reference as above.
''' </summary>
<Table(Name:="disjunction.BI_DisjunctionTarrif")>  _
Public Class BI_DisjunctionTarrif
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private _ID As Integer
	
	''' <summary>
	''' The nullable integer fields map nullable Int columns, and Nothing is stored as NULL.
	''' </summary>
	Private _MinMetraj As Nullable(Of Integer)
	
	Private _MaxMetraj As Nullable(Of Integer)
	
	Private _MW_BaseGroupProjectType As Nullable(Of Short)
	
	Private _YearTarrif As Nullable(Of Integer)
	
	Private _PriceValue As Nullable(Of Integer)
	
	Private _Modifier As Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _FixCoff As Nullable(Of Integer)
	
	Private _Coff As Nullable(Of Integer)
	
	Private _DisjunctionCores As EntitySet(Of DisjunctionCore)
	
	Private _MW_BaseGroupProjectType1 As EntityRef(Of MW_BaseGroupProjectType)
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Public Sub New()
		MyBase.New
		' Same wiring as in BI_DisjunctionSanadType: adding or removing a DisjunctionCore sets or
		' clears its BI_DisjunctionTarrif1.
		Me._DisjunctionCores = New EntitySet(Of DisjunctionCore)(AddressOf Me.attach_DisjunctionCores, AddressOf Me.detach_DisjunctionCores)
		Me._MW_BaseGroupProjectType1 = New EntityRef(Of MW_BaseGroupProjectType)
	End Sub
	
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Column(Storage:="_MinMetraj", DbType:="Int")>  _
	Public Property MinMetraj() As Nullable(Of Integer)
		Get
			Return Me._MinMetraj
		End Get
		Set
			If (Me._MinMetraj.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MinMetraj = value
				Me.SendPropertyChanged("MinMetraj")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MaxMetraj", DbType:="Int")>  _
	Public Property MaxMetraj() As Nullable(Of Integer)
		Get
			Return Me._MaxMetraj
		End Get
		Set
			If (Me._MaxMetraj.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MaxMetraj = value
				Me.SendPropertyChanged("MaxMetraj")
			End If
		End Set
	End Property
	
	''' <summary>
	''' SmallInt foreign key held as Nullable(Of Short), kept in step with
	''' _MW_BaseGroupProjectType1.
	''' </summary>
	<Column(Storage:="_MW_BaseGroupProjectType", DbType:="SmallInt")>  _
	Public Property MW_BaseGroupProjectType() As Nullable(Of Short)
		Get
			Return Me._MW_BaseGroupProjectType
		End Get
		Set
			If (Me._MW_BaseGroupProjectType.Equals(value) = false) Then
				' Throws once the parent reference is loaded or assigned. After that, only
				' MW_BaseGroupProjectType1 may change the link.
				If Me._MW_BaseGroupProjectType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_BaseGroupProjectType = value
				Me.SendPropertyChanged("MW_BaseGroupProjectType")
			End If
		End Set
	End Property
	
	<Column(Storage:="_YearTarrif", DbType:="Int")>  _
	Public Property YearTarrif() As Nullable(Of Integer)
		Get
			Return Me._YearTarrif
		End Get
		Set
			If (Me._YearTarrif.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._YearTarrif = value
				Me.SendPropertyChanged("YearTarrif")
			End If
		End Set
	End Property
	
	<Column(Storage:="_PriceValue", DbType:="Int")>  _
	Public Property PriceValue() As Nullable(Of Integer)
		Get
			Return Me._PriceValue
		End Get
		Set
			If (Me._PriceValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PriceValue = value
				Me.SendPropertyChanged("PriceValue")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As Nullable(Of Integer)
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
	
	<Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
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
	
	<Column(Storage:="_Creator", DbType:="Int")>  _
	Public Property Creator() As Nullable(Of Integer)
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
	
	<Column(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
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
	
	<Column(Storage:="_FixCoff", DbType:="Int")>  _
	Public Property FixCoff() As Nullable(Of Integer)
		Get
			Return Me._FixCoff
		End Get
		Set
			If (Me._FixCoff.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._FixCoff = value
				Me.SendPropertyChanged("FixCoff")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Coff", DbType:="Int")>  _
	Public Property Coff() As Nullable(Of Integer)
		Get
			Return Me._Coff
		End Get
		Set
			If (Me._Coff.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Coff = value
				Me.SendPropertyChanged("Coff")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Children are matched where their BI_DisjunctionTarrif column equals this ID. The setter
	''' replaces the set's contents through Assign and keeps the same instance.
	''' </summary>
	<Association(Name:="BI_DisjunctionTarrif_DisjunctionCore", Storage:="_DisjunctionCores", ThisKey:="ID", OtherKey:="BI_DisjunctionTarrif")>  _
	Public Property DisjunctionCores() As EntitySet(Of DisjunctionCore)
		Get
			Return Me._DisjunctionCores
		End Get
		Set
			Me._DisjunctionCores.Assign(value)
		End Set
	End Property
	
	<Association(Name:="MW_BaseGroupProjectType_BI_DisjunctionTarrif", Storage:="_MW_BaseGroupProjectType1", ThisKey:="MW_BaseGroupProjectType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_BaseGroupProjectType1() As MW_BaseGroupProjectType
		Get
			Return Me._MW_BaseGroupProjectType1.Entity
		End Get
		Set
			Dim previousValue As MW_BaseGroupProjectType = Me._MW_BaseGroupProjectType1.Entity
			' Enters when the parent differs, or on the first assignment while nothing is loaded
			' yet.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_BaseGroupProjectType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' Clear the reference before removing from the old parent's BI_DisjunctionTarrifs,
				' so a re-entrant set during Remove sees no change.
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_BaseGroupProjectType1.Entity = Nothing
					previousValue.BI_DisjunctionTarrifs.Remove(Me)
				End If
				Me._MW_BaseGroupProjectType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_DisjunctionTarrifs.Add(Me)
					' Copies the parent's ID into the field directly, bypassing the throwing key
					' setter. For example, a parent with ID 4 sets _MW_BaseGroupProjectType to 4,
					' and Nothing resets it to Nothing.
					Me._MW_BaseGroupProjectType = value.ID
				Else
					Me._MW_BaseGroupProjectType = Nothing
				End If
				Me.SendPropertyChanged("MW_BaseGroupProjectType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Raised before every field write in this class and by both collection callbacks below.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging() 
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String) 
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Called when a DisjunctionCore is added to DisjunctionCores, to point it at this tariff.
	''' </summary>
	Private Sub attach_DisjunctionCores(ByVal entity As DisjunctionCore)
		Me.SendPropertyChanging
		entity.BI_DisjunctionTarrif1 = Me
	End Sub
	
	''' <summary>
	''' Called on removal, to detach the DisjunctionCore from this tariff.
	''' </summary>
	Private Sub detach_DisjunctionCores(ByVal entity As DisjunctionCore)
		Me.SendPropertyChanging
		entity.BI_DisjunctionTarrif1 = Nothing
	End Sub
End Class
