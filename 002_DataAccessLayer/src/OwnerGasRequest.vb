' Maps each row of dbo.OwnerGasRequest to an entity with a database-generated identity key, plain
' columns, one child collection of GasRequestCore and five foreign keys. Each foreign key is
' stored twice, as a raw key field and as an EntityRef exposed by the property with the same name
' plus "1". The reference setters keep both sides consistent: they detach this row from the old
' parent's OwnerGasRequests, attach it to the new one and copy the parent's ID into the raw key.
' After a reference has been loaded or assigned, setting the raw key throws, so from then on the
' key is changed only through the reference. Every change is bracketed by changing and changed
' notifications.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
<Table(Name:="dbo.OwnerGasRequest")> _
Public Class OwnerGasRequest
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _MW_GasReportBranchType As Short
	
	Private _MemberCore As Decimal
	
	Private _ProjectNID As Nullable(Of Decimal)
	
	Private _RequestDate As String
	
	Private _RequestTime As String
	
	Private _GasLetter As Nullable(Of Decimal)
	
	Private _OwnerProject As Decimal
	
	Private _GasRequestCoreDateTime As String
	
	Private _DEMIS_ENDS_ID As Nullable(Of Long)
	
	Private _BI_StepEvvilinCoreSystemTypeForGasRequest As Nullable(Of Decimal)
	
	Private _GasRequestTwoPound As Nullable(Of Decimal)
	
	Private _GasRequestCores As EntitySet(Of GasRequestCore)
	
	Private _GasLetter1 As EntityRef(Of GasLetter)
	
	Private _MW_GasReportBranchType1 As EntityRef(Of MW_GasReportBranchType)
	
	Private _GasRequestTwoPound1 As EntityRef(Of GasRequestTwoPound)
	
	Private _ProjectNID1 As EntityRef(Of ProjectNID)
	
	Private _OwnerProject1 As EntityRef(Of OwnerProject)
	
	Public Sub New()
		MyBase.New
		Me._GasRequestCores = New EntitySet(Of GasRequestCore)(AddressOf Me.attach_GasRequestCores, AddressOf Me.detach_GasRequestCores)
		Me._GasLetter1 = New EntityRef(Of GasLetter)
		Me._MW_GasReportBranchType1 = New EntityRef(Of MW_GasReportBranchType)
		Me._GasRequestTwoPound1 = New EntityRef(Of GasRequestTwoPound)
		Me._ProjectNID1 = New EntityRef(Of ProjectNID)
		Me._OwnerProject1 = New EntityRef(Of OwnerProject)
	End Sub
	
	''' <summary>
	''' The database fills this value on insert and AutoSync.OnInsert reads it back after the
	''' insert, so a new unsaved object holds 0 here.
	''' </summary>
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Column(Storage:="_MW_GasReportBranchType", DbType:="SmallInt NOT NULL")>  _
	Public Property MW_GasReportBranchType() As Short
		Get
			Return Me._MW_GasReportBranchType
		End Get
		Set
			If Not (Me._MW_GasReportBranchType = value) Then
				' Once the related branch type is loaded or assigned, a different raw key would
				' disagree with the reference, so the change is refused and must go through
				' MW_GasReportBranchType1.
				If Me._MW_GasReportBranchType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_GasReportBranchType = value
				Me.SendPropertyChanged("MW_GasReportBranchType")
			End If
		End Set
	End Property
	
	<Column(Storage:="_MemberCore", DbType:="Decimal(36,0) NOT NULL")>  _
	Public Property MemberCore() As Decimal
		Get
			Return Me._MemberCore
		End Get
		Set
			If (Me._MemberCore <> value) Then
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	<Column(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
	Public Property ProjectNID() As Nullable(Of Decimal)
		Get
			Return Me._ProjectNID
		End Get
		Set
			' Equals is used because it treats two Nothing values as equal and Nothing against 5
			' as different, whereas a plain = comparison on nullables would yield Nothing there.
			If Not (Me._ProjectNID.Equals(value)) Then
				If Me._ProjectNID1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._ProjectNID = value
				Me.SendPropertyChanged("ProjectNID")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NChar(10) is fixed width, so a shorter value such as five characters comes back from the
	''' database padded with spaces to ten, and a later compare with the unpadded string counts as a
	''' change.
	''' </summary>
	<Column(Storage:="_RequestDate", DbType:="NChar(10) NOT NULL", CanBeNull:=false)>  _
	Public Property RequestDate() As String
		Get
			Return Me._RequestDate
		End Get
		Set
			If (String.Equals(Me._RequestDate, value) = false) Then
				Me.SendPropertyChanging
				Me._RequestDate = value
				Me.SendPropertyChanged("RequestDate")
			End If
		End Set
	End Property
	
	<Column(Storage:="_RequestTime", DbType:="NChar(10) NOT NULL", CanBeNull:=false)>  _
	Public Property RequestTime() As String
		Get
			Return Me._RequestTime
		End Get
		Set
			If (String.Equals(Me._RequestTime, value) = false) Then
				Me.SendPropertyChanging
				Me._RequestTime = value
				Me.SendPropertyChanged("RequestTime")
			End If
		End Set
	End Property
	
	<Column(Storage:="_GasLetter", DbType:="Decimal(36,0)")>  _
	Public Property GasLetter() As Nullable(Of Decimal)
		Get
			Return Me._GasLetter
		End Get
		Set
			If Not (Me._GasLetter.Equals(value)) Then
				If Me._GasLetter1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._GasLetter = value
				Me.SendPropertyChanged("GasLetter")
			End If
		End Set
	End Property
	
	<Column(Storage:="_OwnerProject", DbType:="Decimal(36,0) NOT NULL")>  _
	Public Property OwnerProject() As Decimal
		Get
			Return Me._OwnerProject
		End Get
		Set
			If (Me._OwnerProject <> value) Then
				If Me._OwnerProject1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._OwnerProject = value
				Me.SendPropertyChanged("OwnerProject")
			End If
		End Set
	End Property
	
	<Column(Storage:="_GasRequestCoreDateTime", DbType:="NVarChar(50)")>  _
	Public Property GasRequestCoreDateTime() As String
		Get
			Return Me._GasRequestCoreDateTime
		End Get
		Set
			If (String.Equals(Me._GasRequestCoreDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._GasRequestCoreDateTime = value
				Me.SendPropertyChanged("GasRequestCoreDateTime")
			End If
		End Set
	End Property
	
	<Column(Storage:="_DEMIS_ENDS_ID", DbType:="BigInt")>  _
	Public Property DEMIS_ENDS_ID() As Nullable(Of Long)
		Get
			Return Me._DEMIS_ENDS_ID
		End Get
		Set
			' No reference guard here, because this class declares no association on this column.
			If Not (Me._DEMIS_ENDS_ID.Equals(value)) Then
				Me.SendPropertyChanging
				Me._DEMIS_ENDS_ID = value
				Me.SendPropertyChanged("DEMIS_ENDS_ID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_BI_StepEvvilinCoreSystemTypeForGasRequest", DbType:="Decimal(36,0)")>  _
	Public Property BI_StepEvvilinCoreSystemTypeForGasRequest() As Nullable(Of Decimal)
		Get
			Return Me._BI_StepEvvilinCoreSystemTypeForGasRequest
		End Get
		Set
			If Not (Me._BI_StepEvvilinCoreSystemTypeForGasRequest.Equals(value)) Then
				Me.SendPropertyChanging
				Me._BI_StepEvvilinCoreSystemTypeForGasRequest = value
				Me.SendPropertyChanged("BI_StepEvvilinCoreSystemTypeForGasRequest")
			End If
		End Set
	End Property
	
	<Column(Storage:="_GasRequestTwoPound", DbType:="Decimal(36,0)")>  _
	Public Property GasRequestTwoPound() As Nullable(Of Decimal)
		Get
			Return Me._GasRequestTwoPound
		End Get
		Set
			If Not (Me._GasRequestTwoPound.Equals(value)) Then
				If Me._GasRequestTwoPound1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._GasRequestTwoPound = value
				Me.SendPropertyChanged("GasRequestTwoPound")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Children are matched by their OwnerGasRequest column equalling this row's ID.
	''' </summary>
	<Association(Name:="OwnerGasRequest_GasRequestCore", Storage:="_GasRequestCores", ThisKey:="ID", OtherKey:="OwnerGasRequest")>  _
	Public Property GasRequestCores() As EntitySet(Of GasRequestCore)
		Get
			Return Me._GasRequestCores
		End Get
		Set
			Me._GasRequestCores.Assign(value)
		End Set
	End Property
	
	<Association(Name:="GasLetter_OwnerGasRequest", Storage:="_GasLetter1", ThisKey:="GasLetter", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property GasLetter1() As GasLetter
		Get
			Return Me._GasLetter1.Entity
		End Get
		Set
			Dim previousValue As GasLetter = Me._GasLetter1.Entity
			' The second test makes the body run even when the same value is assigned to a
			' reference that was never loaded. The first such assignment, even of Nothing,
			' therefore marks it as assigned and syncs the key.
			If ((Object.Equals(previousValue, value) = false) _
						OrElse (Me._GasLetter1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing) _
							= false) Then
					' The reference is cleared before the old parent's collection is changed. A
					' set to Nothing that re-enters during Remove then finds previous and new
					' value equal and a value already assigned, and it stops at the guard.
					Me._GasLetter1.Entity = Nothing
					previousValue.OwnerGasRequests.Remove(Me)
				End If
				Me._GasLetter1.Entity = value
				If ((value Is Nothing) _
							= false) Then
					value.OwnerGasRequests.Add(Me)
					' The field is written directly, not through GasLetter, whose setter would
					' throw now that the reference is assigned.
					Me._GasLetter = value.ID
				Else
					Me._GasLetter = CType(Nothing, Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("GasLetter1")
			End If
		End Set
	End Property
	
	<Association(Name:="MW_GasReportBranchType_OwnerGasRequest", Storage:="_MW_GasReportBranchType1", ThisKey:="MW_GasReportBranchType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_GasReportBranchType1() As MW_GasReportBranchType
		Get
			Return Me._MW_GasReportBranchType1.Entity
		End Get
		Set
			Dim previousValue As MW_GasReportBranchType = Me._MW_GasReportBranchType1.Entity
			If ((Object.Equals(previousValue, value) = false) _
						OrElse (Me._MW_GasReportBranchType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing) _
							= false) Then
					Me._MW_GasReportBranchType1.Entity = Nothing
					previousValue.OwnerGasRequests.Remove(Me)
				End If
				Me._MW_GasReportBranchType1.Entity = value
				If ((value Is Nothing) _
							= false) Then
					value.OwnerGasRequests.Add(Me)
					' The parent's ID becomes the key, for example a branch type with ID 3 leaves
					' 3 here.
					Me._MW_GasReportBranchType = value.ID
				Else
					' The column is NOT NULL Short, so clearing the reference stores 0 rather than
					' a null. The row keeps key 0 unless another branch type is assigned before
					' saving.
					Me._MW_GasReportBranchType = 0
				End If
				Me.SendPropertyChanged("MW_GasReportBranchType1")
			End If
		End Set
	End Property
	
	<Association(Name:="GasRequestTwoPound_OwnerGasRequest", Storage:="_GasRequestTwoPound1", ThisKey:="GasRequestTwoPound", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property GasRequestTwoPound1() As GasRequestTwoPound
		Get
			Return Me._GasRequestTwoPound1.Entity
		End Get
		Set
			Dim previousValue As GasRequestTwoPound = Me._GasRequestTwoPound1.Entity
			If ((Object.Equals(previousValue, value) = false) _
						OrElse (Me._GasRequestTwoPound1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing) _
							= false) Then
					Me._GasRequestTwoPound1.Entity = Nothing
					' The order matches GasLetter1: the reference is cleared first, then the old
					' parent's collection is updated.
					previousValue.OwnerGasRequests.Remove(Me)
				End If
				Me._GasRequestTwoPound1.Entity = value
				If ((value Is Nothing) _
							= false) Then
					value.OwnerGasRequests.Add(Me)
					Me._GasRequestTwoPound = value.ID
				Else
					' A cleared reference leaves a null key, which the nullable Decimal(36,0)
					' column allows.
					Me._GasRequestTwoPound = CType(Nothing, Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("GasRequestTwoPound1")
			End If
		End Set
	End Property
	
	<Association(Name:="ProjectNID_OwnerGasRequest", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ProjectNID1() As ProjectNID
		Get
			Return Me._ProjectNID1.Entity
		End Get
		Set
			Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
			If ((Object.Equals(previousValue, value) = false) _
						OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing) _
							= false) Then
					Me._ProjectNID1.Entity = Nothing
					previousValue.OwnerGasRequests.Remove(Me)
				End If
				Me._ProjectNID1.Entity = value
				If ((value Is Nothing) _
							= false) Then
					value.OwnerGasRequests.Add(Me)
					' The parent's ID is copied into the nullable key field, so the key is no
					' longer Nothing after a non-null assignment.
					Me._ProjectNID = value.ID
				Else
					Me._ProjectNID = CType(Nothing, Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("ProjectNID1")
			End If
		End Set
	End Property
	
	<Association(Name:="OwnerProject_OwnerGasRequest", Storage:="_OwnerProject1", ThisKey:="OwnerProject", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property OwnerProject1() As OwnerProject
		Get
			Return Me._OwnerProject1.Entity
		End Get
		Set
			Dim previousValue As OwnerProject = Me._OwnerProject1.Entity
			If ((Object.Equals(previousValue, value) = false) _
						OrElse (Me._OwnerProject1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing) _
							= false) Then
					Me._OwnerProject1.Entity = Nothing
					previousValue.OwnerGasRequests.Remove(Me)
				End If
				Me._OwnerProject1.Entity = value
				If ((value Is Nothing) _
							= false) Then
					value.OwnerGasRequests.Add(Me)
					Me._OwnerProject = value.ID
				Else
					' CType(Nothing, Decimal) is 0D, because this key column cannot hold null.
					Me._OwnerProject = CType(Nothing, Decimal)
				End If
				Me.SendPropertyChanged("OwnerProject1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Raised before any field is written, so a change tracker listening here can record the
	''' original values first.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing) = false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' A new argument object is built on each call because each one carries the property name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing) = false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Called when a GasRequestCore is added to GasRequestCores. It points the child's reference
	''' back at this row, so both sides agree before any save.
	''' </summary>
	Private Sub attach_GasRequestCores(ByVal entity As GasRequestCore)
		Me.SendPropertyChanging
		entity.OwnerGasRequest1 = Me
	End Sub
	
	''' <summary>
	''' Called on removal from the set and clears the child's back reference.
	''' </summary>
	Private Sub detach_GasRequestCores(ByVal entity As GasRequestCore)
		Me.SendPropertyChanging
		entity.OwnerGasRequest1 = Nothing
	End Sub
End Class
