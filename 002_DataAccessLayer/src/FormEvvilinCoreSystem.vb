' Maps a database row to an object for LINQ to SQL, with two child collections and two parent
' references alongside the scalar columns. Adding or removing a child calls back into this class,
' which points the child's back reference at this form or clears it. Setting a parent reference
' moves this form from the old parent's FormEvvilinCoreSystems collection to the new one's and
' copies the parent's ID into the matching raw key field. The raw key and the reference share
' state, so once a reference is loaded or assigned, the key can only change through the reference.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' Maps one row of dbo.FormEvvilinCoreSystem. Each setter raises PropertyChanging before the write
''' and PropertyChanged after it, and only when the value really differs, so the DataContext records
''' real edits only.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.FormEvvilinCoreSystem")>  _
Public Class FormEvvilinCoreSystem
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance, with an empty property name, is reused for every PropertyChanging
	''' raise, so no new arguments are allocated per edit.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Filled by the database on insert, because the column is marked IsDbGenerated with AutoSync
	''' OnInsert.
	''' </summary>
	Private _ID As Decimal
	
	Private _EvvilinCoreSystem As Nullable(Of Decimal)
	
	Private _BI_StepEvvilinCoreSystemType As Nullable(Of Decimal)
	
	Private _Description As String
	
	Private _GasRequestForms As EntitySet(Of GasRequestForm)
	
	Private _FormEvvilinCoreSystemConditions As EntitySet(Of FormEvvilinCoreSystemCondition)
	
	Private _EvvilinCoreSystem1 As EntityRef(Of EvvilinCoreSystem)
	
	Private _BI_StepEvvilinCoreSystemType1 As EntityRef(Of BI_StepEvvilinCoreSystemType)
	
	''' <summary>
	''' Has no Column attribute, so LINQ to SQL neither loads nor saves it; it lives only on the
	''' object.
	''' </summary>
	Public Extra_JSONVal As String
	
	Public Sub New()
		MyBase.New
		' The two callbacks run whenever an entity is added to or removed from the set, including
		' through Assign.
		Me._GasRequestForms = New EntitySet(Of GasRequestForm)(AddressOf Me.attach_GasRequestForms, AddressOf Me.detach_GasRequestForms)
		Me._FormEvvilinCoreSystemConditions = New EntitySet(Of FormEvvilinCoreSystemCondition)(AddressOf Me.attach_FormEvvilinCoreSystemConditions, AddressOf Me.detach_FormEvvilinCoreSystemConditions)
		' Starts with no loaded or assigned value, so the raw key setter may still write until the
		' reference is set or loaded.
		Me._EvvilinCoreSystem1 = New EntityRef(Of EvvilinCoreSystem)
		Me._BI_StepEvvilinCoreSystemType1 = New EntityRef(Of BI_StepEvvilinCoreSystemType)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Equal values skip both events, so writing the same ID again is not recorded as an
			' edit.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EvvilinCoreSystem", DbType:="Decimal(36,0)")>  _
	Public Property EvvilinCoreSystem() As Nullable(Of Decimal)
		Get
			Return Me._EvvilinCoreSystem
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal, so Nothing to Nothing raises
			' nothing, while Nothing to 5 counts as a change.
			If (Me._EvvilinCoreSystem.Equals(value) = false) Then
				' Once the related entity is loaded or assigned, the key may change only through
				' EvvilinCoreSystem1, because setting the raw column would leave the two out of
				' step.
				If Me._EvvilinCoreSystem1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._EvvilinCoreSystem = value
				Me.SendPropertyChanged("EvvilinCoreSystem")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_StepEvvilinCoreSystemType", DbType:="Decimal(36,0)")>  _
	Public Property BI_StepEvvilinCoreSystemType() As Nullable(Of Decimal)
		Get
			Return Me._BI_StepEvvilinCoreSystemType
		End Get
		Set
			If (Me._BI_StepEvvilinCoreSystemType.Equals(value) = false) Then
				If Me._BI_StepEvvilinCoreSystemType1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_StepEvvilinCoreSystemType = value
				Me.SendPropertyChanged("BI_StepEvvilinCoreSystemType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			' Shared String.Equals accepts Nothing on either side and compares ordinally, so "abc"
			' to "ABC" or Nothing to an empty string is a change.
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="FormEvvilinCoreSystem_GasRequestForm", Storage:="_GasRequestForms", ThisKey:="ID", OtherKey:="FormEvvilinCoreSystem")>  _
	Public Property GasRequestForms() As EntitySet(Of GasRequestForm)
		Get
			Return Me._GasRequestForms
		End Get
		Set
			' Assign fills the existing set rather than replacing it, so the attach and detach
			' callbacks stay wired.
			Me._GasRequestForms.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="FormEvvilinCoreSystem_FormEvvilinCoreSystemCondition", Storage:="_FormEvvilinCoreSystemConditions", ThisKey:="ID", OtherKey:="FormEvvilinCoreSystem")>  _
	Public Property FormEvvilinCoreSystemConditions() As EntitySet(Of FormEvvilinCoreSystemCondition)
		Get
			Return Me._FormEvvilinCoreSystemConditions
		End Get
		Set
			Me._FormEvvilinCoreSystemConditions.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="EvvilinCoreSystem_FormEvvilinCoreSystem", Storage:="_EvvilinCoreSystem1", ThisKey:="EvvilinCoreSystem", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property EvvilinCoreSystem1() As EvvilinCoreSystem
		Get
			Return Me._EvvilinCoreSystem1.Entity
		End Get
		Set
			Dim previousValue As EvvilinCoreSystem = Me._EvvilinCoreSystem1.Entity
			' Even when the values match, the write goes ahead if the reference was never loaded
			' or assigned, so assigning Nothing still marks it as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._EvvilinCoreSystem1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' Clearing Entity before Remove means that if the old parent's collection
					' calls back into this setter, it finds Nothing already set and stops.
					Me._EvvilinCoreSystem1.Entity = Nothing
					previousValue.FormEvvilinCoreSystems.Remove(Me)
				End If
				Me._EvvilinCoreSystem1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.FormEvvilinCoreSystems.Add(Me)
					' The field is written directly because the EvvilinCoreSystem setter would
					' throw now that the reference is assigned; a parent with ID 7 sets the key to
					' 7.
					Me._EvvilinCoreSystem = value.ID
				Else
					' Clearing the reference also nulls the key column, so the row is saved with
					' no parent.
					Me._EvvilinCoreSystem = Nothing
				End If
				Me.SendPropertyChanged("EvvilinCoreSystem1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_StepEvvilinCoreSystemType_FormEvvilinCoreSystem", Storage:="_BI_StepEvvilinCoreSystemType1", ThisKey:="BI_StepEvvilinCoreSystemType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_StepEvvilinCoreSystemType1() As BI_StepEvvilinCoreSystemType
		Get
			Return Me._BI_StepEvvilinCoreSystemType1.Entity
		End Get
		Set
			Dim previousValue As BI_StepEvvilinCoreSystemType = Me._BI_StepEvvilinCoreSystemType1.Entity
			' Follows the same order as EvvilinCoreSystem1, against the type's
			' FormEvvilinCoreSystems collection.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_StepEvvilinCoreSystemType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_StepEvvilinCoreSystemType1.Entity = Nothing
					previousValue.FormEvvilinCoreSystems.Remove(Me)
				End If
				Me._BI_StepEvvilinCoreSystemType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.FormEvvilinCoreSystems.Add(Me)
					' As in EvvilinCoreSystem1, the key is copied into the field, bypassing the
					' throwing setter.
					Me._BI_StepEvvilinCoreSystemType = value.ID
				Else
					Me._BI_StepEvvilinCoreSystemType = Nothing
				End If
				Me.SendPropertyChanged("BI_StepEvvilinCoreSystemType1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' Raised before each write so the DataContext can capture the original values.
		RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		' Unlike the changing event, each raise carries the name of the property that changed.
		RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
	End Sub
	
	Private Sub attach_GasRequestForms(ByVal entity As GasRequestForm)
		' Marks this form as changing before the child is linked to it.
		Me.SendPropertyChanging
		' Assigning the back reference also rewrites the child's FormEvvilinCoreSystem key from
		' this form's ID.
		entity.FormEvvilinCoreSystem1 = Me
	End Sub
	
	Private Sub detach_GasRequestForms(ByVal entity As GasRequestForm)
		Me.SendPropertyChanging
		' Unlinks the child through its own reference setter rather than by touching its key
		' field.
		entity.FormEvvilinCoreSystem1 = Nothing
	End Sub
	
	Private Sub attach_FormEvvilinCoreSystemConditions(ByVal entity As FormEvvilinCoreSystemCondition)
		Me.SendPropertyChanging
		' Works the same way as attach_GasRequestForms, for condition rows.
		entity.FormEvvilinCoreSystem1 = Me
	End Sub
	
	Private Sub detach_FormEvvilinCoreSystemConditions(ByVal entity As FormEvvilinCoreSystemCondition)
		Me.SendPropertyChanging
		entity.FormEvvilinCoreSystem1 = Nothing
	End Sub
End Class
