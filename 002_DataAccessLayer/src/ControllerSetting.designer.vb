Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ControllerSetting")>  _
Public Class ControllerSetting
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _BI_City As System.Nullable(Of Integer)
	
	Private _MW_ControllerSelectionType24 As System.Nullable(Of Short)
	
	Private _MW_NeedTask24 As System.Nullable(Of Short)
	
	Private _MW_NeedTask3 As System.Nullable(Of Short)
	
	Private _MW_NeedTask26 As System.Nullable(Of Short)
	
	Private _MW_ControllerSelectionType26 As System.Nullable(Of Short)
	
	Private _MW_ControllerSelectionType3 As System.Nullable(Of Short)
	
	Private _MW_ControllerSelectionType1 As System.Nullable(Of Short)
	
	Private _MW_ControllerSelectionType4 As System.Nullable(Of Short)
	
	Private _MW_ControllerSelectionType5 As System.Nullable(Of Short)
	
	Private _MW_NeedTask27 As System.Nullable(Of Short)
	
	Private _MW_ControllerSelectionType27 As System.Nullable(Of Short)
	
	Private _MW_VisibleController As System.Nullable(Of Short)
	
	Private _MW_CheckDegree As System.Nullable(Of Short)
	
	Private _BI_City1 As EntityRef(Of BI_City)
	
	Private _MW_ControllerSelectionType As EntityRef(Of MW_ControllerSelectionType)
	
	Private _MW_VisibleController1 As EntityRef(Of MW_VisibleController)
	
	Public Sub New()
		MyBase.New
		Me._BI_City1 = Nothing
		Me._MW_ControllerSelectionType = Nothing
		Me._MW_VisibleController1 = Nothing
    End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ControllerSelectionType24", DbType:="SmallInt")>  _
	Public Property MW_ControllerSelectionType24() As System.Nullable(Of Short)
		Get
			Return Me._MW_ControllerSelectionType24
		End Get
		Set
			If (Me._MW_ControllerSelectionType24.Equals(value) = false) Then
				If Me._MW_ControllerSelectionType.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_ControllerSelectionType24 = value
				Me.SendPropertyChanged("MW_ControllerSelectionType24")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_NeedTask24", DbType:="SmallInt")>  _
	Public Property MW_NeedTask24() As System.Nullable(Of Short)
		Get
			Return Me._MW_NeedTask24
		End Get
		Set
			If (Me._MW_NeedTask24.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_NeedTask24 = value
				Me.SendPropertyChanged("MW_NeedTask24")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_NeedTask3", DbType:="SmallInt")>  _
	Public Property MW_NeedTask3() As System.Nullable(Of Short)
		Get
			Return Me._MW_NeedTask3
		End Get
		Set
			If (Me._MW_NeedTask3.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_NeedTask3 = value
				Me.SendPropertyChanged("MW_NeedTask3")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_NeedTask26", DbType:="SmallInt")>  _
	Public Property MW_NeedTask26() As System.Nullable(Of Short)
		Get
			Return Me._MW_NeedTask26
		End Get
		Set
			If (Me._MW_NeedTask26.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_NeedTask26 = value
				Me.SendPropertyChanged("MW_NeedTask26")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ControllerSelectionType26", DbType:="SmallInt")>  _
	Public Property MW_ControllerSelectionType26() As System.Nullable(Of Short)
		Get
			Return Me._MW_ControllerSelectionType26
		End Get
		Set
			If (Me._MW_ControllerSelectionType26.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_ControllerSelectionType26 = value
				Me.SendPropertyChanged("MW_ControllerSelectionType26")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ControllerSelectionType3", DbType:="SmallInt")>  _
	Public Property MW_ControllerSelectionType3() As System.Nullable(Of Short)
		Get
			Return Me._MW_ControllerSelectionType3
		End Get
		Set
			If (Me._MW_ControllerSelectionType3.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_ControllerSelectionType3 = value
				Me.SendPropertyChanged("MW_ControllerSelectionType3")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ControllerSelectionType1", DbType:="SmallInt")>  _
	Public Property MW_ControllerSelectionType1() As System.Nullable(Of Short)
		Get
			Return Me._MW_ControllerSelectionType1
		End Get
		Set
			If (Me._MW_ControllerSelectionType1.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_ControllerSelectionType1 = value
				Me.SendPropertyChanged("MW_ControllerSelectionType1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ControllerSelectionType4", DbType:="SmallInt")>  _
	Public Property MW_ControllerSelectionType4() As System.Nullable(Of Short)
		Get
			Return Me._MW_ControllerSelectionType4
		End Get
		Set
			If (Me._MW_ControllerSelectionType4.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_ControllerSelectionType4 = value
				Me.SendPropertyChanged("MW_ControllerSelectionType4")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ControllerSelectionType5", DbType:="SmallInt")>  _
	Public Property MW_ControllerSelectionType5() As System.Nullable(Of Short)
		Get
			Return Me._MW_ControllerSelectionType5
		End Get
		Set
			If (Me._MW_ControllerSelectionType5.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_ControllerSelectionType5 = value
				Me.SendPropertyChanged("MW_ControllerSelectionType5")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_NeedTask27", DbType:="SmallInt")>  _
	Public Property MW_NeedTask27() As System.Nullable(Of Short)
		Get
			Return Me._MW_NeedTask27
		End Get
		Set
			If (Me._MW_NeedTask27.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_NeedTask27 = value
				Me.SendPropertyChanged("MW_NeedTask27")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ControllerSelectionType27", DbType:="SmallInt")>  _
	Public Property MW_ControllerSelectionType27() As System.Nullable(Of Short)
		Get
			Return Me._MW_ControllerSelectionType27
		End Get
		Set
			If (Me._MW_ControllerSelectionType27.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_ControllerSelectionType27 = value
				Me.SendPropertyChanged("MW_ControllerSelectionType27")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_VisibleController", DbType:="SmallInt")>  _
	Public Property MW_VisibleController() As System.Nullable(Of Short)
		Get
			Return Me._MW_VisibleController
		End Get
		Set
			If (Me._MW_VisibleController.Equals(value) = false) Then
				If Me._MW_VisibleController1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_VisibleController = value
				Me.SendPropertyChanged("MW_VisibleController")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_CheckDegree", DbType:="SmallInt")>  _
	Public Property MW_CheckDegree() As System.Nullable(Of Short)
		Get
			Return Me._MW_CheckDegree
		End Get
		Set
			If ((Me._MW_CheckDegree.Equals(value) = false)) Then
				Me.SendPropertyChanging
				Me._MW_CheckDegree = value
				Me.SendPropertyChanged("MW_CheckDegree")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_ControllerSetting", Storage:="_BI_City1", ThisKey:="BI_City", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_City1() As BI_City
		Get
			Return Me._BI_City1.Entity
		End Get
		Set
			Dim previousValue As BI_City = Me._BI_City1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._BI_City1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._BI_City1.Entity = Nothing
					previousValue.ControllerSettings.Remove(Me)
				End If
				Me._BI_City1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.ControllerSettings.Add(Me)
					Me._BI_City = value.ID
				Else
					Me._BI_City = CType(Nothing,System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_City1")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ControllerSelectionType_ControllerSetting", Storage:="_MW_ControllerSelectionType", ThisKey:="MW_ControllerSelectionType24", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ControllerSelectionType() As MW_ControllerSelectionType
		Get
			Return Me._MW_ControllerSelectionType.Entity
		End Get
		Set
			Dim previousValue As MW_ControllerSelectionType = Me._MW_ControllerSelectionType.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_ControllerSelectionType.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_ControllerSelectionType.Entity = Nothing
					previousValue.ControllerSettings.Remove(Me)
				End If
				Me._MW_ControllerSelectionType.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.ControllerSettings.Add(Me)
					Me._MW_ControllerSelectionType24 = value.ID
				Else
					Me._MW_ControllerSelectionType24 = CType(Nothing,System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_ControllerSelectionType")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_VisibleController_ControllerSetting", Storage:="_MW_VisibleController1", ThisKey:="MW_VisibleController", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_VisibleController1() As MW_VisibleController
		Get
			Return Me._MW_VisibleController1.Entity
		End Get
		Set
			Dim previousValue As MW_VisibleController = Me._MW_VisibleController1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_VisibleController1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_VisibleController1.Entity = Nothing
					previousValue.ControllerSettings.Remove(Me)
				End If
				Me._MW_VisibleController1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					value.ControllerSettings.Add(Me)
					Me._MW_VisibleController = value.ID
				Else
					Me._MW_VisibleController = CType(Nothing,System.Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_VisibleController1")
			End If
			
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
		
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
		
	End Sub
End Class
