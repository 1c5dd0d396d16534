Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions



<Table(Name:="dbo.MemberCoreActivityFreeRule")>  _
Public Class MemberCoreActivityFreeRule
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _MW_MemberCourse As System.Nullable(Of Short)
	
	Private _BI_EsRegion As System.Nullable(Of Integer)
	
	Private _MW_MemberTask As System.Nullable(Of Short)
	
	Private _MaxDate As String
	
	Private _LetterNo As String
	
	Private _LetterDate As String
	
	Private _LetterComment As String
	
	Private _MW_ExcuteSanad As System.Nullable(Of Short)
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _MW_MemberDegree As System.Nullable(Of Short)
	
	Private _BI_ProjectLicType As System.Nullable(Of Integer)
	
	Private _BI_EsRegion1 As EntityRef(Of BI_EsRegion)
	
	Private _MW_ExcuteSanad1 As EntityRef(Of MW_ExcuteSanad)
	
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
	
	Private _MW_MemberDegree1 As EntityRef(Of MW_MemberDegree)
	
	Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
	
	Public Sub New()
		MyBase.New
		Me._BI_EsRegion1 = CType(Nothing,EntityRef(Of BI_EsRegion))
		Me._MW_ExcuteSanad1 = CType(Nothing,EntityRef(Of MW_ExcuteSanad))
		Me._MW_MemberCourse1 = CType(Nothing,EntityRef(Of MW_MemberCourse))
		Me._MW_MemberDegree1 = CType(Nothing,EntityRef(Of MW_MemberDegree))
		Me._MW_MemberTask1 = CType(Nothing,EntityRef(Of MW_MemberTask))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			If ((Me._ID = value) _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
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
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_EsRegion", DbType:="Int")>  _
	Public Property BI_EsRegion() As System.Nullable(Of Integer)
		Get
			Return Me._BI_EsRegion
		End Get
		Set
			If (Me._BI_EsRegion.Equals(value) = false) Then
				If Me._BI_EsRegion1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_EsRegion = value
				Me.SendPropertyChanged("BI_EsRegion")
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
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberTask = value
				Me.SendPropertyChanged("MW_MemberTask")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxDate", DbType:="NVarChar(250)")>  _
	Public Property MaxDate() As String
		Get
			Return Me._MaxDate
		End Get
		Set
			If (String.Equals(Me._MaxDate, value) = false) Then
				Me.SendPropertyChanging
				Me._MaxDate = value
				Me.SendPropertyChanged("MaxDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LetterNo", DbType:="NVarChar(250)")>  _
	Public Property LetterNo() As String
		Get
			Return Me._LetterNo
		End Get
		Set
			If (String.Equals(Me._LetterNo, value) = false) Then
				Me.SendPropertyChanging
				Me._LetterNo = value
				Me.SendPropertyChanged("LetterNo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LetterDate", DbType:="NVarChar(250)")>  _
	Public Property LetterDate() As String
		Get
			Return Me._LetterDate
		End Get
		Set
			If (String.Equals(Me._LetterDate, value) = false) Then
				Me.SendPropertyChanging
				Me._LetterDate = value
				Me.SendPropertyChanged("LetterDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LetterComment", DbType:="NVarChar(2500)")>  _
	Public Property LetterComment() As String
		Get
			Return Me._LetterComment
		End Get
		Set
			If (String.Equals(Me._LetterComment, value) = false) Then
				Me.SendPropertyChanging
				Me._LetterComment = value
				Me.SendPropertyChanged("LetterComment")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ExcuteSanad", DbType:="SmallInt")>  _
	Public Property MW_ExcuteSanad() As System.Nullable(Of Short)
		Get
			Return Me._MW_ExcuteSanad
		End Get
		Set
			If (Me._MW_ExcuteSanad.Equals(value) = false) Then
				If Me._MW_ExcuteSanad1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_ExcuteSanad = value
				Me.SendPropertyChanged("MW_ExcuteSanad")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberDegree", DbType:="SmallInt")>  _
	Public Property MW_MemberDegree() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberDegree
		End Get
		Set
			If (Me._MW_MemberDegree.Equals(value) = false) Then
				If Me._MW_MemberDegree1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberDegree = value
				Me.SendPropertyChanged("MW_MemberDegree")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ProjectLicType", DbType:="Int")>  _
	Public Property BI_ProjectLicType() As System.Nullable(Of Integer)
		Get
			Return Me._BI_ProjectLicType
		End Get
		Set
			If (Me._BI_ProjectLicType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._BI_ProjectLicType = value
				Me.SendPropertyChanged("BI_ProjectLicType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EsRegion_MemberCoreActivityFreeRule", Storage:="_BI_EsRegion1", ThisKey:="BI_EsRegion", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_EsRegion1() As BI_EsRegion
		Get
			Return Me._BI_EsRegion1.Entity
		End Get
		Set
			Dim previousValue As BI_EsRegion = Me._BI_EsRegion1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_EsRegion1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_EsRegion1.Entity = Nothing
					previousValue.MemberCoreActivityFreeRules.Remove(Me)
				End If
				Me._BI_EsRegion1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreActivityFreeRules.Add(Me)
					Me._BI_EsRegion = value.ID
				Else
					Me._BI_EsRegion = CType(Nothing,Integer?)
				End If
				Me.SendPropertyChanged("BI_EsRegion1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ExcuteSanad_MemberCoreActivityFreeRule", Storage:="_MW_ExcuteSanad1", ThisKey:="MW_ExcuteSanad", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ExcuteSanad1() As MW_ExcuteSanad
		Get
			Return Me._MW_ExcuteSanad1.Entity
		End Get
		Set
			Dim previousValue As MW_ExcuteSanad = Me._MW_ExcuteSanad1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_ExcuteSanad1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_ExcuteSanad1.Entity = Nothing
					previousValue.MemberCoreActivityFreeRules.Remove(Me)
				End If
				Me._MW_ExcuteSanad1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreActivityFreeRules.Add(Me)
					Me._MW_ExcuteSanad = value.ID
				Else
					Me._MW_ExcuteSanad = CType(Nothing,Short?)
				End If
				Me.SendPropertyChanged("MW_ExcuteSanad1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreActivityFreeRule", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCourse1() As MW_MemberCourse
		Get
			Return Me._MW_MemberCourse1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_MemberCourse1.Entity = Nothing
					previousValue.MemberCoreActivityFreeRules.Remove(Me)
				End If
				Me._MW_MemberCourse1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreActivityFreeRules.Add(Me)
					Me._MW_MemberCourse = value.ID
				Else
					Me._MW_MemberCourse = CType(Nothing,Short?)
				End If
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_MemberCoreActivityFreeRule", Storage:="_MW_MemberDegree1", ThisKey:="MW_MemberDegree", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberDegree1() As MW_MemberDegree
		Get
			Return Me._MW_MemberDegree1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberDegree = Me._MW_MemberDegree1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberDegree1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_MemberDegree1.Entity = Nothing
					previousValue.MemberCoreActivityFreeRules.Remove(Me)
				End If
				Me._MW_MemberDegree1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreActivityFreeRules.Add(Me)
					Me._MW_MemberDegree = value.ID
				Else
					Me._MW_MemberDegree = CType(Nothing,Short?)
				End If
				Me.SendPropertyChanged("MW_MemberDegree1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_MemberCoreActivityFreeRule", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberTask1() As MW_MemberTask
		Get
			Return Me._MW_MemberTask1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_MemberTask1.Entity = Nothing
					previousValue.MemberCoreActivityFreeRules.Remove(Me)
				End If
				Me._MW_MemberTask1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreActivityFreeRules.Add(Me)
					Me._MW_MemberTask = value.ID
				Else
					Me._MW_MemberTask = CType(Nothing,Short?)
				End If
				Me.SendPropertyChanged("MW_MemberTask1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Table(Name:="dbo.BaseFormTemplateProjectStatuse")>  _
Public Class BaseFormTemplateProjectStatuse
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _BaseFormTemplate As System.Nullable(Of Decimal)
	
	Private _MW_ProjectStatuse As System.Nullable(Of Short)
	
	Private _ErrorMassage As String
	
	Private _TaskIDs As String
	
	Private _MW_ProjectStatuse1 As EntityRef(Of MW_ProjectStatuse)
	
	Private _BaseFormTemplate1 As EntityRef(Of BaseFormTemplate)
	
	Public Sub New()
		MyBase.New
		Me._MW_ProjectStatuse1 = CType(Nothing,EntityRef(Of MW_ProjectStatuse))
		Me._BaseFormTemplate1 = CType(Nothing,EntityRef(Of BaseFormTemplate))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BaseFormTemplate", DbType:="Decimal(36,0)")>  _
	Public Property BaseFormTemplate() As System.Nullable(Of Decimal)
		Get
			Return Me._BaseFormTemplate
		End Get
		Set
			If (Me._BaseFormTemplate.Equals(value) = false) Then
				If Me._BaseFormTemplate1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BaseFormTemplate = value
				Me.SendPropertyChanged("BaseFormTemplate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ProjectStatuse", DbType:="SmallInt")>  _
	Public Property MW_ProjectStatuse() As System.Nullable(Of Short)
		Get
			Return Me._MW_ProjectStatuse
		End Get
		Set
			If (Me._MW_ProjectStatuse.Equals(value) = false) Then
				If Me._MW_ProjectStatuse1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_ProjectStatuse = value
				Me.SendPropertyChanged("MW_ProjectStatuse")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ErrorMassage", DbType:="NVarChar(2500)")>  _
	Public Property ErrorMassage() As String
		Get
			Return Me._ErrorMassage
		End Get
		Set
			If (String.Equals(Me._ErrorMassage, value) = false) Then
				Me.SendPropertyChanging
				Me._ErrorMassage = value
				Me.SendPropertyChanged("ErrorMassage")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TaskIDs", DbType:="NVarChar(2500)")>  _
	Public Property TaskIDs() As String
		Get
			Return Me._TaskIDs
		End Get
		Set
			If (String.Equals(Me._TaskIDs, value) = false) Then
				Me.SendPropertyChanging
				Me._TaskIDs = value
				Me.SendPropertyChanged("TaskIDs")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ProjectStatuse_BaseFormTemplateProjectStatuse", Storage:="_MW_ProjectStatuse1", ThisKey:="MW_ProjectStatuse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ProjectStatuse1() As MW_ProjectStatuse
		Get
			Return Me._MW_ProjectStatuse1.Entity
		End Get
		Set
			Dim previousValue As MW_ProjectStatuse = Me._MW_ProjectStatuse1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_ProjectStatuse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_ProjectStatuse1.Entity = Nothing
					previousValue.BaseFormTemplateProjectStatuses.Remove(Me)
				End If
				Me._MW_ProjectStatuse1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BaseFormTemplateProjectStatuses.Add(Me)
					Me._MW_ProjectStatuse = value.ID
				Else
					Me._MW_ProjectStatuse = CType(Nothing,Short?)
				End If
				Me.SendPropertyChanged("MW_ProjectStatuse1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseFormTemplate_BaseFormTemplateProjectStatuse", Storage:="_BaseFormTemplate1", ThisKey:="BaseFormTemplate", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BaseFormTemplate1() As BaseFormTemplate
		Get
			Return Me._BaseFormTemplate1.Entity
		End Get
		Set
			Dim previousValue As BaseFormTemplate = Me._BaseFormTemplate1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BaseFormTemplate1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BaseFormTemplate1.Entity = Nothing
					previousValue.BaseFormTemplateProjectStatuses.Remove(Me)
				End If
				Me._BaseFormTemplate1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BaseFormTemplateProjectStatuses.Add(Me)
					Me._BaseFormTemplate = value.ID
				Else
					Me._BaseFormTemplate = CType(Nothing,Decimal?)
				End If
				Me.SendPropertyChanged("BaseFormTemplate1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
