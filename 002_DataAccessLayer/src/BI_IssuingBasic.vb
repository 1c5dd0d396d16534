' Maps rows of dbo.BI_IssuingBasic for LINQ to SQL, with a database-generated key, text and audit
' columns, three child collections and one parent reference. Scalar setters raise
' PropertyChanging, write the field and raise PropertyChanged, and only when the value actually
' changes. The parent side is held twice: as the raw key _MW_MemberCoreType and as the entity in
' _MW_MemberCoreType1. The MW_MemberCoreType1 setter keeps both in step and updates the parent's
' BI_IssuingBasics list. The child collections call private attach and detach handlers, so a child
' added or removed has its BI_IssuingBasic1 pointed at this object or cleared.
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports system.ComponentModel


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_IssuingBasic")>  _
Public Class BI_IssuingBasic
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' A single shared argument with an empty property name is reused for every PropertyChanging
	''' event, so no new object is built per change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _EntityCode As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _MW_MemberCoreType As System.Nullable(Of Short)
	
	Private _MemberCoreSpecializationHistories As EntitySet(Of MemberCoreSpecializationHistory)
	
	Private _MemberCoreSpecializations As EntitySet(Of MemberCoreSpecialization)
	
	Private _MemberCoreSpecializationRequests As EntitySet(Of MemberCoreSpecializationRequest)
	
	''' <summary>
	''' Holds the parent entity itself. Once it has been loaded or assigned, the raw key field may
	''' only change through the MW_MemberCoreType1 setter.
	''' </summary>
	Private _MW_MemberCoreType1 As EntityRef(Of MW_MemberCoreType)
	
	Public Sub New()
		MyBase.New
		' Each collection is built with this object's attach and detach handlers, so both ends of
		' the relationship move together whenever the collection is edited.
		Me._MemberCoreSpecializationHistories = New EntitySet(Of MemberCoreSpecializationHistory)(AddressOf Me.attach_MemberCoreSpecializationHistories, AddressOf Me.detach_MemberCoreSpecializationHistories)
		Me._MemberCoreSpecializations = New EntitySet(Of MemberCoreSpecialization)(AddressOf Me.attach_MemberCoreSpecializations, AddressOf Me.detach_MemberCoreSpecializations)
		Me._MemberCoreSpecializationRequests = New EntitySet(Of MemberCoreSpecializationRequest)(AddressOf Me.attach_MemberCoreSpecializationRequests, AddressOf Me.detach_MemberCoreSpecializationRequests)
		Me._MW_MemberCoreType1 = New EntityRef(Of MW_MemberCoreType)()
	End Sub
	
	''' <summary>
	''' SmallInt IDENTITY with AutoSync.OnInsert: the database picks the key on insert and LINQ to
	''' SQL reads it back into _ID. Values stay within the Short range, at most 32767.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Short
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="NVarChar(50)")>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As System.Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			' Nullable Equals treats Nothing and 0 as different, so going from Nothing to 0 raises
			' both events, while Nothing to Nothing raises none.
			If (Me._Modifier.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NChar(10) is fixed length, so SQL Server pads shorter text with spaces. An 8-character value
	''' read back has 2 trailing spaces and no longer matches the unpadded string in the comparison
	''' below.
	''' </summary>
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCoreType", DbType:="SmallInt")>  _
	Public Property MW_MemberCoreType() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCoreType
		End Get
		Set
			If (Me._MW_MemberCoreType.Equals(value) = false) Then
				' After the parent reference has been loaded or assigned, changing only the raw
				' key would leave the two out of step, so the setter throws instead.
				If (Me._MW_MemberCoreType1.HasLoadedOrAssignedValue = true) Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCoreType = value
				Me.SendPropertyChanged("MW_MemberCoreType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_IssuingBasic_MemberCoreSpecializationHistory", Storage:="_MemberCoreSpecializationHistories", ThisKey:="ID", OtherKey:="BI_IssuingBasic")>  _
	Public Property MemberCoreSpecializationHistories() As EntitySet(Of MemberCoreSpecializationHistory)
		Get
			Return Me._MemberCoreSpecializationHistories
		End Get
		Set
			' Assign replaces the contents of the existing set rather than the set object, so the
			' attach and detach handlers stay wired.
			Me._MemberCoreSpecializationHistories.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_IssuingBasic_MemberCoreSpecialization", Storage:="_MemberCoreSpecializations", ThisKey:="ID", OtherKey:="BI_IssuingBasic")>  _
	Public Property MemberCoreSpecializations() As EntitySet(Of MemberCoreSpecialization)
		Get
			Return Me._MemberCoreSpecializations
		End Get
		Set
			Me._MemberCoreSpecializations.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_IssuingBasic_MemberCoreSpecializationRequest", Storage:="_MemberCoreSpecializationRequests", ThisKey:="ID", OtherKey:="BI_IssuingBasic")>  _
	Public Property MemberCoreSpecializationRequests() As EntitySet(Of MemberCoreSpecializationRequest)
		Get
			Return Me._MemberCoreSpecializationRequests
		End Get
		Set
			Me._MemberCoreSpecializationRequests.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCoreType_BI_IssuingBasic", Storage:="_MW_MemberCoreType1", ThisKey:="MW_MemberCoreType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCoreType1() As MW_MemberCoreType
		Get
			Return Me._MW_MemberCoreType1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCoreType = Me._MW_MemberCoreType1.Entity
			If ((Object.Equals(previousValue, value) = false) _
						OrElse (Me._MW_MemberCoreType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is cleared before Remove. A call back into this setter with
					' Nothing during that Remove then matches the equality test and does nothing.
					Me._MW_MemberCoreType1.Entity = Nothing
					previousValue.BI_IssuingBasics.Remove(Me)
				End If
				Me._MW_MemberCoreType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.BI_IssuingBasics.Add(Me)
					' The key is written to the field directly, because the MW_MemberCoreType
					' setter would throw now that the reference holds a value. A parent with ID 3
					' stores 3, and Nothing stores a null key.
					Me._MW_MemberCoreType = value.ID
				Else
					Me._MW_MemberCoreType = CType(Nothing,Short?)
				End If
				Me.SendPropertyChanged("MW_MemberCoreType1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Raises PropertyChanging with no matching PropertyChanged before pointing the added child
	''' back at this object; the other five handlers below follow the same pattern.
	''' </summary>
	Private Sub attach_MemberCoreSpecializationHistories(ByVal entity As MemberCoreSpecializationHistory)
		Me.SendPropertyChanging
		entity.BI_IssuingBasic1 = Me
	End Sub
	
	Private Sub detach_MemberCoreSpecializationHistories(ByVal entity As MemberCoreSpecializationHistory)
		Me.SendPropertyChanging
		' Called when a child leaves the collection; clearing its back-reference keeps the child
		' from still naming this object.
		entity.BI_IssuingBasic1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreSpecializations(ByVal entity As MemberCoreSpecialization)
		Me.SendPropertyChanging
		entity.BI_IssuingBasic1 = Me
	End Sub
	
	Private Sub detach_MemberCoreSpecializations(ByVal entity As MemberCoreSpecialization)
		Me.SendPropertyChanging
		entity.BI_IssuingBasic1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreSpecializationRequests(ByVal entity As MemberCoreSpecializationRequest)
		Me.SendPropertyChanging
		entity.BI_IssuingBasic1 = Me
	End Sub
	
	Private Sub detach_MemberCoreSpecializationRequests(ByVal entity As MemberCoreSpecializationRequest)
		Me.SendPropertyChanging
		entity.BI_IssuingBasic1 = Nothing
	End Sub
End Class
