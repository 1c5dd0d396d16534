' Maps one row of the dbo.GasMemberCoreOff table for LINQ to SQL. The row links one GasCourse row
' and one MemberCore row through two NOT NULL foreign keys, and it keeps the off date both as a
' DateTime and as ten-character text. Each property setter does nothing when the value is equal.
' Otherwise it raises PropertyChanging, stores the field and raises PropertyChanged, so a
' change-tracking DataContext sees the edit. Each key column shares its field with an association
' property. That property keeps both ends in step by updating the parent's GasMemberCoreOffs
' collection and copying the parent's ID into the key.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.ComponentModel
Imports System
Imports System.Collections.Generic

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.GasMemberCoreOff")>  _
Partial Public Class GasMemberCoreOff
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' Shared by all instances, so every change notification reuses one args object. Its property
	''' name is empty, so PropertyChanging listeners learn that something is changing but not which
	''' property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _GasCourse As Integer
	
	Private _MemberCore As Decimal
	
	Private _OffDate As Date
	
	Private _OffPersianDate As String
	
	''' <summary>
	''' Holds the related GasCourse row. Once it has a loaded or assigned value, the GasCourse key
	''' can be changed only through GasCourse1.
	''' </summary>
	Private _GasCourse1 As EntityRef(Of GasCourse)

       Private _MemberCore1 As EntityRef(Of MemberCore)
	
	#Region "Extensibility Method Definitions"
	#End Region
	
	Public Sub New()
		MyBase.New
		' Both references start empty, so HasLoadedOrAssignedValue is false and the key setters
		' accept values until an association is loaded or set.
		Me._GasCourse1 = New EntityRef(Of GasCourse)()
           Me._MemberCore1 = New EntityRef(Of MemberCore)()
	End Sub
	
	''' <summary>
	''' The database generates this identity value, and AutoSync.OnInsert copies it back into _ID
	''' after an insert. A new row that was never given an ID therefore reads 0 here until it is
	''' submitted.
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasCourse", DbType:="Int NOT NULL")>  _
	Public Property GasCourse() As Integer
		Get
			Return Me._GasCourse
		End Get
		Set
			If ((Me._GasCourse = value)  _
						= false) Then
				' Changing the raw key while the related GasCourse is loaded or assigned would
				' leave the key and the object disagreeing, so the change is refused with an
				' exception. Set GasCourse1 instead.
				If Me._GasCourse1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._GasCourse = value
				Me.SendPropertyChanged("GasCourse")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0) NOT NULL")>  _
	Public Property MemberCore() As Decimal
		Get
			Return Me._MemberCore
		End Get
		Set
			If ((Me._MemberCore = value)  _
						= false) Then
				' Same rule as GasCourse: once MemberCore1 holds an entity, this key changes only
				' through MemberCore1.
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OffDate", DbType:="DateTime NOT NULL")>  _
	Public Property OffDate() As Date
		Get
			Return Me._OffDate
		End Get
		Set
			If ((Me._OffDate = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._OffDate = value
				Me.SendPropertyChanged("OffDate")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NChar(10) is fixed length, so a shorter text read back from the database comes padded with
	''' spaces. A nine-character value returns with one trailing space, and String.Equals then
	''' treats the unpadded form as different and raises both events.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OffPersianDate", DbType:="NChar(10) NOT NULL", CanBeNull:=false)>  _
	Public Property OffPersianDate() As String
		Get
			Return Me._OffPersianDate
		End Get
		Set
			If (String.Equals(Me._OffPersianDate, value) = false) Then
				Me.SendPropertyChanging
				Me._OffPersianDate = value
				Me.SendPropertyChanged("OffPersianDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasCourse_GasMemberCoreOff", Storage:="_GasCourse1", ThisKey:="GasCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property GasCourse1() As GasCourse
		Get
			Return Me._GasCourse1.Entity
		End Get
		Set
			Dim previousValue As GasCourse = Me._GasCourse1.Entity
			' Runs when the entity differs or when the reference has never been loaded or
			' assigned. Assigning Nothing to an unloaded reference therefore still passes through,
			' resets the key and marks the reference as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._GasCourse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is cleared before this row is removed from the old course's
					' collection, so the link is already gone when that collection changes.
					Me._GasCourse1.Entity = Nothing
					previousValue.GasMemberCoreOffs.Remove(Me)
				End If
				Me._GasCourse1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.GasMemberCoreOffs.Add(Me)
					' Writes the field directly rather than through the GasCourse setter, which
					' would throw now that _GasCourse1 holds a value. For example, a course whose
					' ID is 7 leaves _GasCourse at 7.
					Me._GasCourse = value.ID
				Else
					' With no course, the NOT NULL key falls back to 0, the Integer default.
					Me._GasCourse = CType(Nothing, Integer)
				End If
				Me.SendPropertyChanged("GasCourse1")
			End If
		End Set
	End Property

       <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_GasMemberCoreOff", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
       Public Property MemberCore1() As MemberCore
		Get
               Return Me._MemberCore1.Entity
		End Get
		Set
               Dim previousValue As MemberCore = Me._MemberCore1.Entity
               ' Same detach, attach and key-copy sequence as GasCourse1, applied to the
               ' MemberCore side.
               If ((Object.Equals(previousValue, value) = false) OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
                   Me.SendPropertyChanging()
                   If ((previousValue Is Nothing) = false) Then
                       Me._MemberCore1.Entity = Nothing
                       previousValue.GasMemberCoreOffs.Remove(Me)
                   End If
                   Me._MemberCore1.Entity = value
                   If ((value Is Nothing) = false) Then
                       value.GasMemberCoreOffs.Add(Me)
                       Me._MemberCore = value.ID
                   Else
                       ' Clearing the association leaves the key at 0, the Decimal default.
                       Me._MemberCore = CType(Nothing, Decimal)
                   End If
                   Me.SendPropertyChanged("MemberCore1")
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
	''' Called after the field is stored and with the property's name, so listeners can read the new
	''' value.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
           If ((Object.ReferenceEquals(Me.PropertyChangedEvent, Nothing)) = false) Then
               RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
           End If
	End Sub
End Class
