' Maps each row of the table dbo.MW_ModuleCapaCityTwoPound to an entity with a small-integer
' primary key, a description and the GasRequestTwoPound rows that point to it. Every setter raises
' a changing notification before it writes and a changed notification after, and only when the
' value really differs. The child collection's attach and detach callbacks point each added
' child's MW_ModuleCapaCityTwoPound1 reference at this row and clear it when the child is removed.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
<Table(Name:="dbo.MW_ModuleCapaCityTwoPound")> _
Public Class MW_ModuleCapaCityTwoPound
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name is reused for every changing notification,
	''' so nothing is allocated per set, but listeners cannot tell which property is about to
	''' change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _GasRequestTwoPounds As EntitySet(Of GasRequestTwoPound)
	
	Public Sub New()
		MyBase.New
		' The two callbacks run whenever a GasRequestTwoPound is added to or removed from this
		' set.
		Me._GasRequestTwoPounds = New EntitySet(Of GasRequestTwoPound)(AddressOf Me.attach_GasRequestTwoPounds, AddressOf Me.detach_GasRequestTwoPounds)
	End Sub
	
	<Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
			If Not (Me._ID = value) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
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
	
	<Association(Name:="MW_ModuleCapaCityTwoPound_GasRequestTwoPound", Storage:="_GasRequestTwoPounds", ThisKey:="ID", OtherKey:="MW_ModuleCapaCityTwoPound")>  _
	Public Property GasRequestTwoPounds() As EntitySet(Of GasRequestTwoPound)
		Get
			Return Me._GasRequestTwoPounds
		End Get
		Set
			' Assign puts the given items into the existing set instead of replacing the field, so
			' the attach and detach callbacks stay wired.
			Me._GasRequestTwoPounds.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing) = false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing) = false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Raising changing first lets a listener see this parent as modified before the child's
	''' reference is rewritten.
	''' </summary>
	Private Sub attach_GasRequestTwoPounds(ByVal entity As GasRequestTwoPound)
		Me.SendPropertyChanging
		entity.MW_ModuleCapaCityTwoPound1 = Me
	End Sub
	
	Private Sub detach_GasRequestTwoPounds(ByVal entity As GasRequestTwoPound)
		Me.SendPropertyChanging
		entity.MW_ModuleCapaCityTwoPound1 = Nothing
	End Sub
End Class
