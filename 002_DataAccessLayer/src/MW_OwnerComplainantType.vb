' Maps rows of the dbo.MW_OwnerComplainantType table to objects for LINQ to SQL. Each object holds
' a small-integer key, a description, and the OwnerComplainant rows whose MW_OwnerComplainantType
' column points at that key. Setters raise PropertyChanging before a real change and
' PropertyChanged after it, so a DataContext can track edits. The child collection calls back into
' this class whenever an item is added or removed, which keeps each child's reference to its type
' in step.
Imports SelnoFenEnum
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_OwnerComplainantType")>  _
Public Class MW_OwnerComplainantType
	Inherits Object
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name serves every PropertyChanging event, so no
	''' arguments object is allocated per change.
	''' </summary>
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _OwnerComplainants As EntitySet(Of OwnerComplainant)
	
	Public Sub New()
		MyBase.New
		' Wires the collection's add and remove callbacks. Without them, adding a child here would
		' leave the child's own type reference unset.
		Me._OwnerComplainants = New EntitySet(Of OwnerComplainant)(AddressOf Me.attach_OwnerComplainants, AddressOf Me.detach_OwnerComplainants)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_OwnerComplainantType_OwnerComplainant", Storage:="_OwnerComplainants", ThisKey:="ID", OtherKey:="MW_OwnerComplainantType")>  _
	Public Property OwnerComplainants() As EntitySet(Of OwnerComplainant)
		Get
			Return Me._OwnerComplainants
		End Get
		Set
			' Assign copies the given items into the existing collection rather than replacing the
			' field, so the attach and detach callbacks stay wired.
			Me._OwnerComplainants.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Runs when an item is added to OwnerComplainants. It signals a pending change on this object,
	''' then points the child back here.
	''' </summary>
	Private Sub attach_OwnerComplainants(ByVal entity As OwnerComplainant)
		Me.SendPropertyChanging
		entity.MW_OwnerComplainantType1 = Me
	End Sub
	
	''' <summary>
	''' Mirror of the add callback: signals the change, then clears the child's back-reference.
	''' </summary>
	Private Sub detach_OwnerComplainants(ByVal entity As OwnerComplainant)
		Me.SendPropertyChanging
		entity.MW_OwnerComplainantType1 = Nothing
	End Sub
End Class
