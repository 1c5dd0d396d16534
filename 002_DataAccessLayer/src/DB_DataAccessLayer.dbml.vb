' Maps five lookup tables to LINQ to SQL entity classes, each with a primary key ID and an
' NVarChar(250) Description. Each property setter raises PropertyChanging before it writes and
' PropertyChanged after, so a DataContext can record the original value before the first edit and
' send only changed columns on SubmitChanges. Three classes also expose a one-to-many EntitySet of
' child rows. That set's attach and detach callbacks set or clear the child's back-reference, so
' adding or removing a child from either side keeps both sides consistent.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping



''' <summary>
''' Parent side of the MW_ProjectTaskByMetraj_BI_ProjectLicType association. Its ID is the key that
''' BI_ProjectLicType rows refer to.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_ProjectTaskByMetraj")>  _
Public Class MW_ProjectTaskByMetraj
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared, immutable argument object with an empty property name, reused for every
	''' PropertyChanging call. An empty name tells listeners that the object as a whole is about to
	''' change, and no allocation is needed per edit.
	''' </summary>
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Short matches the SmallInt column, so keys are limited to -32768 through 32767.
	''' </summary>
	Private _ID As Short
	
	Private _Description As String
	
	''' <summary>
	''' The field is created once in the constructor and never reassigned, so the callbacks wired
	''' there stay in force for the object's lifetime.
	''' </summary>
	Private _BI_ProjectLicTypes As EntitySet(Of BI_ProjectLicType)
	
	Public Sub New()
		MyBase.New
		' Passing attach and detach delegates makes Add and Remove on the collection run those
		' methods, which update the child's reference back to this parent.
		Me._BI_ProjectLicTypes = New EntitySet(Of BI_ProjectLicType)(AddressOf Me.attach_BI_ProjectLicTypes, AddressOf Me.detach_BI_ProjectLicTypes)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
			' Assigning the same value returns without raising events, so a no-op write does not
			' mark the entity as modified.
			If ((Me._ID = value)  _
						= false) Then
				' Must come before the field is written, because the change tracker takes its copy
				' of the original values when this event fires.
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
			' The shared String.Equals accepts Nothing on either side and compares ordinally, so
			' changing "abc" to "ABC" counts as an edit, and so does replacing Nothing with "".
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	''' <summary>
	''' ThisKey ID is matched against the child member named by OtherKey, so the set holds the
	''' BI_ProjectLicType rows whose foreign key equals this ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ProjectTaskByMetraj_BI_ProjectLicType", Storage:="_BI_ProjectLicTypes", ThisKey:="ID", OtherKey:="MW_ProjectTaskByMetraj")>  _
	Public Property BI_ProjectLicTypes() As EntitySet(Of BI_ProjectLicType)
		Get
			Return Me._BI_ProjectLicTypes
		End Get
		Set
			' Assign copies the given items into the existing set instead of replacing the
			' instance, so the attach and detach callbacks keep running for the new contents.
			Me._BI_ProjectLicTypes.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' Raises the event only when at least one handler is attached; an entity with no listeners
		' does no work here.
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			' A new argument object is built per call because each one carries the specific
			' property name, unlike the shared changing argument.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Notifies listeners that this parent is changing, then points the added child at this parent
	''' so both ends of the relationship agree.
	''' </summary>
	Private Sub attach_BI_ProjectLicTypes(ByVal entity As BI_ProjectLicType)
		Me.SendPropertyChanging
		entity.MW_ProjectTaskByMetraj1 = Me
	End Sub
	
	''' <summary>
	''' Clearing the child's reference leaves it with no parent. The row is then orphaned unless it
	''' is attached elsewhere or deleted before submit.
	''' </summary>
	Private Sub detach_BI_ProjectLicTypes(ByVal entity As BI_ProjectLicType)
		Me.SendPropertyChanging
		entity.MW_ProjectTaskByMetraj1 = Nothing
	End Sub
End Class

