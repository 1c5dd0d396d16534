' Maps rows of the dbo.PersonelAgentBaseFormTemplateGroup table to objects for LINQ to SQL. Each
' row links up to four related entities: BI_BaseFormTemplateGroup, MW_MemberCourse, PersonelAgent
' and BaseFormTemplate. Scalar properties hold the raw key columns, while the association
' properties hold the related objects through EntityRef fields. Setting an association keeps its
' key column and the other side's PersonelAgentBaseFormTemplateGroups collection in step. Every
' setter raises PropertyChanging before it writes and PropertyChanged after, so a tracking
' DataContext can record the change. Once an association has been loaded or assigned, its key
' column can only be changed through the association property.
Imports Persia
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.PersonelAgentBaseFormTemplateGroup")> _
Public Class PersonelAgentBaseFormTemplateGroup
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Shared by all instances and passed to every PropertyChanging raise, so no new args object is
	''' built per change; its property name is empty, so listeners cannot tell which property is
	''' about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _BI_BaseFormTemplateGroup As System.Nullable(Of Integer)
	
	Private _PersonelAgent As System.Nullable(Of Decimal)
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _BaseFormTemplate As System.Nullable(Of Decimal)
	
	Private _District As System.Nullable(Of Short)
	
	Private _MW_MemberCourse As System.Nullable(Of Short)
	
	''' <summary>
	''' Each EntityRef below holds the related object for one association; the matching key field
	''' above holds that object's ID.
	''' </summary>
	Private _BI_BaseFormTemplateGroup1 As EntityRef(Of BI_BaseFormTemplateGroup)
	
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
	
	Private _PersonelAgent1 As EntityRef(Of PersonelAgent)
	
	Private _BaseFormTemplate1 As EntityRef(Of BaseFormTemplate)

	''' <summary>
	''' These public fields have no Column attribute, so LINQ to SQL neither loads nor saves them;
	''' they are Nothing until other code sets them.
	''' </summary>
	Public Extra_BaseFormTemplateGroup As String
	Public Extra_BaseFormTemplate As String

	''' <summary>
	''' Starts every association with no loaded or assigned value, which keeps the four scalar key
	''' setters writable until an association is set or loaded.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._BI_BaseFormTemplateGroup1 = New EntityRef(Of BI_BaseFormTemplateGroup)
		Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)
		Me._PersonelAgent1 = New EntityRef(Of PersonelAgent)
		Me._BaseFormTemplate1 = New EntityRef(Of BaseFormTemplate)
	End Sub
	
	''' <summary>
	''' Identity column filled by the database: LINQ to SQL leaves it out of the INSERT and
	''' AutoSync.OnInsert copies the generated value back into _ID afterwards.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			' Events fire only on a real change; setting 5 over 5 raises nothing, so the entity is
			' not marked modified.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_BI_BaseFormTemplateGroup", DbType:="Int")>  _
	Public Property BI_BaseFormTemplateGroup() As System.Nullable(Of Integer)
		Get
			Return Me._BI_BaseFormTemplateGroup
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and Nothing versus 3 as
			' different, so clearing an already empty key is a no-op.
			If (Me._BI_BaseFormTemplateGroup.Equals(value) = false) Then
				' Once BI_BaseFormTemplateGroup1 has been loaded or assigned, the association owns
				' this key, and writing the raw value would leave the two disagreeing, so it
				' throws; change BI_BaseFormTemplateGroup1 instead.
				If Me._BI_BaseFormTemplateGroup1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_BaseFormTemplateGroup = value
				Me.SendPropertyChanged("BI_BaseFormTemplateGroup")
			End If
		End Set
	End Property
	
	<Column(Storage:="_PersonelAgent", DbType:="Decimal(18,0)")>  _
	Public Property PersonelAgent() As System.Nullable(Of Decimal)
		Get
			Return Me._PersonelAgent
		End Get
		Set
			If (Me._PersonelAgent.Equals(value) = false) Then
				If Me._PersonelAgent1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._PersonelAgent = value
				Me.SendPropertyChanged("PersonelAgent")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Modifier", DbType:="Int")>  _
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
	''' NChar(10) is fixed width, so SQL Server pads shorter values with spaces, and a value read
	''' back may carry trailing spaces that a later String.Equals treats as different.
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
	''' This key is Decimal(36,0), while the PersonelAgent key is Decimal(18,0); both map to Decimal
	''' here.
	''' </summary>
	<Column(Storage:="_BaseFormTemplate", DbType:="Decimal(36,0)")>  _
	Public Property BaseFormTemplate() As System.Nullable(Of Decimal)
		Get
			Return Me._BaseFormTemplate
		End Get
		Set
			If (Me._BaseFormTemplate.Equals(value) = false) Then
				If Me._BaseFormTemplate1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BaseFormTemplate = value
				Me.SendPropertyChanged("BaseFormTemplate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' District has no association, so unlike the key setters it never throws and can be set at any
	''' time.
	''' </summary>
	<Column(Storage:="_District", DbType:="SmallInt")>  _
	Public Property District() As System.Nullable(Of Short)
		Get
			Return Me._District
		End Get
		Set
			If (Me._District.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._District = value
				Me.SendPropertyChanged("District")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
	Public Property MW_MemberCourse() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCourse
		End Get
		Set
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
	
	''' <summary>
	''' Joins this row's BI_BaseFormTemplateGroup column to the other table's ID; the setter below
	''' keeps both sides of the link consistent.
	''' </summary>
	<Association(Name:="BI_BaseFormTemplateGroup_PersonelAgentBaseFormTemplateGroup", Storage:="_BI_BaseFormTemplateGroup1", ThisKey:="BI_BaseFormTemplateGroup", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_BaseFormTemplateGroup1() As BI_BaseFormTemplateGroup
		Get
			Return Me._BI_BaseFormTemplateGroup1.Entity
		End Get
		Set
			Dim previousValue As BI_BaseFormTemplateGroup = Me._BI_BaseFormTemplateGroup1.Entity
			' The second test lets the first assignment through even when the value equals the
			' current one, for example Nothing on a new object, so the reference becomes assigned
			' and the scalar key setter is locked from then on.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_BaseFormTemplateGroup1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					' The reference is cleared before Remove, so if removing from the old parent's
					' collection calls back into this setter, the callback finds Nothing stored,
					' the condition fails and no loop starts.
					Me._BI_BaseFormTemplateGroup1.Entity = Nothing
					previousValue.PersonelAgentBaseFormTemplateGroups.Remove(Me)
				End If
				Me._BI_BaseFormTemplateGroup1.Entity = value
				If (Not (value) Is Nothing) Then
					value.PersonelAgentBaseFormTemplateGroups.Add(Me)
					' The field is written directly because the scalar setter would now throw, the
					' reference having just been assigned; for example, a group with ID 7 leaves
					' _BI_BaseFormTemplateGroup at 7.
					Me._BI_BaseFormTemplateGroup = value.ID
				Else
					' Detaching clears the key too, so the row is saved with a NULL in this
					' column.
					Me._BI_BaseFormTemplateGroup = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_BaseFormTemplateGroup1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern as BI_BaseFormTemplateGroup1, with a Short key taken from MW_MemberCourse.ID.
	''' </summary>
	<Association(Name:="MW_MemberCourse_PersonelAgentBaseFormTemplateGroup", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCourse1() As MW_MemberCourse
		Get
			Return Me._MW_MemberCourse1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_MemberCourse1.Entity = Nothing
					previousValue.PersonelAgentBaseFormTemplateGroups.Remove(Me)
				End If
				Me._MW_MemberCourse1.Entity = value
				If (Not (value) Is Nothing) Then
					value.PersonelAgentBaseFormTemplateGroups.Add(Me)
					Me._MW_MemberCourse = value.ID
				Else
					Me._MW_MemberCourse = CType(Nothing,System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern, copying PersonelAgent.ID into the Decimal key _PersonelAgent.
	''' </summary>
	<Association(Name:="PersonelAgent_PersonelAgentBaseFormTemplateGroup", Storage:="_PersonelAgent1", ThisKey:="PersonelAgent", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property PersonelAgent1() As PersonelAgent
		Get
			Return Me._PersonelAgent1.Entity
		End Get
		Set
			Dim previousValue As PersonelAgent = Me._PersonelAgent1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._PersonelAgent1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._PersonelAgent1.Entity = Nothing
					previousValue.PersonelAgentBaseFormTemplateGroups.Remove(Me)
				End If
				Me._PersonelAgent1.Entity = value
				If (Not (value) Is Nothing) Then
					value.PersonelAgentBaseFormTemplateGroups.Add(Me)
					Me._PersonelAgent = value.ID
				Else
					Me._PersonelAgent = CType(Nothing,System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("PersonelAgent1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern, copying BaseFormTemplate.ID into _BaseFormTemplate.
	''' </summary>
	<Association(Name:="BaseFormTemplate_PersonelAgentBaseFormTemplateGroup", Storage:="_BaseFormTemplate1", ThisKey:="BaseFormTemplate", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BaseFormTemplate1() As BaseFormTemplate
		Get
			Return Me._BaseFormTemplate1.Entity
		End Get
		Set
			Dim previousValue As BaseFormTemplate = Me._BaseFormTemplate1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BaseFormTemplate1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._BaseFormTemplate1.Entity = Nothing
					previousValue.PersonelAgentBaseFormTemplateGroups.Remove(Me)
				End If
				Me._BaseFormTemplate1.Entity = value
				If (Not (value) Is Nothing) Then
					value.PersonelAgentBaseFormTemplateGroups.Add(Me)
					Me._BaseFormTemplate = value.ID
				Else
					Me._BaseFormTemplate = CType(Nothing,System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("BaseFormTemplate1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Called by every setter before the field changes, which lets a tracking DataContext snapshot
	''' original values; subclasses can override it to add behaviour.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike the changing event, each call builds args naming the property, and association
	''' setters report names such as "BaseFormTemplate1".
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
End Class
