' Maps two database tables to LINQ to SQL entity classes that raise change events before and after
' each column or association changes. Each template row holds two nullable foreign-key columns,
' and each is paired with an EntityRef. Setting the reference writes the key and keeps the other
' side's collection in step, while setting the key directly is refused once the reference is
' loaded or assigned. BI_OwnerRequestAgentService owns an EntitySet of templates and points at an
' MW_MemberCourse in the same way. Its attach and detach callbacks run when templates enter or
' leave that set, and they go through the template's reference setter so both ends agree.
Option Strict Off
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions



<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.OwnerRequestAgentMemberCoreServiceTemplate")>  _
Partial Public Class OwnerRequestAgentMemberCoreServiceTemplate
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared args instance with an empty property name is reused for every PropertyChanging
	''' event, so a handler cannot tell from it which property is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Filled by the database identity, and AutoSync.OnInsert copies the generated value back after
	''' insert; until then a new object holds the Decimal default of zero.
	''' </summary>
	Private _ID As Decimal
	
	''' <summary>
	''' Plain nullable column with no association, so its setter only compares and notifies.
	''' </summary>
	Private _OwnerRequestAgentMemberCore As System.Nullable(Of Decimal)
	
	''' <summary>
	''' Foreign-key value that must agree with _MW_MemberCourse1; the MW_MemberCourse1 setter is
	''' what keeps the two matched.
	''' </summary>
	Private _MW_MemberCourse As System.Nullable(Of Short)
	
	Private _BI_OwnerRequestAgentService As System.Nullable(Of Integer)
	
	''' <summary>
	''' Holds the related row once it is loaded or assigned, which HasLoadedOrAssignedValue reports.
	''' </summary>
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
	
	Private _BI_OwnerRequestAgentService1 As EntityRef(Of BI_OwnerRequestAgentService)
	
	#Region "Extensibility Method Declarations"
	Partial Private Sub OnCreated()
	End Sub
	#End Region
	
	''' <summary>
	''' Both EntityRef fields are created before OnCreated runs because every getter and setter of
	''' the references dereferences them. OnCreated is a partial hook that does nothing unless
	''' another part of the class defines it.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)()
		Me._BI_OwnerRequestAgentService1 = New EntityRef(Of BI_OwnerRequestAgentService)()
		OnCreated
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Events are raised only on a real change, so assigning the current ID again does
			' nothing.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerRequestAgentMemberCore", DbType:="Decimal(36,0)")>  _
	Public Property OwnerRequestAgentMemberCore() As System.Nullable(Of Decimal)
		Get
			Return Me._OwnerRequestAgentMemberCore
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal, so assigning Nothing over
			' Nothing raises no events.
			If (Me._OwnerRequestAgentMemberCore.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._OwnerRequestAgentMemberCore = value
				Me.SendPropertyChanged("OwnerRequestAgentMemberCore")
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
				' Once the reference is loaded or assigned, the key may only change through
				' MW_MemberCourse1, so a direct change throws instead of leaving key and entity in
				' disagreement. For example, after MW_MemberCourse1 is set to a row with ID 5,
				' setting this property to 6 throws, while setting it to 5 passes the equality
				' test and does nothing.
				If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_OwnerRequestAgentService", DbType:="Int")>  _
	Public Property BI_OwnerRequestAgentService() As System.Nullable(Of Integer)
		Get
			Return Me._BI_OwnerRequestAgentService
		End Get
		Set
			If (Me._BI_OwnerRequestAgentService.Equals(value) = false) Then
				If Me._BI_OwnerRequestAgentService1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_OwnerRequestAgentService = value
				Me.SendPropertyChanged("BI_OwnerRequestAgentService")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_OwnerRequestAgentMemberCoreServiceTemplate", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCourse1() As MW_MemberCourse
		Get
			Return Me._MW_MemberCourse1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
			' The second test lets the first assignment through even when value equals the empty
			' current entity, so assigning Nothing to a never-loaded reference still runs and
			' clears the key.
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				' The reference is emptied before Remove, so any callback from the old parent's
				' collection that writes this property back finds the change already made.
				If (Not (previousValue) Is Nothing) Then
					Me._MW_MemberCourse1.Entity = Nothing
					previousValue.OwnerRequestAgentMemberCoreServiceTemplates.Remove(Me)
				End If
				Me._MW_MemberCourse1.Entity = value
				If (Not (value) Is Nothing) Then
					value.OwnerRequestAgentMemberCoreServiceTemplates.Add(Me)
					' Writes the backing field rather than the MW_MemberCourse property, whose
					' setter would throw now that the reference holds a value.
					Me._MW_MemberCourse = value.ID
				Else
					Me._MW_MemberCourse = Nothing
				End If
				' Only the reference's name is reported; the key field changed along with it
				' raises no event of its own.
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_OwnerRequestAgentService_OwnerRequestAgentMemberCoreServiceTemplate", Storage:="_BI_OwnerRequestAgentService1", ThisKey:="BI_OwnerRequestAgentService", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_OwnerRequestAgentService1() As BI_OwnerRequestAgentService
		Get
			Return Me._BI_OwnerRequestAgentService1.Entity
		End Get
		Set
			Dim previousValue As BI_OwnerRequestAgentService = Me._BI_OwnerRequestAgentService1.Entity
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_OwnerRequestAgentService1.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				' Remove on the old service's set fires its detach callback, which assigns Nothing
				' to this property. Because the reference was emptied just before and is marked
				' assigned, that nested call fails the change test and returns without looping.
				If (Not (previousValue) Is Nothing) Then
					Me._BI_OwnerRequestAgentService1.Entity = Nothing
					previousValue.OwnerRequestAgentMemberCoreServiceTemplates.Remove(Me)
				End If
				Me._BI_OwnerRequestAgentService1.Entity = value
				If (Not (value) Is Nothing) Then
					' Add fires the service's attach callback, which assigns this property back to
					' value. The reference already holds value, so that nested call does nothing.
					value.OwnerRequestAgentMemberCoreServiceTemplates.Add(Me)
					' Writes the backing field rather than the BI_OwnerRequestAgentService
					' property, whose setter would throw now that the reference holds a value.
					Me._BI_OwnerRequestAgentService = value.ID
				Else
					Me._BI_OwnerRequestAgentService = Nothing
				End If
				Me.SendPropertyChanged("BI_OwnerRequestAgentService1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Testing the event's backing delegate skips the call when no handler is attached.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' Unlike the changing event, a new args object is built for each call so handlers receive the
	''' name of the changed property.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_OwnerRequestAgentService")>  _