''' <summary>
''' Standalone lookup entity with the same ID and Description pattern but no child collection.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_ResourceType")>  _
Public Class MW_ResourceType
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Integer matches the Int column, so this key covers the full 32-bit range, unlike the
	''' SmallInt keys in the classes above and below.
	''' </summary>
	Private _ID As Integer
	
	Private _Description As String
	
	''' <summary>
	''' With no association to set up, the constructor only runs the base constructor.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			' Same guard as the other key setters: notifications fire only when the new ID differs
			' from the current one.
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
			' Nothing and "" compare as different here, so clearing a Description to an empty
			' string is tracked as a change.
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' Parent side of the MW_SanadValueType_MemberCoreSpecializationSanadTotal association, keyed by a
''' SmallInt ID.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_SanadValueType")>  _
Public Class MW_SanadValueType
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	''' <summary>
	''' Holds the MemberCoreSpecializationSanadTotal rows whose MW_SanadValueType foreign key equals
	''' this ID.
	''' </summary>
	Private _MemberCoreSpecializationSanadTotals As EntitySet(Of MemberCoreSpecializationSanadTotal)
	
	Public Sub New()
		MyBase.New
		' The callbacks keep each child's MW_SanadValueType1 reference in step with membership in
		' this set.
		Me._MemberCoreSpecializationSanadTotals = New EntitySet(Of MemberCoreSpecializationSanadTotal)(AddressOf Me.attach_MemberCoreSpecializationSanadTotals, AddressOf Me.detach_MemberCoreSpecializationSanadTotals)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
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
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_SanadValueType_MemberCoreSpecializationSanadTotal", Storage:="_MemberCoreSpecializationSanadTotals", ThisKey:="ID", OtherKey:="MW_SanadValueType")>  _
	Public Property MemberCoreSpecializationSanadTotals() As EntitySet(Of MemberCoreSpecializationSanadTotal)
		Get
			Return Me._MemberCoreSpecializationSanadTotals
		End Get
		Set
			' Copies items into the existing set, so adds and removes still pass through the
			' callbacks below.
			Me._MemberCoreSpecializationSanadTotals.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Raises PropertyChanging on this parent before the child's reference is set, matching the
	''' order used by the scalar setters.
	''' </summary>
	Private Sub attach_MemberCoreSpecializationSanadTotals(ByVal entity As MemberCoreSpecializationSanadTotal)
		Me.SendPropertyChanging
		entity.MW_SanadValueType1 = Me
	End Sub
	
	''' <summary>
	''' Removes the child's link to this parent. Its foreign key then no longer points here when
	''' changes are submitted.
	''' </summary>
	Private Sub detach_MemberCoreSpecializationSanadTotals(ByVal entity As MemberCoreSpecializationSanadTotal)
		Me.SendPropertyChanging
		entity.MW_SanadValueType1 = Nothing
	End Sub
End Class

''' <summary>
''' Parent side of the MW_SecurAccess_ResourceAccessAgent association, keyed by an Int ID.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_SecurAccess")>  _
Public Class MW_SecurAccess
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _ResourceAccessAgents As EntitySet(Of ResourceAccessAgent)
	
	Public Sub New()
		MyBase.New
		' Wires attach and detach so ResourceAccessAgent rows added here get their MW_SecurAccess1
		' reference set automatically.
		Me._ResourceAccessAgents = New EntitySet(Of ResourceAccessAgent)(AddressOf Me.attach_ResourceAccessAgents, AddressOf Me.detach_ResourceAccessAgents)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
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
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The set contains ResourceAccessAgent rows whose MW_SecurAccess member matches this entity's
	''' ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_SecurAccess_ResourceAccessAgent", Storage:="_ResourceAccessAgents", ThisKey:="ID", OtherKey:="MW_SecurAccess")>  _
	Public Property ResourceAccessAgents() As EntitySet(Of ResourceAccessAgent)
		Get
			Return Me._ResourceAccessAgents
		End Get
		Set
			' Assign keeps the same EntitySet instance and replaces its contents.
			Me._ResourceAccessAgents.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Sets the child's back-reference to this parent when it enters the set.
	''' </summary>
	Private Sub attach_ResourceAccessAgents(ByVal entity As ResourceAccessAgent)
		Me.SendPropertyChanging
		entity.MW_SecurAccess1 = Me
	End Sub
	
	''' <summary>
	''' Clears the child's back-reference when it leaves the set.
	''' </summary>
	Private Sub detach_ResourceAccessAgents(ByVal entity As ResourceAccessAgent)
		Me.SendPropertyChanging
		entity.MW_SecurAccess1 = Nothing
	End Sub
End Class

''' <summary>
''' Standalone lookup entity with an Int key and a Description, and no associations.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_SecureType")>  _
Public Class MW_SecureType
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' IsPrimaryKey makes ID the identity the DataContext uses to tell instances apart. Changing it
	''' on an entity that is already attached alters how that row is identified.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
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
			' Same null-tolerant ordinal comparison as the other Description setters.
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable, so a derived class can change or extend how change notifications are raised for
	''' this entity.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
