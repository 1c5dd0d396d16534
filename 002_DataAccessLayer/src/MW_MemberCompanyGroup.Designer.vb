Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_MemberCompanyGroup")>  _
Public Class MW_MemberCompanyGroup
	Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _MW_MemberCoreGroupType As System.Nullable(Of Short)
	
	Private _Exp As String
	
	Private _MW_ProjectConfirm As System.Nullable(Of Short)
	
	Private _DashboardTite As String
	
	Private _MemberCores As EntitySet(Of MemberCore)
	
	Private _MW_MemberCoreGroupType1 As EntityRef(Of MW_MemberCoreGroupType)
	
	Private _MW_ProjectConfirm1 As EntityRef(Of MW_ProjectConfirm)
	
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Public Sub New()
		MyBase.New
		Me._MemberCores = New EntitySet(Of MemberCore)(AddressOf Me.attach_MemberCores, AddressOf Me.detach_MemberCores)
		Me._MW_MemberCoreGroupType1 = New EntityRef(Of MW_MemberCoreGroupType)
		Me._MW_ProjectConfirm1 = New EntityRef(Of MW_ProjectConfirm)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCoreGroupType", DbType:="SmallInt")>  _
	Public Property MW_MemberCoreGroupType() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCoreGroupType
		End Get
		Set
			If (Me._MW_MemberCoreGroupType.Equals(value) = false) Then
				If Me._MW_MemberCoreGroupType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_MemberCoreGroupType = value
				Me.SendPropertyChanged("MW_MemberCoreGroupType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Exp", DbType:="NVarChar(250)")>  _
	Public Property Exp() As String
		Get
			Return Me._Exp
		End Get
		Set
			If (String.Equals(Me._Exp, value) = false) Then
				Me.SendPropertyChanging
				Me._Exp = value
				Me.SendPropertyChanged("Exp")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ProjectConfirm", DbType:="SmallInt")>  _
	Public Property MW_ProjectConfirm() As System.Nullable(Of Short)
		Get
			Return Me._MW_ProjectConfirm
		End Get
		Set
			If (Me._MW_ProjectConfirm.Equals(value) = false) Then
				If Me._MW_ProjectConfirm1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_ProjectConfirm = value
				Me.SendPropertyChanged("MW_ProjectConfirm")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DashboardTite", DbType:="NVarChar(250)")>  _
	Public Property DashboardTite() As String
		Get
			Return Me._DashboardTite
		End Get
		Set
			If (String.Equals(Me._DashboardTite, value) = false) Then
				Me.SendPropertyChanging
				Me._DashboardTite = value
				Me.SendPropertyChanged("DashboardTite")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCompanyGroup_MemberCore", Storage:="_MemberCores", ThisKey:="ID", OtherKey:="MW_MemberCompanyGroup")>  _
	Public Property MemberCores() As EntitySet(Of MemberCore)
		Get
			Return Me._MemberCores
		End Get
		Set
			Me._MemberCores.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCoreGroupType_MW_MemberCompanyGroup", Storage:="_MW_MemberCoreGroupType1", ThisKey:="MW_MemberCoreGroupType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberCoreGroupType1() As MW_MemberCoreGroupType
		Get
			Return Me._MW_MemberCoreGroupType1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberCoreGroupType = Me._MW_MemberCoreGroupType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_MemberCoreGroupType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_MemberCoreGroupType1.Entity = Nothing
					previousValue.MW_MemberCompanyGroups.Remove(Me)
				End If
				Me._MW_MemberCoreGroupType1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MW_MemberCompanyGroups.Add(Me)
					Me._MW_MemberCoreGroupType = value.ID
				Else
					Me._MW_MemberCoreGroupType = CType(Nothing,Short?)
				End If
				Me.SendPropertyChanged("MW_MemberCoreGroupType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ProjectConfirm_MW_MemberCompanyGroup", Storage:="_MW_ProjectConfirm1", ThisKey:="MW_ProjectConfirm", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ProjectConfirm1() As MW_ProjectConfirm
		Get
			Return Me._MW_ProjectConfirm1.Entity
		End Get
		Set
			Dim previousValue As MW_ProjectConfirm = Me._MW_ProjectConfirm1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_ProjectConfirm1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_ProjectConfirm1.Entity = Nothing
					previousValue.MW_MemberCompanyGroups.Remove(Me)
				End If
				Me._MW_ProjectConfirm1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.MW_MemberCompanyGroups.Add(Me)
					Me._MW_ProjectConfirm = value.ID
				Else
					Me._MW_ProjectConfirm = CType(Nothing,Short?)
				End If
				Me.SendPropertyChanged("MW_ProjectConfirm1")
			End If
		End Set
	End Property
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_MemberCores(ByVal entity As MemberCore)
		Me.SendPropertyChanging
		entity.MW_MemberCompanyGroup1 = Me
	End Sub
	
	Private Sub detach_MemberCores(ByVal entity As MemberCore)
		Me.SendPropertyChanging
		entity.MW_MemberCompanyGroup1 = Nothing
	End Sub
End Class
