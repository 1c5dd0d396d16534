' Maps each row of the disjunction.BI_DisjunctionMemberDegree table to an object for LINQ to SQL,
' holding a numeric key, an optional MW_MemberDegree key, a capacity and a description. Each
' column setter raises PropertyChanging before a real change and PropertyChanged after it, which
' lets a DataContext track edits. Two associations keep both sides in step. Children added to
' DisjunctionMemberCoreCapcities are pointed back at this row through the attach and detach
' callbacks, and assigning MW_MemberDegree1 copies its target's ID into the MW_MemberDegree
' column. Once that reference is loaded or assigned, the raw column can no longer be written
' directly.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="disjunction.BI_DisjunctionMemberDegree")>  _
Public Class BI_DisjunctionMemberDegree
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name is reused for every PropertyChanging call,
	''' so listeners learn that something will change but not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _MW_MemberDegree As System.Nullable(Of Short)
	
	Private _Capacity As System.Nullable(Of Integer)
	
	Private _Description As String
	
	''' <summary>
	''' Holds the DisjunctionMemberCoreCapcity rows whose BI_DisjunctionMemberDegree column equals
	''' this row's ID.
	''' </summary>
	Private _DisjunctionMemberCoreCapcities As EntitySet(Of DisjunctionMemberCoreCapcity)
	
	Private _MW_MemberDegree1 As EntityRef(Of MW_MemberDegree)
	
	Public Sub New()
		MyBase.New
		' The callbacks run on Add and Remove, so adding a child to this set is enough to link it
		' in both directions.
		Me._DisjunctionMemberCoreCapcities = New EntitySet(Of DisjunctionMemberCoreCapcity)(AddressOf Me.attach_DisjunctionMemberCoreCapcities, AddressOf Me.detach_DisjunctionMemberCoreCapcities)
		' Starts as an empty reference that is neither loaded nor assigned, which is why the
		' MW_MemberDegree column setter accepts a raw key until the reference is used.
		Me._MW_MemberDegree1 = CType(Nothing,EntityRef(Of MW_MemberDegree))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			' Notifications fire only when the key really differs; assigning the same number does
			' nothing.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberDegree", DbType:="SmallInt")>  _
	Public Property MW_MemberDegree() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberDegree
		End Get
		Set
			' Nullable Equals counts two Nothing values as equal, so clearing an already empty key
			' raises no events.
			If ((Me._MW_MemberDegree.Equals(value) = false)) Then
				' Once MW_MemberDegree1 is loaded or assigned, the key must change through that
				' reference, or the column and the object would disagree.
				If (Me._MW_MemberDegree1.HasLoadedOrAssignedValue) Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberDegree = value
				Me.SendPropertyChanged("MW_MemberDegree")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Capacity", DbType:="Int")>  _
	Public Property Capacity() As System.Nullable(Of Integer)
		Get
			Return Me._Capacity
		End Get
		Set
			If ((Me._Capacity.Equals(value) = false)) Then
				Me.SendPropertyChanging
				Me._Capacity = value
				Me.SendPropertyChanged("Capacity")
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_DisjunctionMemberDegree_DisjunctionMemberCoreCapcity", Storage:="_DisjunctionMemberCoreCapcities", ThisKey:="ID", OtherKey:="BI_DisjunctionMemberDegree")>  _
	Public Property DisjunctionMemberCoreCapcities() As EntitySet(Of DisjunctionMemberCoreCapcity)
		Get
			Return Me._DisjunctionMemberCoreCapcities
		End Get
		Set
			' Assign copies the given items into the existing set instead of replacing the field,
			' so the attach and detach wiring from the constructor stays in place.
			Me._DisjunctionMemberCoreCapcities.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_BI_DisjunctionMemberDegree", Storage:="_MW_MemberDegree1", ThisKey:="MW_MemberDegree", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberDegree1() As MW_MemberDegree
		Get
			Return Me._MW_MemberDegree1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberDegree = Me._MW_MemberDegree1.Entity
			' The second test lets even a first assignment of Nothing go through, which marks the
			' reference as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberDegree1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing) = false) Then
					' Cleared before the removal so that any callback re-entering this setter
					' finds the value already changed and returns at once.
					Me._MW_MemberDegree1.Entity = Nothing
					previousValue.BI_DisjunctionMemberDegrees.Remove(Me)
				End If
				Me._MW_MemberDegree1.Entity = value
				If ((value Is Nothing) = false) Then
					value.BI_DisjunctionMemberDegrees.Add(Me)
					' Keeps the column in step with the object: a parent whose ID is 3 stores 3
					' here, and assigning Nothing clears the key.
					Me._MW_MemberDegree = value.ID
				Else
					Me._MW_MemberDegree = CType(Nothing, Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_MemberDegree1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing) = false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing) = false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Runs when a child is added to the set; assigning Me to the child's
	''' BI_DisjunctionMemberDegree1 runs that setter, which copies this row's ID into the child's
	''' BI_DisjunctionMemberDegree key.
	''' </summary>
	Private Sub attach_DisjunctionMemberCoreCapcities(ByVal entity As DisjunctionMemberCoreCapcity)
		Me.SendPropertyChanging
		entity.BI_DisjunctionMemberDegree1 = Me
	End Sub
	
	''' <summary>
	''' Runs on removal; the child's setter then sets its BI_DisjunctionMemberDegree key to Nothing.
	''' </summary>
	Private Sub detach_DisjunctionMemberCoreCapcities(ByVal entity As DisjunctionMemberCoreCapcity)
		Me.SendPropertyChanging
		entity.BI_DisjunctionMemberDegree1 = Nothing
	End Sub
	
End Class
