Option Strict Off

Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.ComponentModel
Imports System.Collections.Generic

<Table(Name:="dbo.BookTechForm")>  _
Public Class BookTechForm
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _ProjectNID As Decimal?
	
	Private _MW_MemberTask As Short?
	
	Private _MW_MemberCourse As Short?
	
	Private _QuestionTitle As String
	
	Private _MW_BookTechFormAnswer As Short?
	
	Private _BaseBookTechTemplateGroup As Decimal?
	
	Private _MemberCore As Decimal?
	
	Private _FillOutDateTime As String
	
	Private _Score As Double
	
	Private _MW_BookTechHasScore As Short?
	
	Private _BookTechFormTitle As Decimal?
	
	Private _QComment As String
	
	Private _BaseBookTechTemplateGroup1 As EntityRef(Of BaseBookTechTemplateGroup)
	
	Private _BookTechFormTitle1 As EntityRef(Of BookTechFormTitle)
	
	Private _MW_BookTechHasScore1 As EntityRef(Of MW_BookTechHasScore)
	
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
	
	Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
	
	Private _ProjectNID1 As EntityRef(Of ProjectNID)
	
	Public Sub New()
		MyBase.New
		Me._BaseBookTechTemplateGroup1 = New EntityRef(Of BaseBookTechTemplateGroup)()
		Me._BookTechFormTitle1 = New EntityRef(Of BookTechFormTitle)()
		Me._MW_BookTechHasScore1 = New EntityRef(Of MW_BookTechHasScore)()
		Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)()
		Me._MW_MemberTask1 = New EntityRef(Of MW_MemberTask)()
		Me._ProjectNID1 = New EntityRef(Of ProjectNID)()
	End Sub
	
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDE"& _ 
		"NTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Column(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
	Public Property ProjectNID() As Decimal?
		Get
			Return Me._ProjectNID
		End Get
		Set
			If (Me._ProjectNID.Equals(value) = false) Then
				If Me._ProjectNID1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._ProjectNID = value
				Me.SendPropertyChanged("ProjectNID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
	Public Property MW_MemberTask() As Short?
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
	
	<Column(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
	Public Property MW_MemberCourse() As Short?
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
	
	<Column(Storage:="_QuestionTitle", DbType:="NVarChar(4000)")>  _
	Public Property QuestionTitle() As String
		Get
			Return Me._QuestionTitle
		End Get
		Set
			If (String.Equals(Me._QuestionTitle, value) = false) Then
				Me.SendPropertyChanging
				Me._QuestionTitle = value
				Me.SendPropertyChanged("QuestionTitle")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_BookTechFormAnswer", DbType:="SmallInt")>  _
	Public Property MW_BookTechFormAnswer() As Short?
		Get
			Return Me._MW_BookTechFormAnswer
		End Get
		Set
			If (Me._MW_BookTechFormAnswer.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_BookTechFormAnswer = value
				Me.SendPropertyChanged("MW_BookTechFormAnswer")
			End If
		End Set
	End Property
	
	<Column(Storage:="_BaseBookTechTemplateGroup", DbType:="Decimal(36,0)")>  _
	Public Property BaseBookTechTemplateGroup() As Decimal?
		Get
			Return Me._BaseBookTechTemplateGroup
		End Get
		Set
			If (Me._BaseBookTechTemplateGroup.Equals(value) = false) Then
				If Me._BaseBookTechTemplateGroup1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BaseBookTechTemplateGroup = value
				Me.SendPropertyChanged("BaseBookTechTemplateGroup")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore() As Decimal?
		Get
			Return Me._MemberCore
		End Get
		Set
			If (Me._MemberCore.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	<Column(Storage:="_FillOutDateTime", DbType:="NVarChar(250)")>  _
	Public Property FillOutDateTime() As String
		Get
			Return Me._FillOutDateTime
		End Get
		Set
			If (String.Equals(Me._FillOutDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._FillOutDateTime = value
				Me.SendPropertyChanged("FillOutDateTime")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Score", DbType:="Float NOT NULL")>  _
	Public Property Score() As Double
		Get
			Return Me._Score
		End Get
		Set
			If ((Me._Score = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Score = value
				Me.SendPropertyChanged("Score")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_BookTechHasScore", DbType:="SmallInt")>  _
	Public Property MW_BookTechHasScore() As Short?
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
	
	<Column(Storage:="_BookTechFormTitle", DbType:="Decimal(36,0)")>  _
	Public Property BookTechFormTitle() As Decimal?
		Get
			Return Me._BookTechFormTitle
		End Get
		Set
			If (Me._BookTechFormTitle.Equals(value) = false) Then
				If Me._BookTechFormTitle1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BookTechFormTitle = value
				Me.SendPropertyChanged("BookTechFormTitle")
			End If
		End Set
	End Property
	
	<Column(Storage:="_QComment", DbType:="NVarChar(2500)")>  _
	Public Property QComment() As String
		Get
			Return Me._QComment
		End Get
		Set
			If (String.Equals(Me._QComment, value) = false) Then
				Me.SendPropertyChanging
				Me._QComment = value
				Me.SendPropertyChanged("QComment")
			End If
		End Set
	End Property
	
	<Association(Name:="BaseBookTechTemplateGroup_BookTechForm", Storage:="_BaseBookTechTemplateGroup1", ThisKey:="BaseBookTechTemplateGroup", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BaseBookTechTemplateGroup1() As BaseBookTechTemplateGroup
		Get
			Return Me._BaseBookTechTemplateGroup1.Entity
		End Get
		Set
			Dim previousValue As BaseBookTechTemplateGroup = Me._BaseBookTechTemplateGroup1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BaseBookTechTemplateGroup1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BaseBookTechTemplateGroup1.Entity = Nothing
					previousValue.BookTechForms.Remove(Me)
				End If
				Me._BaseBookTechTemplateGroup1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BookTechForms.Add(Me)
					Me._BaseBookTechTemplateGroup = value.ID
				Else
					Me._BaseBookTechTemplateGroup = CType(Nothing,Decimal?)
				End If
				Me.SendPropertyChanged("BaseBookTechTemplateGroup1")
			End If
		End Set
	End Property
	
	<Association(Name:="BookTechFormTitle_BookTechForm", Storage:="_BookTechFormTitle1", ThisKey:="BookTechFormTitle", OtherKey:="ID", IsForeignKey:=true, DeleteRule:="CASCADE")>  _
	Public Property BookTechFormTitle1() As BookTechFormTitle
		Get
			Return Me._BookTechFormTitle1.Entity
		End Get
		Set
			Dim previousValue As BookTechFormTitle = Me._BookTechFormTitle1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BookTechFormTitle1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BookTechFormTitle1.Entity = Nothing
					previousValue.BookTechForms.Remove(Me)
				End If
				Me._BookTechFormTitle1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BookTechForms.Add(Me)
					Me._BookTechFormTitle = value.ID
				Else
					Me._BookTechFormTitle = CType(Nothing,Decimal?)
				End If
				Me.SendPropertyChanged("BookTechFormTitle1")
			End If
		End Set
	End Property
	
	<Association(Name:="MW_BookTechHasScore_BookTechForm", Storage:="_MW_BookTechHasScore1", ThisKey:="MW_BookTechHasScore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_BookTechHasScore1() As MW_BookTechHasScore
		Get
			Return Me._MW_BookTechHasScore1.Entity
		End Get
		Set
			Dim previousValue As MW_BookTechHasScore = Me._MW_BookTechHasScore1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_BookTechHasScore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_BookTechHasScore1.Entity = Nothing
					previousValue.BookTechForms.Remove(Me)
				End If
				Me._MW_BookTechHasScore1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BookTechForms.Add(Me)
					Me._MW_BookTechHasScore = value.ID
				Else
					Me._MW_BookTechHasScore = CType(Nothing,Short?)
				End If
				Me.SendPropertyChanged("MW_BookTechHasScore1")
			End If
		End Set
	End Property
	
	<Association(Name:="MW_MemberCourse_BookTechForm", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.BookTechForms.Remove(Me)
				End If
				Me._MW_MemberCourse1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BookTechForms.Add(Me)
					Me._MW_MemberCourse = value.ID
				Else
					Me._MW_MemberCourse = CType(Nothing,Short?)
				End If
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
		End Set
	End Property
	
	<Association(Name:="MW_MemberTask_BookTechForm", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.BookTechForms.Remove(Me)
				End If
				Me._MW_MemberTask1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BookTechForms.Add(Me)
					Me._MW_MemberTask = value.ID
				Else
					Me._MW_MemberTask = CType(Nothing,Short?)
				End If
				Me.SendPropertyChanged("MW_MemberTask1")
			End If
		End Set
	End Property
	
	<Association(Name:="ProjectNID_BookTechForm", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ProjectNID1() As ProjectNID
		Get
			Return Me._ProjectNID1.Entity
		End Get
		Set
			Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._ProjectNID1.Entity = Nothing
					previousValue.BookTechForms.Remove(Me)
				End If
				Me._ProjectNID1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BookTechForms.Add(Me)
					Me._ProjectNID = value.ID
				Else
					Me._ProjectNID = CType(Nothing,Decimal?)
				End If
				Me.SendPropertyChanged("ProjectNID1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing) _
					= True) Then
			RaiseEvent PropertyChanging(Me, Global.DataAccessLayer.BookTechForm.emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing) _
					= True) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub

	Public Property Extra_BaseBookTechTemplateDetail As Decimal
End Class

<Table(Name:="dbo.MW_VisibleController")>  _
Public Class MW_VisibleController
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _ControllerSettings As EntitySet(Of ControllerSetting)
	
	Public Sub New()
		MyBase.New
		Me._ControllerSettings = New EntitySet(Of ControllerSetting)(AddressOf Me.attach_ControllerSettings, AddressOf Me.detach_ControllerSettings)
	End Sub
	
	<Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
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
	
	<Column(Storage:="_Description", DbType:="NVarChar(2500)")>  _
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
	
	<Association(Name:="MW_VisibleController_ControllerSetting", Storage:="_ControllerSettings", ThisKey:="ID", OtherKey:="MW_VisibleController")>  _
	Public Property ControllerSettings() As EntitySet(Of ControllerSetting)
		Get
			Return Me._ControllerSettings
		End Get
		Set
			Me._ControllerSettings.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing) _
					= True) Then
			RaiseEvent PropertyChanging(Me, Global.DataAccessLayer.MW_VisibleController.emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing) _
					= True) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_ControllerSettings(ByVal entity As ControllerSetting)
		Me.SendPropertyChanging
		entity.MW_VisibleController1 = Me
	End Sub
	
	Private Sub detach_ControllerSettings(ByVal entity As ControllerSetting)
		Me.SendPropertyChanging
		entity.MW_VisibleController1 = Nothing
	End Sub
End Class
