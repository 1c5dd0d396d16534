' Maps two database tables to LINQ to SQL entity classes that track their own changes. Each class
' holds plain column values plus three foreign-key columns that point at parent entities. Every
' setter raises PropertyChanging before a write and PropertyChanged after it, and skips both when
' the value is unchanged, so a DataContext can detect edits. Each foreign key appears twice: as a
' raw key property and as an entity-reference property. The reference setter keeps the raw key in
' step and moves the row between the parents' child collections, while the raw key setter throws
' once the reference has been loaded or assigned. The two classes have the same shape and differ
' only in the second parent type and the child collection name used on each parent.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' The DataContext reads the Table, Column and Association attributes in this class to build SQL
''' for dbo.PersonelAgentESRegion, so renaming a property or storage field must be matched in its
''' attribute.
''' </summary>
<Table([Name]:="dbo.PersonelAgentESRegion")> _
Public Class PersonelAgentESRegion
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	#Region "Private Fields"
	
	''' <summary>
	''' A single shared instance with an empty property name serves every PropertyChanging raise,
	''' which avoids allocating per write; listeners therefore cannot tell from it which property is
	''' about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	Private _ID as Decimal
	Private _PersonelAgent as System.Nullable(Of Decimal)
	Private _BI_EsRegion as System.Nullable(Of Integer)
	Private _Modifier as System.Nullable(Of Integer)
	Private _ModifiedDate as String
	Private _Creator as System.Nullable(Of Integer)
	Private _CreatedDate as String
	Private _MW_Validation as System.Nullable(Of Int16)
	Private _Comment as String
	''' <summary>
	''' These EntityRef fields hold the parent objects for the three foreign-key columns; the
	''' trailing 1 separates reference storage from the raw key field of the same name.
	''' </summary>
	Private _MW_Validation1 As EntityRef(Of MW_Validation)
	Private _BI_EsRegion1 As EntityRef(Of BI_EsRegion)
	Private _PersonelAgent1 As EntityRef(Of PersonelAgent)
	#End Region
	
	
	''' <summary>
	''' Resetting each EntityRef to its default leaves it with no loaded or assigned value, which is
	''' what lets the raw key setters work until a parent object is attached.
	''' </summary>
	Public Sub New()
		Me._MW_Validation1 = CType(Nothing,EntityRef(Of MW_Validation))
		Me._BI_EsRegion1 = CType(Nothing,EntityRef(Of BI_EsRegion))
		Me._PersonelAgent1 = CType(Nothing,EntityRef(Of PersonelAgent))
	End Sub
	
	#Region "Columns"
	
	''' <summary>
	''' The database generates this identity value; AutoSync.OnInsert copies it back into _ID after
	''' an insert is submitted, so a new row reads 0 until then.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
	Public Property ID as Decimal
		Get
			Return Me._ID
		End Get
		Set
			If (Me._ID <> value) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_PersonelAgent", DbType:="Decimal(18,0)")> _
	Public Property PersonelAgent as System.Nullable(Of Decimal)
		Get
			Return Me._PersonelAgent
		End Get
		Set
			' Nullable Equals treats two empty values as equal, so setting Nothing over Nothing
			' raises no events, while Nothing to 5 or 5 to 7 counts as a change.
			If (Not Me._PersonelAgent.Equals(value)) Then
				' Once the PersonelAgent1 reference is loaded or assigned, the raw key is locked;
				' change the parent through PersonelAgent1 instead, which also rewrites this key.
				If (Me._PersonelAgent1.HasLoadedOrAssignedValue) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				' PropertyChanging must fire before the field is overwritten, so a change tracker
				' can still see the original value.
				Me.SendPropertyChanging
				Me._PersonelAgent = value
				Me.SendPropertyChanged("PersonelAgent")
			End If
		End Set
	End Property
	
	<Column(Storage:="_BI_EsRegion", DbType:="Int")> _
	Public Property BI_EsRegion as System.Nullable(Of Integer)
		Get
			Return Me._BI_EsRegion
		End Get
		Set
			If (Not Me._BI_EsRegion.Equals(value)) Then
				' This follows the same lock as PersonelAgent: after BI_EsRegion1 is loaded or
				' assigned, any different key value throws instead of leaving key and reference
				' out of step.
				If (Me._BI_EsRegion1.HasLoadedOrAssignedValue) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_EsRegion = value
				Me.SendPropertyChanged("BI_EsRegion")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Modifier", DbType:="Int")> _
	Public Property Modifier as System.Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			If (Not Me._Modifier.Equals(value)) Then
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Dates are stored as text in a fixed-length NChar(10) column, so a shorter string may read
	''' back padded with trailing spaces and then compare unequal to what was set.
	''' </summary>
	<Column(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
	Public Property ModifiedDate as String
		Get
			Return Me._ModifiedDate
		End Get
		Set
			' Shared String.Equals accepts Nothing on either side; Nothing and an empty string
			' count as different, so switching between them raises both events.
			If (String.Equals(Me._ModifiedDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ModifiedDate = value
				Me.SendPropertyChanged("ModifiedDate")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Creator", DbType:="Int")> _
	Public Property Creator as System.Nullable(Of Integer)
		Get
			Return Me._Creator
		End Get
		Set
			If (Not Me._Creator.Equals(value)) Then
				Me.SendPropertyChanging
				Me._Creator = value
				Me.SendPropertyChanged("Creator")
			End If
		End Set
	End Property
	
	<Column(Storage:="_CreatedDate", DbType:="NChar(10)")> _
	Public Property CreatedDate as String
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
	
	<Column(Storage:="_MW_Validation", DbType:="SmallInt")> _
	Public Property MW_Validation as System.Nullable(Of Int16)
		Get
			Return Me._MW_Validation
		End Get
		Set
			If (Not Me._MW_Validation.Equals(value)) Then
				If (Me._MW_Validation1.HasLoadedOrAssignedValue) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_Validation = value
				Me.SendPropertyChanged("MW_Validation")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The setter does not check the length against the 2500-character limit in DbType.
	''' </summary>
	<Column(Storage:="_Comment", DbType:="NVarChar(2500)")> _
	Public Property Comment as String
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
	
	#End Region
	
	#Region "Children"
	
	''' <summary>
	''' ThisKey ties the MW_Validation column to the parent's ID, and IsForeignKey marks this class
	''' as the child side of the relation.
	''' </summary>
	<Association([Name]:="MW_Validation_PersonelAgentESRegion", Storage:="_MW_Validation1", ThisKey:="MW_Validation", OtherKey:="ID", IsForeignKey:=true)> _
	Public Property MW_Validation1 As MW_Validation
		Get
			Return Me._MW_Validation1.Entity
		End Get
		Set
			' The old parent is captured first so it can be detached after the reference is
			' replaced.
			Dim previousValue As MW_Validation = Me._MW_Validation1.Entity
			' The body runs for a different parent, or for any assignment while the reference has
			' never been loaded or assigned; for example, setting Nothing on a new row still
			' proceeds, marks the reference as assigned and clears _MW_Validation.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is cleared before Remove, so any callback from the parent's
					' collection into this setter finds no previous parent left to detach.
					Me._MW_Validation1.Entity = Nothing
					previousValue.PersonelAgentESRegions.Remove(Me)
				End If
				Me._MW_Validation1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					' Joining the new parent's collection keeps both sides consistent. The
					' parent's ID is then written straight into the backing field, bypassing the
					' key setter and its exception; a parent with ID 3 sets _MW_Validation to 3.
					value.PersonelAgentESRegions.Add(Me)
					Me._MW_Validation = value.ID
				Else
					' Detaching the parent also empties the raw key, so the row is saved with no
					' MW_Validation reference.
					Me._MW_Validation = Nothing
				End If
				' Only the reference property's name is announced here, not the raw key column
				' that changed with it.
				Me.SendPropertyChanged("MW_Validation1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' This works like MW_Validation1: assigning a region moves the row into that region's
	''' PersonelAgentESRegions collection and copies its ID into _BI_EsRegion.
	''' </summary>
	<Association([Name]:="BI_EsRegion_PersonelAgentESRegion", Storage:="_BI_EsRegion1", ThisKey:="BI_EsRegion", OtherKey:="ID", IsForeignKey:=true)> _
	Public Property BI_EsRegion1 As BI_EsRegion
		Get
			Return Me._BI_EsRegion1.Entity
		End Get
		Set
			Dim previousValue As BI_EsRegion = Me._BI_EsRegion1.Entity
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._BI_EsRegion1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_EsRegion1.Entity = Nothing
					previousValue.PersonelAgentESRegions.Remove(Me)
				End If
				Me._BI_EsRegion1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.PersonelAgentESRegions.Add(Me)
					Me._BI_EsRegion = value.ID
				Else
					Me._BI_EsRegion = Nothing
				End If
				Me.SendPropertyChanged("BI_EsRegion1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Assigning an agent here is the only way to change the agent link after it has loaded,
	''' because the raw PersonelAgent setter throws from that point on.
	''' </summary>
	<Association([Name]:="PersonelAgent_PersonelAgentESRegion", Storage:="_PersonelAgent1", ThisKey:="PersonelAgent", OtherKey:="ID", IsForeignKey:=true)> _
	Public Property PersonelAgent1 As PersonelAgent
		Get
			Return Me._PersonelAgent1.Entity
		End Get
		Set
			Dim previousValue As PersonelAgent = Me._PersonelAgent1.Entity
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._PersonelAgent1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._PersonelAgent1.Entity = Nothing
					previousValue.PersonelAgentESRegions.Remove(Me)
				End If
				Me._PersonelAgent1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.PersonelAgentESRegions.Add(Me)
					Me._PersonelAgent = value.ID
				Else
					Me._PersonelAgent = Nothing
				End If
				Me.SendPropertyChanged("PersonelAgent1")
			End If
		End Set
	End Property
	
	#End Region
	
	#Region "Events"
	
	''' <summary>
	''' Overridable so a derived class can add behaviour to every write; nothing is raised while no
	''' handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' A new argument object is built for each call so listeners receive the exact property name
	''' passed by the setter.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	#End Region
	
	''' <summary>
	''' The DataContext subscribes to this event to learn that the entity is about to change.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
End Class

''' <summary>
''' This class follows the same pattern as PersonelAgentESRegion, with BI_BaseFormTemplateGroup as
''' the second parent and PersonelAgentBaseFormTemplateReports as the child collection on every
''' parent.
''' </summary>
<Table([Name]:="dbo.PersonelAgentBaseFormTemplateReport")> _
Public Class PersonelAgentBaseFormTemplateReport
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	#Region "Private Fields"
	
	''' <summary>
	''' This is the same shared empty-name argument, reused for every PropertyChanging raise in this
	''' class.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	Private _ID as Decimal
	Private _PersonelAgent as System.Nullable(Of Decimal)
	Private _BI_BaseFormTemplateGroup as System.Nullable(Of Integer)
	Private _Modifier as System.Nullable(Of Integer)
	Private _ModifiedDate as String
	Private _Creator as System.Nullable(Of Integer)
	Private _CreatedDate as String
	Private _MW_Validation as System.Nullable(Of Int16)
	Private _Comment as String
	Private _BI_BaseFormTemplateGroup1 As EntityRef(Of BI_BaseFormTemplateGroup)
	Private _MW_Validation1 As EntityRef(Of MW_Validation)
	Private _PersonelAgent1 As EntityRef(Of PersonelAgent)
	#End Region
	
	
	Public Sub New()
		Me._BI_BaseFormTemplateGroup1 = CType(Nothing,EntityRef(Of BI_BaseFormTemplateGroup))
		Me._MW_Validation1 = CType(Nothing,EntityRef(Of MW_Validation))
		Me._PersonelAgent1 = CType(Nothing,EntityRef(Of PersonelAgent))
	End Sub
	
	#Region "Columns"
	
	''' <summary>
	''' The ID stays 0 until the insert is submitted and AutoSync copies back the identity generated
	''' by the database.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
	Public Property ID as Decimal
		Get
			Return Me._ID
		End Get
		Set
			If (Me._ID <> value) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_PersonelAgent", DbType:="Decimal(18,0)")> _
	Public Property PersonelAgent as System.Nullable(Of Decimal)
		Get
			Return Me._PersonelAgent
		End Get
		Set
			If (Not Me._PersonelAgent.Equals(value)) Then
				' The key is locked once PersonelAgent1 holds a loaded or assigned parent, so
				' edits must go through that reference.
				If (Me._PersonelAgent1.HasLoadedOrAssignedValue) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._PersonelAgent = value
				Me.SendPropertyChanged("PersonelAgent")
			End If
		End Set
	End Property
	
	<Column(Storage:="_BI_BaseFormTemplateGroup", DbType:="Int")> _
	Public Property BI_BaseFormTemplateGroup as System.Nullable(Of Integer)
		Get
			Return Me._BI_BaseFormTemplateGroup
		End Get
		Set
			If (Not Me._BI_BaseFormTemplateGroup.Equals(value)) Then
				' The same lock applies here: after BI_BaseFormTemplateGroup1 is loaded or
				' assigned, setting a different group key throws
				' ForeignKeyReferenceAlreadyHasValueException.
				If (Me._BI_BaseFormTemplateGroup1.HasLoadedOrAssignedValue) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_BaseFormTemplateGroup = value
				Me.SendPropertyChanged("BI_BaseFormTemplateGroup")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Modifier", DbType:="Int")> _
	Public Property Modifier as System.Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			If (Not Me._Modifier.Equals(value)) Then
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
			End If
		End Set
	End Property
	
	<Column(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
	Public Property ModifiedDate as String
		Get
			Return Me._ModifiedDate
		End Get
		Set
			' Nothing and an empty string are treated as different values here, as in the first
			' class.
			If (String.Equals(Me._ModifiedDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ModifiedDate = value
				Me.SendPropertyChanged("ModifiedDate")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Creator", DbType:="Int")> _
	Public Property Creator as System.Nullable(Of Integer)
		Get
			Return Me._Creator
		End Get
		Set
			If (Not Me._Creator.Equals(value)) Then
				Me.SendPropertyChanging
				Me._Creator = value
				Me.SendPropertyChanged("Creator")
			End If
		End Set
	End Property
	
	<Column(Storage:="_CreatedDate", DbType:="NChar(10)")> _
	Public Property CreatedDate as String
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
	
	<Column(Storage:="_MW_Validation", DbType:="SmallInt")> _
	Public Property MW_Validation as System.Nullable(Of Int16)
		Get
			Return Me._MW_Validation
		End Get
		Set
			If (Not Me._MW_Validation.Equals(value)) Then
				If (Me._MW_Validation1.HasLoadedOrAssignedValue) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_Validation = value
				Me.SendPropertyChanged("MW_Validation")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The 2500-character limit in DbType is not enforced by this setter.
	''' </summary>
	<Column(Storage:="_Comment", DbType:="NVarChar(2500)")> _
	Public Property Comment as String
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
	
	#End Region
	
	#Region "Children"
	
	''' <summary>
	''' The group column maps to the parent group's ID, and this side is the foreign-key holder.
	''' </summary>
	<Association([Name]:="BI_BaseFormTemplateGroup_PersonelAgentBaseFormTemplateReport", Storage:="_BI_BaseFormTemplateGroup1", ThisKey:="BI_BaseFormTemplateGroup", OtherKey:="ID", IsForeignKey:=true)> _
	Public Property BI_BaseFormTemplateGroup1 As BI_BaseFormTemplateGroup
		Get
			Return Me._BI_BaseFormTemplateGroup1.Entity
		End Get
		Set
			Dim previousValue As BI_BaseFormTemplateGroup = Me._BI_BaseFormTemplateGroup1.Entity
			' A repeated assignment of the same group is ignored once the reference has been
			' loaded or assigned; before that, even the same value or Nothing runs the body.
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._BI_BaseFormTemplateGroup1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' Clearing the reference before removal keeps any re-entrant call from
					' detaching the old group twice.
					Me._BI_BaseFormTemplateGroup1.Entity = Nothing
					previousValue.PersonelAgentBaseFormTemplateReports.Remove(Me)
				End If
				Me._BI_BaseFormTemplateGroup1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					' Adding the row to the new group's collection and copying the group's ID
					' keeps the object link and the saved key in agreement.
					value.PersonelAgentBaseFormTemplateReports.Add(Me)
					Me._BI_BaseFormTemplateGroup = value.ID
				Else
					Me._BI_BaseFormTemplateGroup = Nothing
				End If
				Me.SendPropertyChanged("BI_BaseFormTemplateGroup1")
			End If
		End Set
	End Property
	
	<Association([Name]:="MW_Validation_PersonelAgentBaseFormTemplateReport", Storage:="_MW_Validation1", ThisKey:="MW_Validation", OtherKey:="ID", IsForeignKey:=true)> _
	Public Property MW_Validation1 As MW_Validation
		Get
			Return Me._MW_Validation1.Entity
		End Get
		Set
			Dim previousValue As MW_Validation = Me._MW_Validation1.Entity
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_Validation1.Entity = Nothing
					previousValue.PersonelAgentBaseFormTemplateReports.Remove(Me)
				End If
				Me._MW_Validation1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.PersonelAgentBaseFormTemplateReports.Add(Me)
					Me._MW_Validation = value.ID
				Else
					Me._MW_Validation = Nothing
				End If
				Me.SendPropertyChanged("MW_Validation1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Assigning Nothing removes the row from its current agent's collection and sets
	''' _PersonelAgent to Nothing.
	''' </summary>
	<Association([Name]:="PersonelAgent_PersonelAgentBaseFormTemplateReport", Storage:="_PersonelAgent1", ThisKey:="PersonelAgent", OtherKey:="ID", IsForeignKey:=true)> _
	Public Property PersonelAgent1 As PersonelAgent
		Get
			Return Me._PersonelAgent1.Entity
		End Get
		Set
			Dim previousValue As PersonelAgent = Me._PersonelAgent1.Entity
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._PersonelAgent1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._PersonelAgent1.Entity = Nothing
					previousValue.PersonelAgentBaseFormTemplateReports.Remove(Me)
				End If
				Me._PersonelAgent1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.PersonelAgentBaseFormTemplateReports.Add(Me)
					Me._PersonelAgent = value.ID
				Else
					Me._PersonelAgent = Nothing
				End If
				Me.SendPropertyChanged("PersonelAgent1")
			End If
		End Set
	End Property
	
	#End Region
	
	#Region "Events"
	
	''' <summary>
	''' PropertyChanging is raised only when a handler is attached, and it always carries the shared
	''' empty-name argument.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Every call allocates a new PropertyChangedEventArgs that carries the changed property's
	''' name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	#End Region
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	''' <summary>
	''' Data-binding consumers subscribe here to refresh after a column or reference changes.
	''' </summary>
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
End Class
