' Maps one row of dbo.RefAvarageDailyWork to an object for LINQ to SQL: a database-generated ID, a
' nullable MCoff float, and three nullable foreign keys, each paired with an EntityRef holding the
' related BI_City, MW_MemberCourse or MW_MemberDegree object. Every setter compares the new value
' with the stored one and, only when they differ, raises PropertyChanging before writing and
' PropertyChanged after. A key column and its reference property are kept in step. Once a
' reference has been loaded or assigned, the key can change only through the reference property,
' which copies the related object's ID into the key field.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.RefAvarageDailyWork")>  _
Public Class RefAvarageDailyWork
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name serves every PropertyChanging event, so no
	''' allocation happens per set, and handlers cannot tell from the arguments which property is
	''' about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _MW_MemberCourse As System.Nullable(Of Short)
	
	Private _MW_MemberDegree As System.Nullable(Of Short)
	
	Private _MCoff As System.Nullable(Of Double)
	
	Private _BI_City As System.Nullable(Of Integer)
	
	''' <summary>
	''' Until an entity is assigned or loaded, HasLoadedOrAssignedValue is False; both the key
	''' setters and the reference setters branch on that flag.
	''' </summary>
	Private _BI_City1 As EntityRef(Of BI_City)
	
	Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
	
	Private _MW_MemberDegree1 As EntityRef(Of MW_MemberDegree)
	
    ''' <summary>
    ''' Creating the three references up front lets the reference getters read Entity and the
    ''' setters test HasLoadedOrAssignedValue without checking for Nothing.
    ''' </summary>
    Public Sub New()
		MyBase.New
		Me._BI_City1 = New EntityRef(Of BI_City)
		Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)
		Me._MW_MemberDegree1 = New EntityRef(Of MW_MemberDegree)
    End Sub
	
	''' <summary>
	''' IsDbGenerated with AutoSync.OnInsert means the database assigns this identity value on
	''' insert and it is read back into _ID afterwards, so a value set here before insert is not
	''' what gets stored.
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
	Public Property MW_MemberCourse() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCourse
		End Get
		Set
			' Nullable Equals treats Nothing as equal to Nothing, so assigning Nothing to an empty
			' key raises no events.
			If (Me._MW_MemberCourse.Equals(value) = false) Then
				' Once the MW_MemberCourse1 reference is loaded or assigned, changing the raw key
				' here would make it disagree with that object, so the setter throws instead;
				' change the key by assigning MW_MemberCourse1.
				If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberDegree", DbType:="SmallInt")>  _
	Public Property MW_MemberDegree() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberDegree
		End Get
		Set
			If (Me._MW_MemberDegree.Equals(value) = false) Then
				If Me._MW_MemberDegree1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_MemberDegree = value
				Me.SendPropertyChanged("MW_MemberDegree")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MCoff", DbType:="Float")>  _
	Public Property MCoff() As System.Nullable(Of Double)
		Get
			Return Me._MCoff
		End Get
		Set
			If (Me._MCoff.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MCoff = value
				Me.SendPropertyChanged("MCoff")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_City", DbType:="Int")>  _
	Public Property BI_City() As System.Nullable(Of Integer)
		Get
			Return Me._BI_City
		End Get
		Set
			If (Me._BI_City.Equals(value) = false) Then
				If Me._BI_City1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BI_City = value
				Me.SendPropertyChanged("BI_City")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_RefAvarageDailyWork", Storage:="_BI_City1", ThisKey:="BI_City", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_City1() As BI_City
		Get
			Return Me._BI_City1.Entity
		End Get
		Set
			' The setter still proceeds when the value is unchanged but the reference was never
			' loaded or assigned, so a first assignment of Nothing marks the reference as
			' assigned.
			Dim previousValue As BI_City = Me._BI_City1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_City1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' The reference is cleared before removing this row from the old city's
				' collection; if that removal calls back into this setter with Nothing, the
				' callback sees an equal, assigned value and returns.
				If (previousValue Is Nothing) = false Then
					Me._BI_City1.Entity = Nothing
					previousValue.RefAvarageDailyWorks.Remove(Me)
				End If
				Me._BI_City1.Entity = value
				If (value Is Nothing) = false Then
					value.RefAvarageDailyWorks.Add(Me)
					' The key field is written directly, not through BI_City, because that setter
					' would throw now that the reference is assigned. For example, assigning a
					' city whose ID is 7 sets _BI_City to 7, and assigning Nothing sets it to
					' Nothing.
					Me._BI_City = value.ID
				Else
					Me._BI_City = Nothing
				End If
				' Only "BI_City1" is reported, so a listener watching "BI_City" is not told that
				' the key changed here.
				Me.SendPropertyChanged("BI_City1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_RefAvarageDailyWork", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCourse1() As MW_MemberCourse
		Get
			Return Me._MW_MemberCourse1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (previousValue Is Nothing) = false Then
					Me._MW_MemberCourse1.Entity = Nothing
					previousValue.RefAvarageDailyWorks.Remove(Me)
				End If
				Me._MW_MemberCourse1.Entity = value
				If (value Is Nothing) = false Then
					value.RefAvarageDailyWorks.Add(Me)
					Me._MW_MemberCourse = value.ID
				Else
					Me._MW_MemberCourse = Nothing
				End If
				Me.SendPropertyChanged("MW_MemberCourse1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_RefAvarageDailyWork", Storage:="_MW_MemberDegree1", ThisKey:="MW_MemberDegree", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberDegree1() As MW_MemberDegree
		Get
			Return Me._MW_MemberDegree1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberDegree = Me._MW_MemberDegree1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberDegree1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (previousValue Is Nothing) = false Then
					Me._MW_MemberDegree1.Entity = Nothing
					previousValue.RefAvarageDailyWorks.Remove(Me)
				End If
				Me._MW_MemberDegree1.Entity = value
				If (value Is Nothing) = false Then
					value.RefAvarageDailyWorks.Add(Me)
					Me._MW_MemberDegree = value.ID
				Else
					Me._MW_MemberDegree = Nothing
				End If
				Me.SendPropertyChanged("MW_MemberDegree1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the hidden field behind the event, and it is Nothing while no
		' handler is attached, so the check skips raising with no listeners.
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
End Class
