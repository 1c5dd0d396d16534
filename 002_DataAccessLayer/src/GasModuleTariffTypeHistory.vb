' Maps one row of dbo.GasModuleTariffTypeHistory for LINQ to SQL. The row has an identity ID,
' several nullable text and number columns, and five nullable foreign keys to GasRequestCore,
' GasRequestCoreLog, MW_ChangeTariffType, MW_GasModuleStep and MW_GasModuleForMember. Each key
' column is paired with an association property, ending in 1, that shares the same key field.
' Setters compare the new value with the stored one, and only on a change do they raise
' PropertyChanging, store the value and raise PropertyChanged. Association setters move this row
' between parents' GasModuleTariffTypeHistories collections and copy the parent ID into the key,
' while key setters refuse changes once their association holds a value.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.ComponentModel
Imports System
Imports System.Collections.Generic

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.GasModuleTariffTypeHistory")>  _
Partial Public Class GasModuleTariffTypeHistory
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' Shared by all instances, so every notification reuses one args object. Its empty property
	''' name tells PropertyChanging listeners nothing about which property is changing.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	''' <summary>
	''' Nullable because the column allows NULL. Nothing means no GasRequestCore is linked.
	''' </summary>
	Private _GasRequestCore As System.Nullable(Of Decimal)
	
	''' <summary>
	''' Kept as NVarChar(250) text rather than a DateTime, so no date conversion or validation
	''' happens in this class.
	''' </summary>
	Private _LogDateTime As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	''' <summary>
	''' NChar(10) is fixed length, so values read back are space-padded to ten characters and
	''' compare unequal to their unpadded form.
	''' </summary>
	Private _CreatedDate As String
	
	Private _MW_GasModuleStep As System.Nullable(Of Short)
	
	Private _MW_ChangeTariffType As System.Nullable(Of Short)
	
	Private _UserComment As String
	
	Private _CostValueToPay As System.Nullable(Of Integer)
	
	Private _GasRequestCoreLog As System.Nullable(Of Decimal)
	
	Private _SysComment As String
	
	Private _MW_GasModuleForMember As System.Nullable(Of Short)
	
	''' <summary>
	''' Each EntityRef below holds the related row for one key field. The matching key setter
	''' refuses changes once its EntityRef has a loaded or assigned value.
	''' </summary>
	Private _GasRequestCore1 As EntityRef(Of GasRequestCore)
	
	Private _GasRequestCoreLog1 As EntityRef(Of GasRequestCoreLog)
	
	Private _MW_ChangeTariffType1 As EntityRef(Of MW_ChangeTariffType)
	
	Private _MW_GasModuleStep1 As EntityRef(Of MW_GasModuleStep)
	
	Private _MW_GasModuleForMember1 As EntityRef(Of MW_GasModuleForMember)
	
	#Region "Extensibility Method Definitions"
	#End Region
	
	''' <summary>
	''' All five references start with no value, so every key setter is open until its association
	''' is loaded or set.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._GasRequestCore1 = New EntityRef(Of GasRequestCore)()
		Me._GasRequestCoreLog1 = New EntityRef(Of GasRequestCoreLog)()
		Me._MW_ChangeTariffType1 = New EntityRef(Of MW_ChangeTariffType)()
		Me._MW_GasModuleStep1 = New EntityRef(Of MW_GasModuleStep)()
		Me._MW_GasModuleForMember1 = New EntityRef(Of MW_GasModuleForMember)()
	End Sub
	
	''' <summary>
	''' The database generates this identity value, and AutoSync.OnInsert copies it back into _ID
	''' after the insert is submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasRequestCore", DbType:="Decimal(36,0)")>  _
	Public Property GasRequestCore() As System.Nullable(Of Decimal)
		Get
			Return Me._GasRequestCore
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and a value as different from
			' Nothing. Going from Nothing to 5 raises both events, but Nothing to Nothing raises
			' none.
			If (Me._GasRequestCore.Equals(value) = false) Then
				' Refuses a raw key change while GasRequestCore1 holds a loaded or assigned
				' entity, which keeps the key and the object in agreement. Change GasRequestCore1
				' instead.
				If Me._GasRequestCore1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._GasRequestCore = value
				Me.SendPropertyChanged("GasRequestCore")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LogDateTime", DbType:="NVarChar(250)")>  _
	Public Property LogDateTime() As String
		Get
			Return Me._LogDateTime
		End Get
		Set
			' String.Equals is ordinal and handles Nothing. Nothing to Nothing is no change, while
			' Nothing to an empty string, or a change in letter case, counts as one.
			If (String.Equals(Me._LogDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._LogDateTime = value
				Me.SendPropertyChanged("LogDateTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
	Public Property Creator() As System.Nullable(Of Integer)
		Get
			Return Me._Creator
		End Get
		Set
			' Creator has no paired association, so any differing value is accepted without a
			' reference check.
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_GasModuleStep", DbType:="SmallInt")>  _
	Public Property MW_GasModuleStep() As System.Nullable(Of Short)
		Get
			Return Me._MW_GasModuleStep
		End Get
		Set
			If (Me._MW_GasModuleStep.Equals(value) = false) Then
				' Same rule as GasRequestCore, guarded by MW_GasModuleStep1.
				If Me._MW_GasModuleStep1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_GasModuleStep = value
				Me.SendPropertyChanged("MW_GasModuleStep")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ChangeTariffType", DbType:="SmallInt")>  _
	Public Property MW_ChangeTariffType() As System.Nullable(Of Short)
		Get
			Return Me._MW_ChangeTariffType
		End Get
		Set
			If (Me._MW_ChangeTariffType.Equals(value) = false) Then
				' Same rule as GasRequestCore, guarded by MW_ChangeTariffType1.
				If Me._MW_ChangeTariffType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_ChangeTariffType = value
				Me.SendPropertyChanged("MW_ChangeTariffType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserComment", DbType:="NVarChar(MAX)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CostValueToPay", DbType:="Int")>  _
	Public Property CostValueToPay() As System.Nullable(Of Integer)
		Get
			Return Me._CostValueToPay
		End Get
		Set
			' A plain nullable Integer with no association. Nothing and 0 are different values
			' here, so changing one to the other raises both events.
			If (Me._CostValueToPay.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._CostValueToPay = value
				Me.SendPropertyChanged("CostValueToPay")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasRequestCoreLog", DbType:="Decimal(36,0)")>  _
	Public Property GasRequestCoreLog() As System.Nullable(Of Decimal)
		Get
			Return Me._GasRequestCoreLog
		End Get
		Set
			If (Me._GasRequestCoreLog.Equals(value) = false) Then
				' Same rule as GasRequestCore, guarded by GasRequestCoreLog1.
				If Me._GasRequestCoreLog1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._GasRequestCoreLog = value
				Me.SendPropertyChanged("GasRequestCoreLog")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SysComment", DbType:="NVarChar(2500)")>  _
	Public Property SysComment() As String
		Get
			Return Me._SysComment
		End Get
		Set
			If (String.Equals(Me._SysComment, value) = false) Then
				Me.SendPropertyChanging
				Me._SysComment = value
				Me.SendPropertyChanged("SysComment")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_GasModuleForMember", DbType:="SmallInt")>  _
	Public Property MW_GasModuleForMember() As System.Nullable(Of Short)
		Get
			Return Me._MW_GasModuleForMember
		End Get
		Set
			If (Me._MW_GasModuleForMember.Equals(value) = false) Then
				' Same rule as GasRequestCore, guarded by MW_GasModuleForMember1.
				If Me._MW_GasModuleForMember1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_GasModuleForMember = value
				Me.SendPropertyChanged("MW_GasModuleForMember")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasRequestCore_GasModuleTariffTypeHistory", Storage:="_GasRequestCore1", ThisKey:="GasRequestCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property GasRequestCore1() As GasRequestCore
		Get
			Return Me._GasRequestCore1.Entity
		End Get
		Set
			Dim previousValue As GasRequestCore = Me._GasRequestCore1.Entity
			' Runs when the entity differs or when the reference has never been loaded or
			' assigned. Setting Nothing on an untouched reference therefore still clears the key
			' and marks the reference as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._GasRequestCore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is cleared before this row leaves the old request's
					' collection, so the link is already gone when that collection changes.
					Me._GasRequestCore1.Entity = Nothing
					previousValue.GasModuleTariffTypeHistories.Remove(Me)
				End If
				Me._GasRequestCore1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					' Adds this row to the new request's collection. The next line then copies the
					' request's ID into the key field directly, bypassing the GasRequestCore
					' setter, which would throw now that the reference is assigned.
					value.GasModuleTariffTypeHistories.Add(Me)
					Me._GasRequestCore = value.ID
				Else
					' CType(Nothing, Nullable(Of Decimal)) is a Nullable with no value, so
					' detaching stores NULL rather than 0.
					Me._GasRequestCore = CType(Nothing, System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("GasRequestCore1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasRequestCoreLog_GasModuleTariffTypeHistory", Storage:="_GasRequestCoreLog1", ThisKey:="GasRequestCoreLog", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property GasRequestCoreLog1() As GasRequestCoreLog
		Get
			Return Me._GasRequestCoreLog1.Entity
		End Get
		Set
			Dim previousValue As GasRequestCoreLog = Me._GasRequestCoreLog1.Entity
			' Same detach, attach and key-copy sequence as GasRequestCore1, applied to the log
			' row.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._GasRequestCoreLog1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._GasRequestCoreLog1.Entity = Nothing
					previousValue.GasModuleTariffTypeHistories.Remove(Me)
				End If
				Me._GasRequestCoreLog1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.GasModuleTariffTypeHistories.Add(Me)
					Me._GasRequestCoreLog = value.ID
				Else
					' Detaching the log row stores NULL in the key, not 0.
					Me._GasRequestCoreLog = CType(Nothing, System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("GasRequestCoreLog1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ChangeTariffType_GasModuleTariffTypeHistory", Storage:="_MW_ChangeTariffType1", ThisKey:="MW_ChangeTariffType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ChangeTariffType1() As MW_ChangeTariffType
		Get
			Return Me._MW_ChangeTariffType1.Entity
		End Get
		Set
			Dim previousValue As MW_ChangeTariffType = Me._MW_ChangeTariffType1.Entity
			' Same detach, attach and key-copy sequence as GasRequestCore1.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_ChangeTariffType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_ChangeTariffType1.Entity = Nothing
					previousValue.GasModuleTariffTypeHistories.Remove(Me)
				End If
				Me._MW_ChangeTariffType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.GasModuleTariffTypeHistories.Add(Me)
					' The key follows the attached entity. For example, attaching an
					' MW_ChangeTariffType whose ID is 3 sets MW_ChangeTariffType to 3 without
					' passing through its guarded setter.
					Me._MW_ChangeTariffType = value.ID
				Else
					Me._MW_ChangeTariffType = CType(Nothing, System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_ChangeTariffType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_GasModuleStep_GasModuleTariffTypeHistory", Storage:="_MW_GasModuleStep1", ThisKey:="MW_GasModuleStep", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_GasModuleStep1() As MW_GasModuleStep
		Get
			Return Me._MW_GasModuleStep1.Entity
		End Get
		Set
			Dim previousValue As MW_GasModuleStep = Me._MW_GasModuleStep1.Entity
			' Same detach, attach and key-copy sequence as GasRequestCore1, applied to
			' MW_GasModuleStep.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_GasModuleStep1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_GasModuleStep1.Entity = Nothing
					previousValue.GasModuleTariffTypeHistories.Remove(Me)
				End If
				Me._MW_GasModuleStep1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.GasModuleTariffTypeHistories.Add(Me)
					Me._MW_GasModuleStep = value.ID
				Else
					' With no step attached, the SmallInt key becomes NULL.
					Me._MW_GasModuleStep = CType(Nothing, System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_GasModuleStep1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_GasModuleForMember_GasModuleTariffTypeHistory", Storage:="_MW_GasModuleForMember1", ThisKey:="MW_GasModuleForMember", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_GasModuleForMember1() As MW_GasModuleForMember
		Get
			Return Me._MW_GasModuleForMember1.Entity
		End Get
		Set
			Dim previousValue As MW_GasModuleForMember = Me._MW_GasModuleForMember1.Entity
			' Same detach, attach and key-copy sequence as GasRequestCore1, applied to
			' MW_GasModuleForMember.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_GasModuleForMember1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_GasModuleForMember1.Entity = Nothing
					previousValue.GasModuleTariffTypeHistories.Remove(Me)
				End If
				Me._MW_GasModuleForMember1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.GasModuleTariffTypeHistories.Add(Me)
					Me._MW_GasModuleForMember = value.ID
				Else
					' With no entity attached, the SmallInt key becomes NULL.
					Me._MW_GasModuleForMember = CType(Nothing, System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_GasModuleForMember1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
           ' PropertyChangingEvent is the event's implicit backing delegate. It is Nothing while
           ' no handler is attached, and then nothing is raised.
           If ((Object.ReferenceEquals(Me.PropertyChangingEvent, Nothing)) = false) Then
               RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
           End If
	End Sub
	
	''' <summary>
	''' Called after the field is stored and with the property's name, so PropertyChanged listeners
	''' can read the new value.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
           If ((Object.ReferenceEquals(Me.PropertyChangedEvent, Nothing)) = false) Then
               RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
           End If
	End Sub
End Class
