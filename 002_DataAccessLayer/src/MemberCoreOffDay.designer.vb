Option Strict Off
Option Explicit On

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreOffDay")>  _
Public Class MemberCoreOffDay
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _MemberCore As System.Nullable(Of Decimal)
	
	Private _EndDateValidation As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _BI_ValidationComment As System.Nullable(Of Integer)
	
	Private _SanadForUnValidDate As String
	
	Private _BI_ValidationComment1 As System.Data.Linq.EntityRef(Of BI_ValidationComment)
	
	Private _MemberCore1 As System.Data.Linq.EntityRef(Of MemberCore)
	
	Public Sub New()
		MyBase.New
		Me._BI_ValidationComment1 = CType(Nothing,System.Data.Linq.EntityRef(Of BI_ValidationComment))
		Me._MemberCore1 = CType(Nothing,System.Data.Linq.EntityRef(Of MemberCore))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
			If (Me._MemberCore.Equals(value) = false) Then
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndDateValidation", DbType:="NChar(10)")>  _
	Public Property EndDateValidation() As String
		Get
			Return Me._EndDateValidation
		End Get
		Set
			If (String.Equals(Me._EndDateValidation, value) = false) Then
				Me.SendPropertyChanging
				Me._EndDateValidation = value
				Me.SendPropertyChanged("EndDateValidation")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As System.Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			If (Me._Modifier.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
	Public Property ModifiedDate() As String
		Get
			Return Me._ModifiedDate
		End Get
		Set
			If (String.Equals(Me._ModifiedDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ModifiedDate = value
				Me.SendPropertyChanged("ModifiedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
	Public Property Creator() As System.Nullable(Of Integer)
		Get
			Return Me._Creator
		End Get
		Set
			If (Me._Creator.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Creator = value
				Me.SendPropertyChanged("Creator")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
	Public Property CreatedDate() As String
		Get
			Return Me._CreatedDate
		End Get
		Set
			If (String.Equals(Me._CreatedDate, value) = false) Then
				Me.SendPropertyChanging
				Me._CreatedDate = value
				Me.SendPropertyChanged("CreatedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ValidationComment", DbType:="Int")>  _
	Public Property BI_ValidationComment() As System.Nullable(Of Integer)
		Get
			Return Me._BI_ValidationComment
		End Get
		Set
			If (Me._BI_ValidationComment.Equals(value) = false) Then
				If Me._BI_ValidationComment1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_ValidationComment = value
				Me.SendPropertyChanged("BI_ValidationComment")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SanadForUnValidDate", DbType:="NVarChar(250)")>  _
	Public Property SanadForUnValidDate() As String
		Get
			Return Me._SanadForUnValidDate
		End Get
		Set
			If (String.Equals(Me._SanadForUnValidDate, value) = false) Then
				Me.SendPropertyChanging
				Me._SanadForUnValidDate = value
				Me.SendPropertyChanged("SanadForUnValidDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ValidationComment_MemberCoreOffDay", Storage:="_BI_ValidationComment1", ThisKey:="BI_ValidationComment", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_ValidationComment1() As BI_ValidationComment
		Get
			Return Me._BI_ValidationComment1.Entity
		End Get
		Set
			Dim previousValue As BI_ValidationComment = Me._BI_ValidationComment1.Entity
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_ValidationComment1.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_ValidationComment1.Entity = Nothing
					previousValue.MemberCoreOffDays.Remove(Me)
				End If
				Me._BI_ValidationComment1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreOffDays.Add(Me)
					Me._BI_ValidationComment = value.ID
				Else
					Me._BI_ValidationComment = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_ValidationComment1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreOffDay", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore1() As MemberCore
		Get
			Return Me._MemberCore1.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore1.Entity
			If (Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MemberCore1.Entity = Nothing
					previousValue.MemberCoreOffDays.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MemberCoreOffDays.Add(Me)
					Me._MemberCore = value.ID
				Else
					Me._MemberCore = CType(Nothing,System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCore1")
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
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