Partial Public Class BI_OwnerRequestAgentService
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _MW_MemberCourse As System.Nullable(Of Short)
	
	Private _Description As String
	
	Private _EntityCode As String
	
	''' <summary>
	''' Templates whose BI_OwnerRequestAgentService column equals this row's ID, as set by ThisKey
	''' and OtherKey on the association.
	''' </summary>
	Private _OwnerRequestAgentMemberCoreServiceTemplates As EntitySet(Of OwnerRequestAgentMemberCoreServiceTemplate)
	
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
	
	#Region "Extensibility Method Declarations"
	Partial Private Sub OnCreated()
	End Sub
	#End Region
	
	Public Sub New()
		MyBase.New
		' The EntitySet calls the attach delegate on each add and the detach delegate on each
		' remove. This is how each child's back reference and key follow changes made through the
		' collection.
		Me._OwnerRequestAgentMemberCoreServiceTemplates = New EntitySet(Of OwnerRequestAgentMemberCoreServiceTemplate)(AddressOf Me.attach_OwnerRequestAgentMemberCoreServiceTemplates, AddressOf Me.detach_OwnerRequestAgentMemberCoreServiceTemplates)
		Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)()
		OnCreated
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
	Public Property MW_MemberCourse() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCourse
		End Get
		Set
			If (Me._MW_MemberCourse.Equals(value) = false) Then
				' Same rule as the template's keys: once MW_MemberCourse1 is loaded or assigned,
				' the key can only change through it.
				If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			' Two-argument String.Equals compares ordinally and treats two Nothing values as
			' equal, so a case-only edit counts as a change, while Nothing and an empty string
			' differ.
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="NVarChar(250)")>  _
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_OwnerRequestAgentService_OwnerRequestAgentMemberCoreServiceTemplate", Storage:="_OwnerRequestAgentMemberCoreServiceTemplates", ThisKey:="ID", OtherKey:="BI_OwnerRequestAgentService")>  _
	Public Property OwnerRequestAgentMemberCoreServiceTemplates() As EntitySet(Of OwnerRequestAgentMemberCoreServiceTemplate)
		Get
			Return Me._OwnerRequestAgentMemberCoreServiceTemplates
		End Get
		Set
			' Assign refills the existing set instead of replacing the instance, so the callbacks
			' wired in the constructor stay in effect.
			Me._OwnerRequestAgentMemberCoreServiceTemplates.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_BI_OwnerRequestAgentService", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCourse1() As MW_MemberCourse
		Get
			Return Me._MW_MemberCourse1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
			' Same order as the template's reference setters: clear the old side, set the new
			' entity, then copy its ID into the key field.
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_MemberCourse1.Entity = Nothing
					previousValue.BI_OwnerRequestAgentServices.Remove(Me)
				End If
				Me._MW_MemberCourse1.Entity = value
				If (Not (value) Is Nothing) Then
					value.BI_OwnerRequestAgentServices.Add(Me)
					Me._MW_MemberCourse = value.ID
				Else
					Me._MW_MemberCourse = Nothing
				End If
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_OwnerRequestAgentMemberCoreServiceTemplates(ByVal entity As OwnerRequestAgentMemberCoreServiceTemplate)
		' Raises Changing on this service before the child's reference is set to Me. That setter
		' removes the child from any previous service and sets its key to this ID. For example, a
		' template held by service 3 that is added here under service 7 ends with key 7.
		Me.SendPropertyChanging
		entity.BI_OwnerRequestAgentService1 = Me
	End Sub
	
	Private Sub detach_OwnerRequestAgentMemberCoreServiceTemplates(ByVal entity As OwnerRequestAgentMemberCoreServiceTemplate)
		' Clearing the child's reference also sets its BI_OwnerRequestAgentService key to Nothing,
		' so a removed template points at no service.
		Me.SendPropertyChanging
		entity.BI_OwnerRequestAgentService1 = Nothing
	End Sub
End Class
