' Maps a row of dbo.MW_ComplainantType, a SmallInt key and a description, to an object for LINQ to
' SQL. It also lists the OwnerComplainant rows whose MW_ComplainantType column refers to this
' type. Setters raise change events only when a value actually differs. When a complainant is
' added to the collection or removed from it, the collection calls back here, and those callbacks
' set or clear the complainant's MW_ComplainantType1 so that both sides agree.
Imports System.Data.SqlClient
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_ComplainantType")>  _
Public Class MW_ComplainantType
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

	Private _ID As Short

	Private _Description As String

	Private _OwnerComplainants As System.Data.Linq.EntitySet(Of OwnerComplainant)

	Public Sub New()
		MyBase.New
		' The attach and detach callbacks run on each Add and Remove on the set, keeping the
		' complainant's MW_ComplainantType1 consistent with membership in this collection.
		Me._OwnerComplainants = New System.Data.Linq.EntitySet(Of OwnerComplainant)(AddressOf Me.attach_OwnerComplainants, AddressOf Me.detach_OwnerComplainants)
	End Sub

	''' <summary>
	''' This key is supplied by the caller rather than generated by the database.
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

	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ComplainantType_OwnerComplainant", Storage:="_OwnerComplainants", ThisKey:="ID", OtherKey:="MW_ComplainantType")>  _
	Public Property OwnerComplainants() As System.Data.Linq.EntitySet(Of OwnerComplainant)
		Get
			Return Me._OwnerComplainants
		End Get
		Set(ByVal value As System.Data.Linq.EntitySet(Of OwnerComplainant))
			' Assign copies the given items into the existing set, so the constructor's callbacks
			' still fire for each item added or removed.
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
	''' Notifies listeners that this type is changing, then points the added complainant's reference
	''' at this type.
	''' </summary>
	Private Sub attach_OwnerComplainants(ByVal entity As OwnerComplainant)
		Me.SendPropertyChanging
		entity.MW_ComplainantType1 = Me
	End Sub

	Private Sub detach_OwnerComplainants(ByVal entity As OwnerComplainant)
		' On removal, the complainant's reference is cleared to Nothing after the same
		' notification.
		Me.SendPropertyChanging
		entity.MW_ComplainantType1 = Nothing
	End Sub

End Class
