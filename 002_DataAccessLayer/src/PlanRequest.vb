' Maps one row of the dbo.PlanRequest table to a LINQ to SQL entity whose properties the
' DataContext reads, tracks and writes back. Every column setter compares the incoming value with
' its backing field and, only when they differ, raises PropertyChanging, stores the value, then
' raises PropertyChanged with the property name. Foreign-key columns come in pairs with an
' EntityRef: the scalar setter refuses changes once the reference holds an entity, and the entity
' setter keeps the parent's child collection and the key field in step. The Controller column
' links to a second MemberCore through MemberCore2 and that entity's PlanRequests1 collection,
' separate from the MemberCore column's link.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.ComponentModel


''' <summary>
''' The TableAttribute tells the DataContext which table rows of this class come from; each
''' ColumnAttribute below names the private field in Storage so the framework can fill fields
''' directly without running the setters' checks.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.PlanRequest")>  _
Public Class PlanRequest
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared, name-less args object is reused for every changing notification, so
	''' PropertyChanging listeners learn only that this object is about to change, not which
	''' property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Backing field for the identity key; it stays at its default until an insert is synced back.
	''' </summary>
	Private _ID As Decimal
	
	Private _OwnerPlanRequest As System.Nullable(Of Decimal)
	
	Private _MemberCore As System.Nullable(Of Decimal)
	
	Private _MemberDateAndTime As String
	
	Private _MW_PlanRequestType As System.Nullable(Of Short)
	
	Private _PlanRequestDateAndTime As String
	
	Private _PersonelAgent As System.Nullable(Of Decimal)
	
	Private _PersonelAgentDateAndTime As String
	
	''' <summary>
	''' Foreign-key value checked against _MemberCore2, not a reference field named after
	''' Controller.
	''' </summary>
	Private _Controller As System.Nullable(Of Decimal)
	
	Private _ControllerDateAndTime As String
	
	Private _MemberComment As String
	
	Private _PersonelComment As String
	
	Private _ControllerComment As String
	
	Private _ParentID As System.Nullable(Of Decimal)
	
	Private _MW_MemberDegree As System.Nullable(Of Short)
	
	Private _ControllerValue As System.Nullable(Of Long)
	
	Private _MemberValue As System.Nullable(Of Long)
	
	Private _CashValue As System.Nullable(Of Long)
	
	Private _PrintDateTime As String
	
	Private _LetterNo As System.Nullable(Of Decimal)
	
	Private _WebServiceDateTime As String
	
	Private _BI_RegisterOrganType As System.Nullable(Of Integer)
	
	''' <summary>
	''' Each EntityRef holds the related entity for one foreign-key column and records whether that
	''' entity has been loaded or assigned, which the key setters test.
	''' </summary>
	Private _BI_RegisterOrganType1 As EntityRef(Of BI_RegisterOrganType)
	
	Private _MW_MemberDegree1 As EntityRef(Of MW_MemberDegree)
	
	Private _MW_PlanRequestType1 As EntityRef(Of MW_PlanRequestType)
	
	Private _PersonelAgent1 As EntityRef(Of PersonelAgent)
	
	Private _MemberCore1 As EntityRef(Of MemberCore)
	
	''' <summary>
	''' Second reference to MemberCore, bound to the Controller column rather than the MemberCore
	''' column.
	''' </summary>
	Private _MemberCore2 As EntityRef(Of MemberCore)
	
	Private _OwnerPlanRequest1 As EntityRef(Of OwnerPlanRequest)
	
	''' <summary>
	''' All seven references start empty, so HasLoadedOrAssignedValue is False and the key
	''' properties can be set freely until an entity is loaded or assigned.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._BI_RegisterOrganType1 = New EntityRef(Of BI_RegisterOrganType)()
		Me._MW_MemberDegree1 = New EntityRef(Of MW_MemberDegree)()
		Me._MW_PlanRequestType1 = New EntityRef(Of MW_PlanRequestType)()
		Me._PersonelAgent1 = New EntityRef(Of PersonelAgent)()
		Me._MemberCore1 = New EntityRef(Of MemberCore)()
		Me._MemberCore2 = New EntityRef(Of MemberCore)()
		Me._OwnerPlanRequest1 = New EntityRef(Of OwnerPlanRequest)()
	End Sub
	
	''' <summary>
	''' IsDbGenerated with AutoSync OnInsert means the database supplies this value on insert and
	''' the DataContext copies it back into _ID, so a new object holds its default until
	''' SubmitChanges inserts it.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Writing the same Decimal value raises no events, so the object is not marked as
			' changed.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerPlanRequest", DbType:="Decimal(36,0)")>  _
	Public Property OwnerPlanRequest() As System.Nullable(Of Decimal)
		Get
			Return Me._OwnerPlanRequest
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and Nothing against a number as
			' different, so clearing or filling the key both count as changes.
			If (Me._OwnerPlanRequest.Equals(value) = false) Then
				' Once the related entity is loaded or assigned, the key can only be changed
				' through OwnerPlanRequest1; changing the number here would leave the reference
				' and the key disagreeing, so the setter throws before raising any event.
				If Me._OwnerPlanRequest1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._OwnerPlanRequest = value
				Me.SendPropertyChanged("OwnerPlanRequest")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
			' Same guard as the other keys, tested against _MemberCore1, the reference bound to
			' this column.
			If (Me._MemberCore.Equals(value) = false) Then
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberDateAndTime", DbType:="NVarChar(250)")>  _
	Public Property MemberDateAndTime() As String
		Get
			Return Me._MemberDateAndTime
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side; Nothing and an empty string
			' compare as different, so switching between them raises both events.
			If (String.Equals(Me._MemberDateAndTime, value) = false) Then
				Me.SendPropertyChanging
				Me._MemberDateAndTime = value
				Me.SendPropertyChanged("MemberDateAndTime")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_PlanRequestType", DbType:="SmallInt")>  _
	Public Property MW_PlanRequestType() As System.Nullable(Of Short)
		Get
			Return Me._MW_PlanRequestType
		End Get
		Set
			' Guarded by _MW_PlanRequestType1; once that reference is set, change the type through
			' MW_PlanRequestType1 instead.
			If (Me._MW_PlanRequestType.Equals(value) = false) Then
				If Me._MW_PlanRequestType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_PlanRequestType = value
				Me.SendPropertyChanged("MW_PlanRequestType")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PlanRequestDateAndTime", DbType:="NVarChar(250)")>  _
	Public Property PlanRequestDateAndTime() As String
		Get
			Return Me._PlanRequestDateAndTime
		End Get
		Set
			If (String.Equals(Me._PlanRequestDateAndTime, value) = false) Then
				Me.SendPropertyChanging
				Me._PlanRequestDateAndTime = value
				Me.SendPropertyChanged("PlanRequestDateAndTime")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' Declared Decimal(18,0), narrower than the Decimal(36,0) used by the other key columns,
	''' though the .NET type is the same.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PersonelAgent", DbType:="Decimal(18,0)")>  _
	Public Property PersonelAgent() As System.Nullable(Of Decimal)
		Get
			Return Me._PersonelAgent
		End Get
		Set
			' Guarded by _PersonelAgent1, the reference for this column.
			If (Me._PersonelAgent.Equals(value) = false) Then
				If Me._PersonelAgent1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._PersonelAgent = value
				Me.SendPropertyChanged("PersonelAgent")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PersonelAgentDateAndTime", DbType:="NVarChar(250)")>  _
	Public Property PersonelAgentDateAndTime() As String
		Get
			Return Me._PersonelAgentDateAndTime
		End Get
		Set
			If (String.Equals(Me._PersonelAgentDateAndTime, value) = false) Then
				Me.SendPropertyChanging
				Me._PersonelAgentDateAndTime = value
				Me.SendPropertyChanged("PersonelAgentDateAndTime")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Controller", DbType:="Decimal(36,0)")>  _
	Public Property Controller() As System.Nullable(Of Decimal)
		Get
			Return Me._Controller
		End Get
		Set
			' Equality is tested on _Controller, but the guard reads _MemberCore2, because that
			' reference's association uses Controller as its key.
			If (Me._Controller.Equals(value) = false) Then
				If Me._MemberCore2.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._Controller = value
				Me.SendPropertyChanged("Controller")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ControllerDateAndTime", DbType:="NVarChar(250)")>  _
	Public Property ControllerDateAndTime() As String
		Get
			Return Me._ControllerDateAndTime
		End Get
		Set
			If (String.Equals(Me._ControllerDateAndTime, value) = false) Then
				Me.SendPropertyChanging
				Me._ControllerDateAndTime = value
				Me.SendPropertyChanged("ControllerDateAndTime")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberComment", DbType:="NVarChar(2500)")>  _
	Public Property MemberComment() As String
		Get
			Return Me._MemberComment
		End Get
		Set
			If (String.Equals(Me._MemberComment, value) = false) Then
				Me.SendPropertyChanging
				Me._MemberComment = value
				Me.SendPropertyChanged("MemberComment")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PersonelComment", DbType:="NVarChar(2500)")>  _
	Public Property PersonelComment() As String
		Get
			Return Me._PersonelComment
		End Get
		Set
			If (String.Equals(Me._PersonelComment, value) = false) Then
				Me.SendPropertyChanging
				Me._PersonelComment = value
				Me.SendPropertyChanged("PersonelComment")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ControllerComment", DbType:="NVarChar(2500)")>  _
	Public Property ControllerComment() As String
		Get
			Return Me._ControllerComment
		End Get
		Set
			If (String.Equals(Me._ControllerComment, value) = false) Then
				Me.SendPropertyChanging
				Me._ControllerComment = value
				Me.SendPropertyChanged("ControllerComment")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' No reference is paired with ParentID, so it can be changed at any time without the
	''' foreign-key guard.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParentID", DbType:="Decimal(36,0)")>  _
	Public Property ParentID() As System.Nullable(Of Decimal)
		Get
			Return Me._ParentID
		End Get
		Set
			If (Me._ParentID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ParentID = value
				Me.SendPropertyChanged("ParentID")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberDegree", DbType:="SmallInt")>  _
	Public Property MW_MemberDegree() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberDegree
		End Get
		Set
			' Guarded by _MW_MemberDegree1 like the other key columns.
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
	
	''' <summary>
	''' BigInt columns map to Nullable Long, so a database NULL arrives as Nothing rather than zero.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ControllerValue", DbType:="BigInt")>  _
	Public Property ControllerValue() As System.Nullable(Of Long)
		Get
			Return Me._ControllerValue
		End Get
		Set
			If (Me._ControllerValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ControllerValue = value
				Me.SendPropertyChanged("ControllerValue")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberValue", DbType:="BigInt")>  _
	Public Property MemberValue() As System.Nullable(Of Long)
		Get
			Return Me._MemberValue
		End Get
		Set
			If (Me._MemberValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MemberValue = value
				Me.SendPropertyChanged("MemberValue")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CashValue", DbType:="BigInt")>  _
	Public Property CashValue() As System.Nullable(Of Long)
		Get
			Return Me._CashValue
		End Get
		Set
			If (Me._CashValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._CashValue = value
				Me.SendPropertyChanged("CashValue")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PrintDateTime", DbType:="NVarChar(250)")>  _
	Public Property PrintDateTime() As String
		Get
			Return Me._PrintDateTime
		End Get
		Set
			If (String.Equals(Me._PrintDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._PrintDateTime = value
				Me.SendPropertyChanged("PrintDateTime")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' Plain value column with no association, so no reference check precedes the change.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LetterNo", DbType:="Decimal(18,0)")>  _
	Public Property LetterNo() As System.Nullable(Of Decimal)
		Get
			Return Me._LetterNo
		End Get
		Set
			If (Me._LetterNo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._LetterNo = value
				Me.SendPropertyChanged("LetterNo")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_WebServiceDateTime", DbType:="NVarChar(250)")>  _
	Public Property WebServiceDateTime() As String
		Get
			Return Me._WebServiceDateTime
		End Get
		Set
			If (String.Equals(Me._WebServiceDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._WebServiceDateTime = value
				Me.SendPropertyChanged("WebServiceDateTime")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' Unlike most keys here this one is an Int column mapped to Nullable Integer, matching the
	''' type of the related entity's ID that the association setter copies in.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_RegisterOrganType", DbType:="Int")>  _
	Public Property BI_RegisterOrganType() As System.Nullable(Of Integer)
		Get
			Return Me._BI_RegisterOrganType
		End Get
		Set
			' Guarded by _BI_RegisterOrganType1; after a reference is loaded or assigned, only
			' BI_RegisterOrganType1 may change this number.
			If (Me._BI_RegisterOrganType.Equals(value) = false) Then
				If Me._BI_RegisterOrganType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_RegisterOrganType = value
				Me.SendPropertyChanged("BI_RegisterOrganType")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' Association joining this row's BI_RegisterOrganType column to the related row's ID;
	''' IsForeignKey marks this side as the one holding the key.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_RegisterOrganType_PlanRequest", Storage:="_BI_RegisterOrganType1", ThisKey:="BI_RegisterOrganType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_RegisterOrganType1() As BI_RegisterOrganType
		Get
			Return Me._BI_RegisterOrganType1.Entity
		End Get
		Set
			Dim previousValue As BI_RegisterOrganType = Me._BI_RegisterOrganType1.Entity
			' The OrElse lets the first assignment run even when it equals the current Entity (for
			' example Nothing), so the reference becomes marked as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_RegisterOrganType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' The reference is cleared before removing this object from the old parent's
				' collection, so if that removal calls back into this setter it finds no previous
				' entity and does not repeat the work.
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_RegisterOrganType1.Entity = Nothing
					previousValue.PlanRequests.Remove(Me)
				End If
				' Example: moving from a parent with ID 3 to one with ID 7 removes this object
				' from the first parent's PlanRequests, adds it to the second's, and sets the key
				' from 3 to 7.
				Me._BI_RegisterOrganType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.PlanRequests.Add(Me)
					' The key field is written directly, not through the BI_RegisterOrganType
					' property, whose guard would throw now that the reference holds an entity.
					Me._BI_RegisterOrganType = value.ID
				Else
					' Assigning Nothing detaches the parent and sets the key to an empty Nullable,
					' so the column is saved as NULL.
					Me._BI_RegisterOrganType = New Nullable(Of Integer)()
				End If
				' Only the entity property's name is reported; listeners receive no separate event
				' for the key column changed above.
				Me.SendPropertyChanged("BI_RegisterOrganType1")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' Same two-sided link as BI_RegisterOrganType1, joining MW_MemberDegree to the related row's
	''' ID and keeping that row's PlanRequests collection in step.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_PlanRequest", Storage:="_MW_MemberDegree1", ThisKey:="MW_MemberDegree", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.PlanRequests.Remove(Me)
				End If
				Me._MW_MemberDegree1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.PlanRequests.Add(Me)
					' Copies the parent's ID into the Short key field directly, bypassing the
					' guarded MW_MemberDegree setter.
					Me._MW_MemberDegree = value.ID
				Else
					Me._MW_MemberDegree = New Nullable(Of Short)()
				End If
				Me.SendPropertyChanged("MW_MemberDegree1")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' Links MW_PlanRequestType to the type row's ID with the same remove, assign, add, copy-key
	''' sequence.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_PlanRequestType_PlanRequest", Storage:="_MW_PlanRequestType1", ThisKey:="MW_PlanRequestType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_PlanRequestType1() As MW_PlanRequestType
		Get
			Return Me._MW_PlanRequestType1.Entity
		End Get
		Set
			Dim previousValue As MW_PlanRequestType = Me._MW_PlanRequestType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_PlanRequestType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_PlanRequestType1.Entity = Nothing
					previousValue.PlanRequests.Remove(Me)
				End If
				Me._MW_PlanRequestType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.PlanRequests.Add(Me)
					Me._MW_PlanRequestType = value.ID
				Else
					Me._MW_PlanRequestType = New Nullable(Of Short)()
				End If
				Me.SendPropertyChanged("MW_PlanRequestType1")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' Links PersonelAgent to the agent row's ID; the agent's PlanRequests collection is updated on
	''' both detach and attach.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="PersonelAgent_PlanRequest", Storage:="_PersonelAgent1", ThisKey:="PersonelAgent", OtherKey:="ID", IsForeignKey:=true)>  _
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
					previousValue.PlanRequests.Remove(Me)
				End If
				Me._PersonelAgent1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.PlanRequests.Add(Me)
					' The parent's ID becomes the key value directly, so reading PersonelAgent
					' afterwards returns the same number as PersonelAgent1.ID.
					Me._PersonelAgent = value.ID
				Else
					Me._PersonelAgent = New Nullable(Of Decimal)()
				End If
				Me.SendPropertyChanged("PersonelAgent1")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' First of two associations to MemberCore; this one uses the MemberCore column and the
	''' MemberCore entity's PlanRequests collection.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_PlanRequest", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore1() As MemberCore
		Get
			Return Me._MemberCore1.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MemberCore1.Entity = Nothing
					previousValue.PlanRequests.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.PlanRequests.Add(Me)
					Me._MemberCore = value.ID
				Else
					Me._MemberCore = New Nullable(Of Decimal)()
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' Second association to MemberCore, distinguished by its own name; it uses the Controller
	''' column and PlanRequests1, so a single MemberCore can appear in both roles without the
	''' collections mixing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_PlanRequest1", Storage:="_MemberCore2", ThisKey:="Controller", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore2() As MemberCore
		Get
			Return Me._MemberCore2.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore2.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCore2.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MemberCore2.Entity = Nothing
					' Removal and addition go through PlanRequests1, not PlanRequests; swapping
					' them would place this object in the wrong list on the MemberCore side.
					previousValue.PlanRequests1.Remove(Me)
				End If
				Me._MemberCore2.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.PlanRequests1.Add(Me)
					' The key written is _Controller, which is why the Controller setter is
					' guarded by this reference.
					Me._Controller = value.ID
				Else
					Me._Controller = New Nullable(Of Decimal)()
				End If
				Me.SendPropertyChanged("MemberCore2")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' Links OwnerPlanRequest to the owner row's ID, keeping the owner's PlanRequests collection in
	''' step with the key field.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerPlanRequest_PlanRequest", Storage:="_OwnerPlanRequest1", ThisKey:="OwnerPlanRequest", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property OwnerPlanRequest1() As OwnerPlanRequest
		Get
			Return Me._OwnerPlanRequest1.Entity
		End Get
		Set
			Dim previousValue As OwnerPlanRequest = Me._OwnerPlanRequest1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._OwnerPlanRequest1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._OwnerPlanRequest1.Entity = Nothing
					previousValue.PlanRequests.Remove(Me)
				End If
				Me._OwnerPlanRequest1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.PlanRequests.Add(Me)
					Me._OwnerPlanRequest = value.ID
				Else
					Me._OwnerPlanRequest = New Nullable(Of Decimal)()
				End If
				Me.SendPropertyChanged("OwnerPlanRequest1")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' Raised before any stored value changes, which is when change tracking can capture the
	''' original state.
	''' </summary>
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	''' <summary>
	''' Raised after the field is updated, carrying the name of the property that changed.
	''' </summary>
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' The handler is read into a local so the event is raised only when at least one listener is
	''' attached; with none, nothing is allocated or called.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		Dim h As PropertyChangingEventHandler = Me.PropertyChangingEvent
		If ((h Is Nothing)  _
					= false) Then
			' Always passes the shared args, so every changing notification carries the same empty
			' property name.
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
		
	End Sub
	
	''' <summary>
	''' Unlike SendPropertyChanging, this builds a new args object for each call so the changed
	''' property's name reaches the listeners.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		Dim h As PropertyChangedEventHandler = Me.PropertyChangedEvent
		If ((h Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
		
	End Sub
	
End Class
