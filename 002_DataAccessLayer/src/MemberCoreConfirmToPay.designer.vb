Option Strict Off
Option Explicit On

Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.MemberCoreConfirmToPay")> _
Public Partial Class MemberCoreConfirmToPay
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = new System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
    Private _ID As Decimal

	Private _ProjectNID As System.Nullable(Of Decimal)

    Private _ConfirmDateTimeUser As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _SysComment As String

	Private _ProjectNID1 As EntityRef(Of ProjectNID)

	Public Sub New()
	    Me._ProjectNID1 = CType(Nothing, EntityRef(Of ProjectNID))
	End Sub
	
	<Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Column(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
	Public Property ProjectNID() As System.Nullable(Of Decimal)
		Get
			Return Me._ProjectNID
		End Get
		Set
			If ((Me._ProjectNID.Equals(value) = false)  _
						AndAlso (Me._ProjectNID1.HasLoadedOrAssignedValue = true)) Then
				Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
			End If
			If (Me._ProjectNID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ProjectNID = value
				Me.SendPropertyChanged("ProjectNID")
			End If
		End Set
	End Property
	
	<Column(Storage:="_ConfirmDateTimeUser", DbType:="NVarChar(500)")>  _
	Public Property ConfirmDateTimeUser() As String
		Get
			Return Me._ConfirmDateTimeUser
		End Get
		Set
			If ((String.Equals(Me._ConfirmDateTimeUser, value) = false)  _
						= True) Then
				Me.SendPropertyChanging
				Me._ConfirmDateTimeUser = value
				Me.SendPropertyChanged("ConfirmDateTimeUser")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As System.Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			If ((Me._Modifier.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
			End If
		End Set
	End Property
	
	<Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
	Public Property ModifiedDate() As String
		Get
			Return Me._ModifiedDate
		End Get
		Set
			If ((String.Equals(Me._ModifiedDate, value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._ModifiedDate = value
				Me.SendPropertyChanged("ModifiedDate")
			End If
		End Set
	End Property
	
	<Column(Storage:="_Creator", DbType:="Int")>  _
	Public Property Creator() As System.Nullable(Of Integer)
		Get
			Return Me._Creator
		End Get
		Set
			If ((Me._Creator.Equals(value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._Creator = value
				Me.SendPropertyChanged("Creator")
			End If
		End Set
	End Property
	
	<Column(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
	Public Property CreatedDate() As String
		Get
			Return Me._CreatedDate
		End Get
		Set
			If ((String.Equals(Me._CreatedDate, value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._CreatedDate = value
				Me.SendPropertyChanged("CreatedDate")
			End If
		End Set
	End Property
	
	<Column(Storage:="_SysComment", DbType:="NVarChar(2500)")>  _
	Public Property SysComment() As String
		Get
			Return Me._SysComment
		End Get
		Set
			If ((String.Equals(Me._SysComment, value) = false)  _
						= true) Then
				Me.SendPropertyChanging
				Me._SysComment = value
				Me.SendPropertyChanged("SysComment")
			End If
		End Set
	End Property
	
	<Association(Name:="ProjectNID_MemberCoreConfirmToPay", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ProjectNID1() As ProjectNID
		Get
			Return Me._ProjectNID1.Entity
		End Get
		Set
			Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
			If (((previousValue Is value)  _
						= false)  _
						OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._ProjectNID1.Entity = Nothing
					previousValue.MemberCoreConfirmToPays.Remove(Me)
				End If
				Me._ProjectNID1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreConfirmToPays.Add(Me)
					Me._ProjectNID = value.ID
				Else
					Me._ProjectNID = CType(Nothing, System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("ProjectNID1")
			End If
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
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
