' Maps one row of dbo.TemplateRuleForced to a LINQ to SQL entity with a database-generated ID, a
' MaxMetraj value, a comment and creator and modifier fields. Column setters raise
' PropertyChanging before and PropertyChanged after a real change. MW_MemberCourse and
' MW_Validation are foreign keys paired with EntityRef parents, whose setters keep the key and
' each parent's TemplateRuleForceds collection consistent. TemplateRuleForcedCity children live in
' an EntitySet whose attach and detach callbacks set or clear each child's TemplateRuleForced1, so
' adding or removing a city also rewires the child.
Option Strict On
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.ComponentModel
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.TemplateRuleForced")>  _
Public Class TemplateRuleForced
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared args instance with an empty property name is reused for every PropertyChanging
	''' raise.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	#Region "Private fields for all columns"
	Private _ID As Decimal
       Private _MaxMetraj As Nullable(Of Integer)
       Private _MW_MemberCourse As Nullable(Of Short)
	Private _UserComment As String
	Private _MW_Validation As Nullable(Of Short)
       Private _Modifier As Nullable(Of Integer)
       ''' <summary>
       ''' Fixed-width NChar(10) text, which the database pads with spaces to ten characters.
       ''' </summary>
       Private _ModifiedDate As String
       Private _Creator As Nullable(Of Integer)
	Private _CreatedDate As String
	#End Region
	
	#Region "Private fields for all associations"
	''' <summary>
	''' Holds the TemplateRuleForcedCity rows whose TemplateRuleForced column matches this entity's
	''' ID.
	''' </summary>
	Private _TemplateRuleForcedCities As EntitySet(Of TemplateRuleForcedCity)
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
	Private _MW_Validation1 As EntityRef(Of MW_Validation)
	#End Region
	
	Public Sub New()
		MyBase.New
		' Passing the callbacks ties every Add and Remove on the set to the child's
		' back-reference. The set must be built here, before any property or callback touches it.
		Me._TemplateRuleForcedCities = New EntitySet(Of TemplateRuleForcedCity)(AddressOf Me.attach_TemplateRuleForcedCities, AddressOf Me.detach_TemplateRuleForcedCities)
		Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)
		Me._MW_Validation1 = New EntityRef(Of MW_Validation)
	End Sub
	
	#Region "Columns"
	''' <summary>
	''' With IsDbGenerated and AutoSync.OnInsert, the database assigns the identity and LINQ to SQL
	''' copies it back into ID after insert; before that, a new entity holds the Decimal default of
	''' zero.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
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
	
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxMetraj", DbType:="Int")>
       Public Property MaxMetraj() As Nullable(Of Integer)
		Get
			Return Me._MaxMetraj
		End Get
		Set
			' Nullable Equals: Nothing to Nothing is no change, while 100 to 120 raises both
			' events.
			If (Me._MaxMetraj.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MaxMetraj = value
				Me.SendPropertyChanged("MaxMetraj")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
	Public Property MW_MemberCourse() As Nullable(Of Short)
		Get
			Return Me._MW_MemberCourse
		End Get
		Set
			If (Me._MW_MemberCourse.Equals(value) = false) Then
				' Once MW_MemberCourse1 is loaded or assigned, the key must change through that
				' association; a direct write would leave key and entity disagreeing, so it
				' throws.
				If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserComment", DbType:="NVarChar(2500)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Validation", DbType:="SmallInt")>  _
	Public Property MW_Validation() As Nullable(Of Short)
		Get
			Return Me._MW_Validation
		End Get
		Set
			If (Me._MW_Validation.Equals(value) = false) Then
				' Same guard, tied to MW_Validation1.
				If Me._MW_Validation1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_Validation = value
				Me.SendPropertyChanged("MW_Validation")
			End If
		End Set
	End Property
	
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>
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
	
       <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>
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
	#End Region
	
	#Region "Children"
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="TemplateRuleForced_TemplateRuleForcedCity", Storage:="_TemplateRuleForcedCities", ThisKey:="ID", OtherKey:="TemplateRuleForced")>  _
	Public Property TemplateRuleForcedCities() As EntitySet(Of TemplateRuleForcedCity)
		Get
			Return Me._TemplateRuleForcedCities
		End Get
		Set
			' Assign replaces the set's contents with those of value; the detach and attach
			' callbacks run for the children taken out and put in.
			Me._TemplateRuleForcedCities.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_TemplateRuleForced", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCourse1() As MW_MemberCourse
		Get
			Return Me._MW_MemberCourse1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
			' Runs on a real change or on a reference never loaded or assigned, so assigning
			' Nothing to a fresh entity still marks it assigned and clears MW_MemberCourse.
			If ((Object.Equals(previousValue, value) = false) _
						OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					' The reference is cleared before Remove and set before Add, so a callback
					' from the parent's collection that assigns this property finds no change and
					' stops.
					Me._MW_MemberCourse1.Entity = Nothing
					previousValue.TemplateRuleForceds.Remove(Me)
				End If
				Me._MW_MemberCourse1.Entity = value
				If (Not (value) Is Nothing) Then
					value.TemplateRuleForceds.Add(Me)
					' The field is written directly, bypassing the MW_MemberCourse guard that
					' would now throw. Example: a parent with ID 4 leaves MW_MemberCourse at 4.
					Me._MW_MemberCourse = value.ID
				Else
					Me._MW_MemberCourse = Nothing
				End If
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Validation_TemplateRuleForced", Storage:="_MW_Validation1", ThisKey:="MW_Validation", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_Validation1() As MW_Validation
		Get
			Return Me._MW_Validation1.Entity
		End Get
		Set
			' Same sequence as MW_MemberCourse1, against MW_Validation's TemplateRuleForceds
			' collection.
			Dim previousValue As MW_Validation = Me._MW_Validation1.Entity
			If ((Object.Equals(previousValue, value) = false) _
						OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_Validation1.Entity = Nothing
					previousValue.TemplateRuleForceds.Remove(Me)
				End If
				Me._MW_Validation1.Entity = value
				If (Not (value) Is Nothing) Then
					value.TemplateRuleForceds.Add(Me)
					Me._MW_Validation = value.ID
				Else
					Me._MW_Validation = Nothing
				End If
				Me.SendPropertyChanged("MW_Validation1")
			End If
		End Set
	End Property
	#End Region
	
	#Region "INotifyPropertyChanging Members"
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	#End Region
	
	#Region "INotifyPropertyChanged Members"
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	#End Region
	
	#Region "SendPropertyChanging and SendPropertyChanged Methods"
	
	Protected Overridable Sub SendPropertyChanging()
           ' PropertyChangingEvent is the event's generated backing field; it is Nothing when no
           ' handler is attached.
           If (Not (Me.PropertyChangingEvent) Is Nothing) Then
               RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
           End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
           If (Not (Me.PropertyChangedEvent) Is Nothing) Then
               RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
           End If
	End Sub
	#End Region
	
	#Region "Attach and Detach Methods"
	
	''' <summary>
	''' Called by the EntitySet when a city is added; this entity raises PropertyChanging before the
	''' child's reference is pointed here.
	''' </summary>
	Private Sub attach_TemplateRuleForcedCities(ByVal entity As TemplateRuleForcedCity)
		Me.SendPropertyChanging
		entity.TemplateRuleForced1 = Me
	End Sub
	
	''' <summary>
	''' Called by the EntitySet when a city is removed; the child's reference to this entity is
	''' cleared.
	''' </summary>
	Private Sub detach_TemplateRuleForcedCities(ByVal entity As TemplateRuleForcedCity)
		Me.SendPropertyChanging
		entity.TemplateRuleForced1 = Nothing
	End Sub
	
	#End Region
	
End Class
