' Maps a row of dbo.MW_ComplainantStatuse, a SmallInt key and a description, to an object for LINQ
' to SQL. It also exposes the OwnerComplainant rows that refer to this status through their
' MW_ComplainantStatuse column. Setters raise change events only when the value differs, so a
' DataContext can track edits. When a complainant is added to the collection or removed from it,
' the collection calls back into this class, and those callbacks point the complainant's
' MW_ComplainantStatuse1 at this status or clear it.
Imports System.Data.SqlClient
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_ComplainantStatuse")>  _
Public Class MW_ComplainantStatuse
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

	Private _ID As Short

	Private _Description As String

	Private _OwnerComplainants As System.Data.Linq.EntitySet(Of OwnerComplainant)

	Public Sub New()
		MyBase.New
		' The attach and detach callbacks passed here run on each Add and Remove on the set, which
		' keeps the complainant's side of the link in step.
		Me._OwnerComplainants = New System.Data.Linq.EntitySet(Of OwnerComplainant)(AddressOf Me.attach_OwnerComplainants, AddressOf Me.detach_OwnerComplainants)
	End Sub

	''' <summary>
	''' The key is not database-generated, so it must be set before the object is inserted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set(ByVal value As Short)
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
		Set(ByVal value As String)
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ComplainantStatuse_OwnerComplainant", Storage:="_OwnerComplainants", ThisKey:="ID", OtherKey:="MW_ComplainantStatuse")>  _
	Public Property OwnerComplainants() As System.Data.Linq.EntitySet(Of OwnerComplainant)
		Get
			Return Me._OwnerComplainants
		End Get
		Set(ByVal value As System.Data.Linq.EntitySet(Of OwnerComplainant))
			' Assign replaces the contents of the existing set instead of substituting the given
			' object, so the callbacks wired in the constructor stay in force.
			Me._OwnerComplainants.Assign(value)
		End Set
	End Property

	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub

	''' <summary>
	''' Raises PropertyChanging for this status first, then points the added complainant's reference
	''' at this object.
	''' </summary>
	Private Sub attach_OwnerComplainants(ByVal entity As OwnerComplainant)
		Me.SendPropertyChanging
		entity.MW_ComplainantStatuse1 = Me
	End Sub

	Private Sub detach_OwnerComplainants(ByVal entity As OwnerComplainant)
		' Removal clears the complainant's reference to Nothing after the same notification.
		Me.SendPropertyChanging
		entity.MW_ComplainantStatuse1 = Nothing
	End Sub

End Class
