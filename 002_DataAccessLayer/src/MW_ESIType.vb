' Maps rows of the dbo.MW_ESIType table to objects for LINQ to SQL. Each row has a small integer
' key, a description of up to 250 characters, and four one-to-many collections holding rows from
' other tables whose MW_ESIType column matches this ID. Each scalar setter raises PropertyChanging
' before it stores a new value and PropertyChanged after, so a DataContext can track the edit. The
' constructor builds every collection with an attach and a detach callback. Adding a child then
' points that child's MW_ESIType1 at this instance, and removing it clears that reference.
Imports System
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.MW_ESIType")> _
Public Class MW_ESIType
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged


	''' <summary>
	''' PropertyChanging is always raised here with an empty property name, so this one shared args
	''' object serves every raise in every instance and no allocation is made per change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

	Private _ID As Short

	Private _Description As String

	Private _DefaultMemberCapacities As EntitySet(Of DefaultMemberCapacity)

	Private _BI_MemberCapacities As EntitySet(Of BI_MemberCapacity)

	Private _MW_BaseFormTemplateTypes As EntitySet(Of MW_BaseFormTemplateType)

	Private _MemberCores As EntitySet(Of MemberCore)

	''' <summary>
	''' Primary key stored as SmallInt, so values range from -32768 to 32767. Each association below
	''' joins its OtherKey column to this value. Assigning 5 when the key is already 5 raises
	''' neither event.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)> _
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

	''' <summary>
	''' The shared String.Equals compares ordinally and accepts Nothing. Going from Nothing to
	''' Nothing raises nothing. Going from Nothing to "", or from "abc" to "ABC", counts as a change
	''' and raises both events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")> _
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

	''' <summary>
	''' The setter keeps the same EntitySet object and only replaces its contents through Assign.
	''' The attach and detach callbacks wired in the constructor therefore stay in force for the new
	''' children.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ESIType_DefaultMemberCapacity", Storage:="_DefaultMemberCapacities", ThisKey:="ID", OtherKey:="MW_ESIType")> _
	Public Property DefaultMemberCapacities() As EntitySet(Of DefaultMemberCapacity)
		Get
			Return Me._DefaultMemberCapacities
		End Get
		Set(ByVal value As EntitySet(Of DefaultMemberCapacity))
            Me._DefaultMemberCapacities.Assign(value)
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ESIType_BI_MemberCapacity", Storage:="_BI_MemberCapacities", ThisKey:="ID", OtherKey:="MW_ESIType")> _
	Public Property BI_MemberCapacities() As EntitySet(Of BI_MemberCapacity)
		Get
			Return Me._BI_MemberCapacities
		End Get
		Set(ByVal value As EntitySet(Of BI_MemberCapacity))
            Me._BI_MemberCapacities.Assign(value)
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ESIType_MW_BaseFormTemplateType", Storage:="_MW_BaseFormTemplateTypes", ThisKey:="ID", OtherKey:="MW_ESIType")> _
	Public Property MW_BaseFormTemplateTypes() As EntitySet(Of MW_BaseFormTemplateType)
		Get
			Return Me._MW_BaseFormTemplateTypes
		End Get
		Set(ByVal value As EntitySet(Of MW_BaseFormTemplateType))
            Me._MW_BaseFormTemplateTypes.Assign(value)
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ESIType_MemberCore", Storage:="_MemberCores", ThisKey:="ID", OtherKey:="MW_ESIType")> _
	Public Property MemberCores() As EntitySet(Of MemberCore)
		Get
			Return Me._MemberCores
		End Get
		Set(ByVal value As EntitySet(Of MemberCore))
            Me._MemberCores.Assign(value)
		End Set
	End Property

	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	''' <summary>
	''' Every EntitySet field has to exist before any collection setter runs, because those setters
	''' call Assign on the field. On Nothing they would throw a NullReferenceException.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._DefaultMemberCapacities = New EntitySet(Of DefaultMemberCapacity)(AddressOf Me.attach_DefaultMemberCapacities, AddressOf Me.detach_DefaultMemberCapacities)
		Me._BI_MemberCapacities = New EntitySet(Of BI_MemberCapacity)(AddressOf Me.attach_BI_MemberCapacities, AddressOf Me.detach_BI_MemberCapacities)
		Me._MW_BaseFormTemplateTypes = New EntitySet(Of MW_BaseFormTemplateType)(AddressOf Me.attach_MW_BaseFormTemplateTypes, AddressOf Me.detach_MW_BaseFormTemplateTypes)
		Me._MemberCores = New EntitySet(Of MemberCore)(AddressOf Me.attach_MemberCores, AddressOf Me.detach_MemberCores)
	End Sub

	''' <summary>
	''' Called before a key, a description or a child link changes. It raises the event only when a
	''' handler is attached to the event's backing delegate.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	''' <summary>
	''' Called after the field is stored, with the name of the property that changed, such as "ID".
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub

	''' <summary>
	''' The EntitySet invokes this callback when a DefaultMemberCapacity is added. It first
	''' announces a pending change on this instance, then sets the child's back-reference so both
	''' ends of the link agree.
	''' </summary>
	Private Sub attach_DefaultMemberCapacities(ByVal entity As DefaultMemberCapacity)
        Me.SendPropertyChanging()
        entity.MW_ESIType1 = Me
	End Sub

	''' <summary>
	''' Runs when a child leaves the collection. It clears the child's back-reference, so the child
	''' no longer points at this instance.
	''' </summary>
	Private Sub detach_DefaultMemberCapacities(ByVal entity As DefaultMemberCapacity)
        Me.SendPropertyChanging()
        entity.MW_ESIType1 = Nothing
	End Sub

	''' <summary>
	''' Same add-side callback, for the BI_MemberCapacities collection.
	''' </summary>
	Private Sub attach_BI_MemberCapacities(ByVal entity As BI_MemberCapacity)
        Me.SendPropertyChanging()
        entity.MW_ESIType1 = Me
	End Sub

	Private Sub detach_BI_MemberCapacities(ByVal entity As BI_MemberCapacity)
        Me.SendPropertyChanging()
        entity.MW_ESIType1 = Nothing
	End Sub

	''' <summary>
	''' Add-side callback for MW_BaseFormTemplateTypes, matching the pattern of the other
	''' collections.
	''' </summary>
	Private Sub attach_MW_BaseFormTemplateTypes(ByVal entity As MW_BaseFormTemplateType)
        Me.SendPropertyChanging()
        entity.MW_ESIType1 = Me
	End Sub

	Private Sub detach_MW_BaseFormTemplateTypes(ByVal entity As MW_BaseFormTemplateType)
        Me.SendPropertyChanging()
        entity.MW_ESIType1 = Nothing
	End Sub

	''' <summary>
	''' Add-side callback for MemberCores. Its detach partner below clears the same reference on
	''' removal.
	''' </summary>
	Private Sub attach_MemberCores(ByVal entity As MemberCore)
        Me.SendPropertyChanging()
        entity.MW_ESIType1 = Me
	End Sub

	Private Sub detach_MemberCores(ByVal entity As MemberCore)
        Me.SendPropertyChanging()
        entity.MW_ESIType1 = Nothing
	End Sub
End Class
