Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BaseBookTechTemplateGroup")>  _
Public Class BaseBookTechTemplateGroup
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _MW_MemberTask As System.Nullable(Of Short)
	
	Private _MW_MemberCourse As System.Nullable(Of Short)
	
	Private _MW_Validation As System.Nullable(Of Short)
	
	Private _Description As String
	
	Private _MW_BookTechHasScore As System.Nullable(Of Short)
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _MW_BaseBookTechTemplateType As System.Nullable(Of Short)
	
	Private _MW_FloorType As System.Nullable(Of Short)
	
	Private _ThirthTitle As String
	
	Private _BaseBookTechTemplateDetails As EntitySet(Of BaseBookTechTemplateDetail)
	
	Private _BookTechFormTitles As EntitySet(Of BookTechFormTitle)
	
	Private _BookTechForms As EntitySet(Of BookTechForm)
	
	Private _BaseFormTemplates As EntitySet(Of BaseFormTemplate)
	
	Private _MW_BookTechHasScore1 As EntityRef(Of MW_BookTechHasScore)
	
	Private _MW_FloorType1 As EntityRef(Of MW_FloorType)
	
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
	
	Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
	
	Private _MW_Validation1 As EntityRef(Of MW_Validation)
	
	Public Sub New()
		MyBase.New
		Me._BaseBookTechTemplateDetails = New EntitySet(Of BaseBookTechTemplateDetail)(AddressOf Me.attach_BaseBookTechTemplateDetails, AddressOf Me.detach_BaseBookTechTemplateDetails)
		Me._BookTechFormTitles = New EntitySet(Of BookTechFormTitle)(AddressOf Me.attach_BookTechFormTitles, AddressOf Me.detach_BookTechFormTitles)
		Me._BookTechForms = New EntitySet(Of BookTechForm)(AddressOf Me.attach_BookTechForms, AddressOf Me.detach_BookTechForms)
		Me._BaseFormTemplates = New EntitySet(Of BaseFormTemplate)(AddressOf Me.attach_BaseFormTemplates, AddressOf Me.detach_BaseFormTemplates)
		Me._MW_BookTechHasScore1 = CType(Nothing,EntityRef(Of MW_BookTechHasScore))
		Me._MW_FloorType1 = CType(Nothing,EntityRef(Of MW_FloorType))
		Me._MW_MemberCourse1 = CType(Nothing,EntityRef(Of MW_MemberCourse))
		Me._MW_MemberTask1 = CType(Nothing,EntityRef(Of MW_MemberTask))
		Me._MW_Validation1 = CType(Nothing,EntityRef(Of MW_Validation))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
	Public Property MW_MemberTask() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberTask
		End Get
		Set
			If (Me._MW_MemberTask.Equals(value) = false) Then
				If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberTask = value
				Me.SendPropertyChanged("MW_MemberTask")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
	Public Property MW_MemberCourse() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCourse
		End Get
		Set
			If (Me._MW_MemberCourse.Equals(value) = false) Then
				If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Validation", DbType:="SmallInt")>  _
	Public Property MW_Validation() As System.Nullable(Of Short)
		Get
			Return Me._MW_Validation
		End Get
		Set
			If (Me._MW_Validation.Equals(value) = false) Then
				If Me._MW_Validation1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_Validation = value
				Me.SendPropertyChanged("MW_Validation")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_BookTechHasScore", DbType:="SmallInt")>  _
	Public Property MW_BookTechHasScore() As System.Nullable(Of Short)
		Get
			Return Me._MW_BookTechHasScore
		End Get
		Set
			If (Me._MW_BookTechHasScore.Equals(value) = false) Then
				If Me._MW_BookTechHasScore1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_BookTechHasScore = value
				Me.SendPropertyChanged("MW_BookTechHasScore")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_BaseBookTechTemplateType", DbType:="SmallInt")>  _
	Public Property MW_BaseBookTechTemplateType() As System.Nullable(Of Short)
		Get
			Return Me._MW_BaseBookTechTemplateType
		End Get
		Set
			If (Me._MW_BaseBookTechTemplateType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_BaseBookTechTemplateType = value
				Me.SendPropertyChanged("MW_BaseBookTechTemplateType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_FloorType", DbType:="SmallInt")>  _
	Public Property MW_FloorType() As System.Nullable(Of Short)
		Get
			Return Me._MW_FloorType
		End Get
		Set
			If (Me._MW_FloorType.Equals(value) = false) Then
				If Me._MW_FloorType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_FloorType = value
				Me.SendPropertyChanged("MW_FloorType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ThirthTitle", DbType:="NVarChar(250)")>  _
	Public Property ThirthTitle() As String
		Get
			Return Me._ThirthTitle
		End Get
		Set
			If (String.Equals(Me._ThirthTitle, value) = false) Then
				Me.SendPropertyChanging
				Me._ThirthTitle = value
				Me.SendPropertyChanged("ThirthTitle")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseBookTechTemplateGroup_BaseBookTechTemplateDetail", Storage:="_BaseBookTechTemplateDetails", ThisKey:="ID", OtherKey:="BaseBookTechTemplateGroup")>  _
	Public Property BaseBookTechTemplateDetails() As EntitySet(Of BaseBookTechTemplateDetail)
		Get
			Return Me._BaseBookTechTemplateDetails
		End Get
		Set
			Me._BaseBookTechTemplateDetails.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseBookTechTemplateGroup_BookTechFormTitle", Storage:="_BookTechFormTitles", ThisKey:="ID", OtherKey:="BaseBookTechTemplateGroup")>  _
	Public Property BookTechFormTitles() As EntitySet(Of BookTechFormTitle)
		Get
			Return Me._BookTechFormTitles
		End Get
		Set
			Me._BookTechFormTitles.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseBookTechTemplateGroup_BookTechForm", Storage:="_BookTechForms", ThisKey:="ID", OtherKey:="BaseBookTechTemplateGroup")>  _
	Public Property BookTechForms() As EntitySet(Of BookTechForm)
		Get
			Return Me._BookTechForms
		End Get
		Set
			Me._BookTechForms.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseBookTechTemplateGroup_BaseFormTemplate", Storage:="_BaseFormTemplates", ThisKey:="ID", OtherKey:="BaseBookTechTemplateGroup")>  _
	Public Property BaseFormTemplates() As EntitySet(Of BaseFormTemplate)
		Get
			Return Me._BaseFormTemplates
		End Get
		Set
			Me._BaseFormTemplates.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_BookTechHasScore_BaseBookTechTemplateGroup", Storage:="_MW_BookTechHasScore1", ThisKey:="MW_BookTechHasScore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_BookTechHasScore1() As MW_BookTechHasScore
		Get
			Return Me._MW_BookTechHasScore1.Entity
		End Get
		Set
			Dim previousValue As MW_BookTechHasScore = Me._MW_BookTechHasScore1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_BookTechHasScore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_BookTechHasScore1.Entity = Nothing
					previousValue.BaseBookTechTemplateGroups.Remove(Me)
				End If
				Me._MW_BookTechHasScore1.Entity = value
				If (Not (value) Is Nothing) Then
					value.BaseBookTechTemplateGroups.Add(Me)
					Me._MW_BookTechHasScore = value.ID
				Else
					Me._MW_BookTechHasScore = CType(Nothing, System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_BookTechHasScore1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_FloorType_BaseBookTechTemplateGroup", Storage:="_MW_FloorType1", ThisKey:="MW_FloorType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_FloorType1() As MW_FloorType
		Get
			Return Me._MW_FloorType1.Entity
		End Get
		Set
			Dim previousValue As MW_FloorType = Me._MW_FloorType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_FloorType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_FloorType1.Entity = Nothing
					previousValue.BaseBookTechTemplateGroups.Remove(Me)
				End If
				Me._MW_FloorType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.BaseBookTechTemplateGroups.Add(Me)
					Me._MW_FloorType = value.ID
				Else
					Me._MW_FloorType = CType(Nothing, System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_FloorType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_BaseBookTechTemplateGroup", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.BaseBookTechTemplateGroups.Remove(Me)
				End If
				Me._MW_MemberCourse1.Entity = value
				If (Not (value) Is Nothing) Then
					value.BaseBookTechTemplateGroups.Add(Me)
					Me._MW_MemberCourse = value.ID
				Else
					Me._MW_MemberCourse = CType(Nothing, System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_BaseBookTechTemplateGroup", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberTask1() As MW_MemberTask
		Get
			Return Me._MW_MemberTask1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_MemberTask1.Entity = Nothing
					previousValue.BaseBookTechTemplateGroups.Remove(Me)
				End If
				Me._MW_MemberTask1.Entity = value
				If (Not (value) Is Nothing) Then
					value.BaseBookTechTemplateGroups.Add(Me)
					Me._MW_MemberTask = value.ID
				Else
					Me._MW_MemberTask = CType(Nothing, System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberTask1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Validation_BaseBookTechTemplateGroup", Storage:="_MW_Validation1", ThisKey:="MW_Validation", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_Validation1() As MW_Validation
		Get
			Return Me._MW_Validation1.Entity
		End Get
		Set
			Dim previousValue As MW_Validation = Me._MW_Validation1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_Validation1.Entity = Nothing
					previousValue.BaseBookTechTemplateGroups.Remove(Me)
				End If
				Me._MW_Validation1.Entity = value
				If (Not (value) Is Nothing) Then
					value.BaseBookTechTemplateGroups.Add(Me)
					Me._MW_Validation = value.ID
				Else
					Me._MW_Validation = CType(Nothing, System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_Validation1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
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
	
	Private Sub attach_BaseBookTechTemplateDetails(ByVal entity As BaseBookTechTemplateDetail)
		Me.SendPropertyChanging
		entity.BaseBookTechTemplateGroup1 = Me
	End Sub
	
	Private Sub detach_BaseBookTechTemplateDetails(ByVal entity As BaseBookTechTemplateDetail)
		Me.SendPropertyChanging
		entity.BaseBookTechTemplateGroup1 = Nothing
	End Sub
	
	Private Sub attach_BookTechFormTitles(ByVal entity As BookTechFormTitle)
		Me.SendPropertyChanging
		entity.BaseBookTechTemplateGroup1 = Me
	End Sub
	
	Private Sub detach_BookTechFormTitles(ByVal entity As BookTechFormTitle)
		Me.SendPropertyChanging
		entity.BaseBookTechTemplateGroup1 = Nothing
	End Sub
	
	Private Sub attach_BookTechForms(ByVal entity As BookTechForm)
		Me.SendPropertyChanging
		entity.BaseBookTechTemplateGroup1 = Me
	End Sub
	
	Private Sub detach_BookTechForms(ByVal entity As BookTechForm)
		Me.SendPropertyChanging
		entity.BaseBookTechTemplateGroup1 = Nothing
	End Sub
	
	Private Sub attach_BaseFormTemplates(ByVal entity As BaseFormTemplate)
		Me.SendPropertyChanging
		entity.BaseBookTechTemplateGroup1 = Me
	End Sub
	
	Private Sub detach_BaseFormTemplates(ByVal entity As BaseFormTemplate)
		Me.SendPropertyChanging
		entity.BaseBookTechTemplateGroup1 = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_IsJustOneTimeToSend")>  _
Public Class MW_IsJustOneTimeToSend
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _BaseFormTemplates As EntitySet(Of BaseFormTemplate)
	
	Public Sub New()
		MyBase.New
		Me._BaseFormTemplates = New EntitySet(Of BaseFormTemplate)(AddressOf Me.attach_BaseFormTemplates, AddressOf Me.detach_BaseFormTemplates)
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_IsJustOneTimeToSend_BaseFormTemplate", Storage:="_BaseFormTemplates", ThisKey:="ID", OtherKey:="MW_IsJustOneTimeToSend")>  _
	Public Property BaseFormTemplates() As EntitySet(Of BaseFormTemplate)
		Get
			Return Me._BaseFormTemplates
		End Get
		Set
			Me._BaseFormTemplates.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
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
	
	Private Sub attach_BaseFormTemplates(ByVal entity As BaseFormTemplate)
		Me.SendPropertyChanging
		entity.MW_IsJustOneTimeToSend1 = Me
	End Sub
	
	Private Sub detach_BaseFormTemplates(ByVal entity As BaseFormTemplate)
		Me.SendPropertyChanging
		entity.MW_IsJustOneTimeToSend1 = Nothing
	End Sub
End Class
