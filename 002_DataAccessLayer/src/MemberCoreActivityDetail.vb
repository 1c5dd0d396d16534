' Maps rows of dbo.MemberCoreActivityDetail for LINQ to SQL: a database-generated key, two
' parallel groups of capacity and task-count columns, and three foreign keys, each paired with an
' object reference. Two of those references go to MemberCoreSpecialization, using the first and
' second specialization columns, and the third goes to MemberCoreActivity. Each key column and its
' reference must agree. Once a reference is loaded or assigned, its key setter refuses direct
' changes, and the reference setter writes the key field itself while also moving this row between
' the old and new parents' child collections. Every setter notifies changing before the write and
' changed after it, and only when the value really differs.
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Table(Name:="dbo.MemberCoreActivityDetail")>  _
Public Class MemberCoreActivityDetail
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' Shared and reused for every changing notification; its property name is empty, so listeners
	''' are told only that the entity is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _MemberCoreActivity As System.Nullable(Of Decimal)
	
	Private _DetailMemberAfterCapacity As System.Nullable(Of Integer)
	
	Private _DetailMemberBeforeCapacity As System.Nullable(Of Integer)
	
	Private _DetailProjectCapacity As System.Nullable(Of Integer)
	
	Private _DetailProjectTaskCoff As System.Nullable(Of Decimal)
	
	Private _DetailMemberAfterTaskCount As System.Nullable(Of Decimal)
	
	Private _DetailMemberBeforeTaskCount As System.Nullable(Of Decimal)
	
	Private _DetailMemberCoreSpecialization As System.Nullable(Of Decimal)
	
	Private _SecondDetailMemberAfterCapacity As System.Nullable(Of Integer)
	
	Private _SecondDetailMemberBeforeCapacity As System.Nullable(Of Integer)
	
	Private _SecondDetailProjectCapacity As System.Nullable(Of Integer)
	
	Private _SecondDetailProjectTaskCoff As System.Nullable(Of Decimal)
	
	Private _SecondDetailMemberAfterTaskCount As System.Nullable(Of Decimal)
	
	Private _SecondDetailMemberBeforeTaskCount As System.Nullable(Of Decimal)
	
	Private _SecondDetailMemberCoreSpecialization As System.Nullable(Of Decimal)
	
	''' <summary>
	''' Backs MemberCoreSpecialization and pairs with the DetailMemberCoreSpecialization key column.
	''' </summary>
	Private _MemberCoreSpecialization As EntityRef(Of MemberCoreSpecialization)
	
	''' <summary>
	''' Backs MemberCoreSpecialization1 and pairs with the SecondDetailMemberCoreSpecialization key
	''' column.
	''' </summary>
	Private _MemberCoreSpecialization1 As EntityRef(Of MemberCoreSpecialization)
	
	''' <summary>
	''' Backs MemberCoreActivity1 and pairs with the MemberCoreActivity key column.
	''' </summary>
	Private _MemberCoreActivity1 As EntityRef(Of MemberCoreActivity)
	
	Public Sub New()
		MyBase.New
		' The default EntityRef holds no entity and reports no loaded or assigned value, so the
		' key setters below accept changes until a reference is set or loaded.
		Me._MemberCoreSpecialization = CType(Nothing,EntityRef(Of MemberCoreSpecialization))
		Me._MemberCoreSpecialization1 = CType(Nothing,EntityRef(Of MemberCoreSpecialization))
		Me._MemberCoreActivity1 = CType(Nothing,EntityRef(Of MemberCoreActivity))
	End Sub
	
	''' <summary>
	''' The database assigns the identity value, and AutoSync.OnInsert reads it back into this
	''' property after the insert is submitted; before that it stays at zero.
	''' </summary>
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivity", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreActivity() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreActivity
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal and Nothing against 5 as unequal,
			' so assigning Nothing to an already empty key raises no notifications.
			If (Me._MemberCoreActivity.Equals(value) = false) Then
				' Once MemberCoreActivity1 is loaded or assigned, changing the key alone would
				' leave the column and the object reference disagreeing, so the setter throws and
				' the change must go through MemberCoreActivity1.
				If Me._MemberCoreActivity1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCoreActivity = value
				Me.SendPropertyChanged("MemberCoreActivity")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The database computes this column. AutoSync.Always refreshes it after every insert and
	''' update, so a value set here is overwritten on the next submit, and UpdateCheck.Never keeps
	''' it out of the concurrency check.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DetailMemberAfterCapacity", AutoSync:=AutoSync.Always, DbType:="Int", IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property DetailMemberAfterCapacity() As System.Nullable(Of Integer)
		Get
			Return Me._DetailMemberAfterCapacity
		End Get
		Set
			If (Me._DetailMemberAfterCapacity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._DetailMemberAfterCapacity = value
				Me.SendPropertyChanged("DetailMemberAfterCapacity")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DetailMemberBeforeCapacity", DbType:="Int")>  _
	Public Property DetailMemberBeforeCapacity() As System.Nullable(Of Integer)
		Get
			Return Me._DetailMemberBeforeCapacity
		End Get
		Set
			If (Me._DetailMemberBeforeCapacity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._DetailMemberBeforeCapacity = value
				Me.SendPropertyChanged("DetailMemberBeforeCapacity")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DetailProjectCapacity", DbType:="Int")>  _
	Public Property DetailProjectCapacity() As System.Nullable(Of Integer)
		Get
			Return Me._DetailProjectCapacity
		End Get
		Set
			If (Me._DetailProjectCapacity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._DetailProjectCapacity = value
				Me.SendPropertyChanged("DetailProjectCapacity")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DetailProjectTaskCoff", DbType:="Decimal(18,2)")>  _
	Public Property DetailProjectTaskCoff() As System.Nullable(Of Decimal)
		Get
			Return Me._DetailProjectTaskCoff
		End Get
		Set
			If (Me._DetailProjectTaskCoff.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._DetailProjectTaskCoff = value
				Me.SendPropertyChanged("DetailProjectTaskCoff")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Generated and refreshed like DetailMemberAfterTaskCount's capacity counterpart, but declared
	''' Decimal(19,2) while the matching before count is Decimal(18,2).
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DetailMemberAfterTaskCount", AutoSync:=AutoSync.Always, DbType:="Decimal(19,2)", IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property DetailMemberAfterTaskCount() As System.Nullable(Of Decimal)
		Get
			Return Me._DetailMemberAfterTaskCount
		End Get
		Set
			If (Me._DetailMemberAfterTaskCount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._DetailMemberAfterTaskCount = value
				Me.SendPropertyChanged("DetailMemberAfterTaskCount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DetailMemberBeforeTaskCount", DbType:="Decimal(18,2)")>  _
	Public Property DetailMemberBeforeTaskCount() As System.Nullable(Of Decimal)
		Get
			Return Me._DetailMemberBeforeTaskCount
		End Get
		Set
			If (Me._DetailMemberBeforeTaskCount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._DetailMemberBeforeTaskCount = value
				Me.SendPropertyChanged("DetailMemberBeforeTaskCount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DetailMemberCoreSpecialization", DbType:="Decimal(36,0)")>  _
	Public Property DetailMemberCoreSpecialization() As System.Nullable(Of Decimal)
		Get
			Return Me._DetailMemberCoreSpecialization
		End Get
		Set
			If (Me._DetailMemberCoreSpecialization.Equals(value) = false) Then
				' Guarded by the first MemberCoreSpecialization reference; once that is loaded or
				' assigned, set the reference instead of this key.
				If Me._MemberCoreSpecialization.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._DetailMemberCoreSpecialization = value
				Me.SendPropertyChanged("DetailMemberCoreSpecialization")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SecondDetailMemberAfterCapacity", AutoSync:=AutoSync.Always, DbType:="Int", IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property SecondDetailMemberAfterCapacity() As System.Nullable(Of Integer)
		Get
			Return Me._SecondDetailMemberAfterCapacity
		End Get
		Set
			If (Me._SecondDetailMemberAfterCapacity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SecondDetailMemberAfterCapacity = value
				Me.SendPropertyChanged("SecondDetailMemberAfterCapacity")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SecondDetailMemberBeforeCapacity", DbType:="Int")>  _
	Public Property SecondDetailMemberBeforeCapacity() As System.Nullable(Of Integer)
		Get
			Return Me._SecondDetailMemberBeforeCapacity
		End Get
		Set
			If (Me._SecondDetailMemberBeforeCapacity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SecondDetailMemberBeforeCapacity = value
				Me.SendPropertyChanged("SecondDetailMemberBeforeCapacity")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SecondDetailProjectCapacity", DbType:="Int")>  _
	Public Property SecondDetailProjectCapacity() As System.Nullable(Of Integer)
		Get
			Return Me._SecondDetailProjectCapacity
		End Get
		Set
			If (Me._SecondDetailProjectCapacity.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SecondDetailProjectCapacity = value
				Me.SendPropertyChanged("SecondDetailProjectCapacity")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SecondDetailProjectTaskCoff", DbType:="Decimal(18,2)")>  _
	Public Property SecondDetailProjectTaskCoff() As System.Nullable(Of Decimal)
		Get
			Return Me._SecondDetailProjectTaskCoff
		End Get
		Set
			If (Me._SecondDetailProjectTaskCoff.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SecondDetailProjectTaskCoff = value
				Me.SendPropertyChanged("SecondDetailProjectTaskCoff")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SecondDetailMemberAfterTaskCount", AutoSync:=AutoSync.Always, DbType:="Decimal(19,2)", IsDbGenerated:=true, UpdateCheck:=UpdateCheck.Never)>  _
	Public Property SecondDetailMemberAfterTaskCount() As System.Nullable(Of Decimal)
		Get
			Return Me._SecondDetailMemberAfterTaskCount
		End Get
		Set
			If (Me._SecondDetailMemberAfterTaskCount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SecondDetailMemberAfterTaskCount = value
				Me.SendPropertyChanged("SecondDetailMemberAfterTaskCount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SecondDetailMemberBeforeTaskCount", DbType:="Decimal(18,2)")>  _
	Public Property SecondDetailMemberBeforeTaskCount() As System.Nullable(Of Decimal)
		Get
			Return Me._SecondDetailMemberBeforeTaskCount
		End Get
		Set
			If (Me._SecondDetailMemberBeforeTaskCount.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._SecondDetailMemberBeforeTaskCount = value
				Me.SendPropertyChanged("SecondDetailMemberBeforeTaskCount")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SecondDetailMemberCoreSpecialization", DbType:="Decimal(36,0)")>  _
	Public Property SecondDetailMemberCoreSpecialization() As System.Nullable(Of Decimal)
		Get
			Return Me._SecondDetailMemberCoreSpecialization
		End Get
		Set
			If (Me._SecondDetailMemberCoreSpecialization.Equals(value) = false) Then
				' Guarded by the second reference, MemberCoreSpecialization1, not the first, so
				' each key is tied to its own association.
				If Me._MemberCoreSpecialization1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._SecondDetailMemberCoreSpecialization = value
				Me.SendPropertyChanged("SecondDetailMemberCoreSpecialization")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Links through DetailMemberCoreSpecialization to the parent's MemberCoreActivityDetails
	''' collection; the second specialization link below uses a separate collection.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_MemberCoreActivityDetail", Storage:="_MemberCoreSpecialization", ThisKey:="DetailMemberCoreSpecialization", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCoreSpecialization() As MemberCoreSpecialization
		Get
			Return Me._MemberCoreSpecialization.Entity
		End Get
		Set
			Dim previousValue As MemberCoreSpecialization = Me._MemberCoreSpecialization.Entity
			' The second condition lets the first assignment go ahead even when the value equals
			' the empty default, which marks the reference as assigned.
			If ((Object.Equals(previousValue, value)  _
						= false)  _
						OrElse (Me._MemberCoreSpecialization.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' The reference is cleared before the row is removed from the old parent's
				' collection. If that collection's callback sets this property back to Nothing, it
				' then finds the same value with an assigned reference and returns without
				' repeating the work.
				If ((previousValue Is Nothing) _
							= false) Then
					Me._MemberCoreSpecialization.Entity = Nothing
					previousValue.MemberCoreActivityDetails.Remove(Me)
				End If
				Me._MemberCoreSpecialization.Entity = value
				If ((value Is Nothing) _
							= false) Then
					' The row is added to the new parent only after the reference already holds
					' it, so a callback that assigns this property again sees an equal value and
					' does nothing.
					value.MemberCoreActivityDetails.Add(Me)
					' The key field is written directly, bypassing the
					' DetailMemberCoreSpecialization setter, which would throw now that the
					' reference is assigned. For example, assigning a specialization whose ID is 7
					' stores 7 here.
					Me._DetailMemberCoreSpecialization = value.ID
				Else
					' Clearing the reference also clears the key, so the row is saved with no
					' specialization instead of keeping the old ID.
					Me._DetailMemberCoreSpecialization = CType(Nothing,Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCoreSpecialization")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Mirrors MemberCoreSpecialization but goes through SecondDetailMemberCoreSpecialization and
	''' the parent's MemberCoreActivityDetails1 collection, so one specialization can appear in both
	''' roles without the lists mixing.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_MemberCoreActivityDetail1", Storage:="_MemberCoreSpecialization1", ThisKey:="SecondDetailMemberCoreSpecialization", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCoreSpecialization1() As MemberCoreSpecialization
		Get
			Return Me._MemberCoreSpecialization1.Entity
		End Get
		Set
			Dim previousValue As MemberCoreSpecialization = Me._MemberCoreSpecialization1.Entity
			If ((Object.Equals(previousValue, value)  _
						= false)  _
						OrElse (Me._MemberCoreSpecialization1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing) _
							= false) Then
					Me._MemberCoreSpecialization1.Entity = Nothing
					previousValue.MemberCoreActivityDetails1.Remove(Me)
				End If
				Me._MemberCoreSpecialization1.Entity = value
				If ((value Is Nothing) _
							= false) Then
					value.MemberCoreActivityDetails1.Add(Me)
					Me._SecondDetailMemberCoreSpecialization = value.ID
				Else
					Me._SecondDetailMemberCoreSpecialization = CType(Nothing,Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCoreSpecialization1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern as the specialization links, writing the MemberCoreActivity key; the attribute
	''' also records a cascading delete rule for the relationship.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivity_MemberCoreActivityDetail", Storage:="_MemberCoreActivity1", ThisKey:="MemberCoreActivity", OtherKey:="ID", IsForeignKey:=true, DeleteRule:="CASCADE")>  _
	Public Property MemberCoreActivity1() As MemberCoreActivity
		Get
			Return Me._MemberCoreActivity1.Entity
		End Get
		Set
			Dim previousValue As MemberCoreActivity = Me._MemberCoreActivity1.Entity
			If ((Object.Equals(previousValue, value)  _
						= false)  _
						OrElse (Me._MemberCoreActivity1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' Moves this row out of the previous activity's MemberCoreActivityDetails before
				' it joins the new one, clearing the reference first for the same reentrancy
				' reason as above.
				If ((previousValue Is Nothing) _
							= false) Then
					Me._MemberCoreActivity1.Entity = Nothing
					previousValue.MemberCoreActivityDetails.Remove(Me)
				End If
				Me._MemberCoreActivity1.Entity = value
				If ((value Is Nothing) _
							= false) Then
					value.MemberCoreActivityDetails.Add(Me)
					' Copies the activity's ID into the key field directly; assigning Nothing on
					' the next branch leaves the row with no activity key.
					Me._MemberCoreActivity = value.ID
				Else
					Me._MemberCoreActivity = CType(Nothing,Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCoreActivity1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' The check on the generated event field skips RaiseEvent when no handler is attached.
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		' Testing for listeners first means the event arguments are only allocated when someone
		' will receive them.
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
