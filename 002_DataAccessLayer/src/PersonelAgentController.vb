' Maps one row of dbo.PersonelAgentController to an object that LINQ to SQL can track, with
' creator and modifier numbers, their dates kept as fixed-width text, and four nullable foreign
' keys. Each key is reachable as a raw value and through an EntityRef-backed association property.
' The association setter keeps the key and both parents' PersonelAgentControllers collections in
' step, and the raw-key setter refuses changes once the association is loaded or assigned. Each
' setter raises PropertyChanging before and PropertyChanged after its write, letting a change
' tracker snapshot the prior state.
Option Strict On
Option Explicit On

Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Collections.Generic
Imports System.ComponentModel

<Table(Name:="dbo.PersonelAgentController")>  _
Public Class PersonelAgentController
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' A single empty-name args object serves every PropertyChanging call, since the changing event
	''' here never identifies the property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _PersonelAgent As System.Nullable(Of Decimal)
	
	Private _MW_MemberCourse As System.Nullable(Of Short)
	
	Private _MW_MemberTask As System.Nullable(Of Short)
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _PersonelAgentControllerHistory As System.Nullable(Of Decimal)
	
	''' <summary>
	''' Each EntityRef pairs with the scalar key field whose name lacks the trailing 1; for example,
	''' _MW_MemberCourse1 is tied to _MW_MemberCourse.
	''' </summary>
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
	
	Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
	
	Private _PersonelAgent1 As EntityRef(Of PersonelAgent)
	
	Private _PersonelAgentControllerHistory1 As EntityRef(Of PersonelAgentControllerHistory)
	
	''' <summary>
	''' Default EntityRef values mean no parent is loaded or assigned yet, which is what lets the
	''' raw key setters accept values on a fresh object.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._MW_MemberCourse1 = CType(Nothing,EntityRef(Of MW_MemberCourse))
		Me._MW_MemberTask1 = CType(Nothing,EntityRef(Of MW_MemberTask))
		Me._PersonelAgent1 = CType(Nothing,EntityRef(Of PersonelAgent))
		Me._PersonelAgentControllerHistory1 = CType(Nothing,EntityRef(Of PersonelAgentControllerHistory))
	End Sub
	
	''' <summary>
	''' IsDbGenerated plus AutoSync.OnInsert means the database assigns the identity value and it is
	''' read back into _ID when the insert is submitted.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Column(Storage:="_PersonelAgent", DbType:="Decimal(18,0)")>  _
	Public Property PersonelAgent() As System.Nullable(Of Decimal)
		Get
			Return Me._PersonelAgent
		End Get
		Set
			' The comparison uses Nullable Equals, so Nothing to Nothing is not a change and fires
			' nothing.
			If (Me._PersonelAgent.Equals(value) = false) Then
				' Editing the raw key is refused once the related PersonelAgent is loaded or
				' assigned; reassign PersonelAgent1 instead. The throw happens before any event is
				' raised.
				If (Me._PersonelAgent1.HasLoadedOrAssignedValue = true) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._PersonelAgent = value
				Me.SendPropertyChanged("PersonelAgent")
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
				If (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = true) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
	Public Property MW_MemberTask() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberTask
		End Get
		Set
			If (Me._MW_MemberTask.Equals(value) = false) Then
				If (Me._MW_MemberTask1.HasLoadedOrAssignedValue = true) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_MemberTask = value
				Me.SendPropertyChanged("MW_MemberTask")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Modifier and Creator are plain Int columns with no association, so any value is accepted
	''' without referential checks here.
	''' </summary>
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
	''' NChar(10) is fixed-width, so a shorter value read back from the database is padded with
	''' spaces to 10 characters and will not String.Equals the unpadded text.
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
	
	<Column(Storage:="_PersonelAgentControllerHistory", DbType:="Decimal(18,0)")>  _
	Public Property PersonelAgentControllerHistory() As System.Nullable(Of Decimal)
		Get
			Return Me._PersonelAgentControllerHistory
		End Get
		Set
			If (Me._PersonelAgentControllerHistory.Equals(value) = false) Then
				If (Me._PersonelAgentControllerHistory1.HasLoadedOrAssignedValue = true) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._PersonelAgentControllerHistory = value
				Me.SendPropertyChanged("PersonelAgentControllerHistory")
			End If
		End Set
	End Property
	
	<Association(Name:="MW_MemberCourse_PersonelAgentController", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCourse1() As MW_MemberCourse
		Get
			Return Me._MW_MemberCourse1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
			' The update also runs when nothing has been loaded or assigned yet, even if value
			' equals the current Nothing, so the reference becomes marked as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is cleared first, then the object is taken out of the old
					' course's PersonelAgentControllers, so it stops pointing at that course while
					' it is removed.
					Me._MW_MemberCourse1.Entity = Nothing
					previousValue.PersonelAgentControllers.Remove(Me)
				End If
				Me._MW_MemberCourse1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.PersonelAgentControllers.Add(Me)
					' Writing the field directly avoids the exception the MW_MemberCourse setter
					' would throw now that the reference is assigned. A course with ID 7 leaves
					' the key at 7.
					Me._MW_MemberCourse = value.ID
				Else
					' Detaching sets the key to Nothing, so a submitted row stores NULL in the
					' column.
					Me._MW_MemberCourse = CType(Nothing,Short?)
				End If
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
		End Set
	End Property
	
	<Association(Name:="MW_MemberTask_PersonelAgentController", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberTask1() As MW_MemberTask
		Get
			Return Me._MW_MemberTask1.Entity
		End Get
		Set
			' Same two-sided rewiring as MW_MemberCourse1, applied to the task parent and its
			' PersonelAgentControllers collection.
			Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_MemberTask1.Entity = Nothing
					previousValue.PersonelAgentControllers.Remove(Me)
				End If
				Me._MW_MemberTask1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.PersonelAgentControllers.Add(Me)
					Me._MW_MemberTask = value.ID
				Else
					Me._MW_MemberTask = CType(Nothing,Short?)
				End If
				Me.SendPropertyChanged("MW_MemberTask1")
			End If
		End Set
	End Property
	
	<Association(Name:="PersonelAgent_PersonelAgentController", Storage:="_PersonelAgent1", ThisKey:="PersonelAgent", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property PersonelAgent1() As PersonelAgent
		Get
			Return Me._PersonelAgent1.Entity
		End Get
		Set
			Dim previousValue As PersonelAgent = Me._PersonelAgent1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._PersonelAgent1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._PersonelAgent1.Entity = Nothing
					previousValue.PersonelAgentControllers.Remove(Me)
				End If
				Me._PersonelAgent1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.PersonelAgentControllers.Add(Me)
					' PersonelAgent IDs are Decimal, so the parent's ID copies straight into the
					' Decimal? key.
					Me._PersonelAgent = value.ID
				Else
					Me._PersonelAgent = CType(Nothing,Decimal?)
				End If
				Me.SendPropertyChanged("PersonelAgent1")
			End If
		End Set
	End Property
	
	<Association(Name:="PersonelAgentControllerHistory_PersonelAgentController", Storage:="_PersonelAgentControllerHistory1", ThisKey:="PersonelAgentControllerHistory", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property PersonelAgentControllerHistory1() As PersonelAgentControllerHistory
		Get
			Return Me._PersonelAgentControllerHistory1.Entity
		End Get
		Set
			' History parents follow the same pattern, and their PersonelAgentControllers
			' collection gains or loses this row as it is attached or detached.
			Dim previousValue As PersonelAgentControllerHistory = Me._PersonelAgentControllerHistory1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._PersonelAgentControllerHistory1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._PersonelAgentControllerHistory1.Entity = Nothing
					previousValue.PersonelAgentControllers.Remove(Me)
				End If
				Me._PersonelAgentControllerHistory1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.PersonelAgentControllers.Add(Me)
					Me._PersonelAgentControllerHistory = value.ID
				Else
					Me._PersonelAgentControllerHistory = CType(Nothing,Decimal?)
				End If
				Me.SendPropertyChanged("PersonelAgentControllerHistory1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Overridable so subclasses can alter notification. Nothing is raised when no PropertyChanging
	''' handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' A new args object is built for each call so that it carries the name of the property that
	''' changed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
