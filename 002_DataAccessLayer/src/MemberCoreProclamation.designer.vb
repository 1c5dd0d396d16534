Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreProclamation")>  _
Partial Public Class MemberCoreProclamation
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _OwnerComplainant As System.Nullable(Of Decimal)
	
	Private _OwnerComplainantProclamtion As System.Nullable(Of Decimal)
	
	Private _ComplainantMemberCoreCollection As System.Nullable(Of Decimal)
	
	Private _SmsSendToMemberCore As String
	
	Private _MW_ProclamationAcceptionOwner As System.Nullable(Of Short)
	
	Private _MemberComment As String
	
	Private _MW_ProclamationAcceptionMemberCore As System.Nullable(Of Short)
	
	Private _MemberDateTime As String
	
	Private _MemberCore As System.Nullable(Of Decimal)
	
	Private _FileUrlMember As String
	
	Private _ComplainantMemberCoreCollection1 As EntityRef(Of ComplainantMemberCoreCollection)
	
	Private _MW_ProclamationAcception As EntityRef(Of MW_ProclamationAcception)
	
	Private _MW_ProclamationAcception1 As EntityRef(Of MW_ProclamationAcception)
	
	Private _OwnerComplainantProclamtion1 As EntityRef(Of OwnerComplainantProclamtion)
	
	Private _OwnerComplainant1 As EntityRef(Of OwnerComplainant)
	
	Private _MemberCore1 As EntityRef(Of MemberCore)
	
    Public Sub New()
		MyBase.New
		Me._ComplainantMemberCoreCollection1 = New EntityRef(Of ComplainantMemberCoreCollection)()
		Me._MW_ProclamationAcception = New EntityRef(Of MW_ProclamationAcception)()
		Me._MW_ProclamationAcception1 = New EntityRef(Of MW_ProclamationAcception)()
		Me._OwnerComplainantProclamtion1 = New EntityRef(Of OwnerComplainantProclamtion)()
		Me._OwnerComplainant1 = New EntityRef(Of OwnerComplainant)()
		Me._MemberCore1 = New EntityRef(Of MemberCore)()
    End Sub
	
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerComplainant", DbType:="Decimal(36,0)")>  _
	Public Property OwnerComplainant() As System.Nullable(Of Decimal)
		Get
			Return Me._OwnerComplainant
		End Get
		Set
			If (Me._OwnerComplainant.Equals(value) = false) Then
				If Me._OwnerComplainant1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._OwnerComplainant = value
				Me.SendPropertyChanged("OwnerComplainant")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerComplainantProclamtion", DbType:="Decimal(36,0)")>  _
	Public Property OwnerComplainantProclamtion() As System.Nullable(Of Decimal)
		Get
			Return Me._OwnerComplainantProclamtion
		End Get
		Set
			If (Me._OwnerComplainantProclamtion.Equals(value) = false) Then
				If Me._OwnerComplainantProclamtion1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._OwnerComplainantProclamtion = value
				Me.SendPropertyChanged("OwnerComplainantProclamtion")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ComplainantMemberCoreCollection", DbType:="Decimal(36,0)")>  _
	Public Property ComplainantMemberCoreCollection() As System.Nullable(Of Decimal)
		Get
			Return Me._ComplainantMemberCoreCollection
		End Get
		Set
			If (Me._ComplainantMemberCoreCollection.Equals(value) = false) Then
				If Me._ComplainantMemberCoreCollection1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._ComplainantMemberCoreCollection = value
				Me.SendPropertyChanged("ComplainantMemberCoreCollection")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SmsSendToMemberCore", DbType:="NVarChar(250)")>  _
	Public Property SmsSendToMemberCore() As String
		Get
			Return Me._SmsSendToMemberCore
		End Get
		Set
			If (String.Equals(Me._SmsSendToMemberCore, value) = false) Then
				Me.SendPropertyChanging
				Me._SmsSendToMemberCore = value
				Me.SendPropertyChanged("SmsSendToMemberCore")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ProclamationAcceptionOwner", DbType:="SmallInt")>  _
	Public Property MW_ProclamationAcceptionOwner() As System.Nullable(Of Short)
		Get
			Return Me._MW_ProclamationAcceptionOwner
		End Get
		Set
			If (Me._MW_ProclamationAcceptionOwner.Equals(value) = false) Then
				If Me._MW_ProclamationAcception.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_ProclamationAcceptionOwner = value
				Me.SendPropertyChanged("MW_ProclamationAcceptionOwner")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberComment", DbType:="NVarChar(2500)")>  _
	Public Property MemberComment() As String
		Get
			Return Me._MemberComment
		End Get
		Set
			If (String.Equals(Me._MemberComment, value) = false) Then
				Me.SendPropertyChanging
				Me._MemberComment = value
				Me.SendPropertyChanged("MemberComment")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ProclamationAcceptionMemberCore", DbType:="SmallInt")>  _
	Public Property MW_ProclamationAcceptionMemberCore() As System.Nullable(Of Short)
		Get
			Return Me._MW_ProclamationAcceptionMemberCore
		End Get
		Set
			If (Me._MW_ProclamationAcceptionMemberCore.Equals(value) = false) Then
				If Me._MW_ProclamationAcception1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MW_ProclamationAcceptionMemberCore = value
				Me.SendPropertyChanged("MW_ProclamationAcceptionMemberCore")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberDateTime", DbType:="NVarChar(250)")>  _
	Public Property MemberDateTime() As String
		Get
			Return Me._MemberDateTime
		End Get
		Set
			If (String.Equals(Me._MemberDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._MemberDateTime = value
				Me.SendPropertyChanged("MemberDateTime")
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FileUrlMember", DbType:="NVarChar(250)")>  _
	Public Property FileUrlMember() As String
		Get
			Return Me._FileUrlMember
		End Get
		Set
			If (String.Equals(Me._FileUrlMember, value) = false) Then
				Me.SendPropertyChanging
				Me._FileUrlMember = value
				Me.SendPropertyChanged("FileUrlMember")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ComplainantMemberCoreCollection_MemberCoreProclamation", Storage:="_ComplainantMemberCoreCollection1", ThisKey:="ComplainantMemberCoreCollection", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ComplainantMemberCoreCollection1() As ComplainantMemberCoreCollection
		Get
			Return Me._ComplainantMemberCoreCollection1.Entity
		End Get
		Set
			Dim previousValue As ComplainantMemberCoreCollection = Me._ComplainantMemberCoreCollection1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._ComplainantMemberCoreCollection1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((Not (previousValue) Is Nothing)  _
							= true) Then
					Me._ComplainantMemberCoreCollection1.Entity = Nothing
					previousValue.MemberCoreProclamations.Remove(Me)
				End If
				Me._ComplainantMemberCoreCollection1.Entity = value
				If ((Not (value) Is Nothing)  _
							= true) Then
					value.MemberCoreProclamations.Add(Me)
					Me._ComplainantMemberCoreCollection = value.ID
				Else
					Me._ComplainantMemberCoreCollection = Nothing
				End If
				Me.SendPropertyChanged("ComplainantMemberCoreCollection1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ProclamationAcception_MemberCoreProclamation", Storage:="_MW_ProclamationAcception", ThisKey:="MW_ProclamationAcceptionOwner", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ProclamationAcception() As MW_ProclamationAcception
		Get
			Return Me._MW_ProclamationAcception.Entity
		End Get
		Set
			Dim previousValue As MW_ProclamationAcception = Me._MW_ProclamationAcception.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_ProclamationAcception.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((Not (previousValue) Is Nothing)  _
							= true) Then
					Me._MW_ProclamationAcception.Entity = Nothing
					previousValue.MemberCoreProclamations.Remove(Me)
				End If
				Me._MW_ProclamationAcception.Entity = value
				If ((Not (value) Is Nothing)  _
							= true) Then
					value.MemberCoreProclamations.Add(Me)
					Me._MW_ProclamationAcceptionOwner = value.ID
				Else
					Me._MW_ProclamationAcceptionOwner = Nothing
				End If
				Me.SendPropertyChanged("MW_ProclamationAcception")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ProclamationAcception_MemberCoreProclamation1", Storage:="_MW_ProclamationAcception1", ThisKey:="MW_ProclamationAcceptionMemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_ProclamationAcception1() As MW_ProclamationAcception
		Get
			Return Me._MW_ProclamationAcception1.Entity
		End Get
		Set
			Dim previousValue As MW_ProclamationAcception = Me._MW_ProclamationAcception1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_ProclamationAcception1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((Not (previousValue) Is Nothing)  _
							= true) Then
					Me._MW_ProclamationAcception1.Entity = Nothing
					previousValue.MemberCoreProclamations1.Remove(Me)
				End If
				Me._MW_ProclamationAcception1.Entity = value
				If ((Not (value) Is Nothing)  _
							= true) Then
					value.MemberCoreProclamations1.Add(Me)
					Me._MW_ProclamationAcceptionMemberCore = value.ID
				Else
					Me._MW_ProclamationAcceptionMemberCore = Nothing
				End If
				Me.SendPropertyChanged("MW_ProclamationAcception1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerComplainantProclamtion_MemberCoreProclamation", Storage:="_OwnerComplainantProclamtion1", ThisKey:="OwnerComplainantProclamtion", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property OwnerComplainantProclamtion1() As OwnerComplainantProclamtion
		Get
			Return Me._OwnerComplainantProclamtion1.Entity
		End Get
		Set
			Dim previousValue As OwnerComplainantProclamtion = Me._OwnerComplainantProclamtion1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._OwnerComplainantProclamtion1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((Not (previousValue) Is Nothing)  _
							= true) Then
					Me._OwnerComplainantProclamtion1.Entity = Nothing
					previousValue.MemberCoreProclamations.Remove(Me)
				End If
				Me._OwnerComplainantProclamtion1.Entity = value
				If ((Not (value) Is Nothing)  _
							= true) Then
					value.MemberCoreProclamations.Add(Me)
					Me._OwnerComplainantProclamtion = value.ID
				Else
					Me._OwnerComplainantProclamtion = Nothing
				End If
				Me.SendPropertyChanged("OwnerComplainantProclamtion1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerComplainant_MemberCoreProclamation", Storage:="_OwnerComplainant1", ThisKey:="OwnerComplainant", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property OwnerComplainant1() As OwnerComplainant
		Get
			Return Me._OwnerComplainant1.Entity
		End Get
		Set
			Dim previousValue As OwnerComplainant = Me._OwnerComplainant1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._OwnerComplainant1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((Not (previousValue) Is Nothing)  _
							= true) Then
					Me._OwnerComplainant1.Entity = Nothing
					previousValue.MemberCoreProclamations.Remove(Me)
				End If
				Me._OwnerComplainant1.Entity = value
				If ((Not (value) Is Nothing)  _
							= true) Then
					value.MemberCoreProclamations.Add(Me)
					Me._OwnerComplainant = value.ID
				Else
					Me._OwnerComplainant = Nothing
				End If
				Me.SendPropertyChanged("OwnerComplainant1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreProclamation", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore1() As MemberCore
		Get
			Return Me._MemberCore1.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If ((Not (previousValue) Is Nothing)  _
							= true) Then
					Me._MemberCore1.Entity = Nothing
					previousValue.MemberCoreProclamations.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If ((Not (value) Is Nothing)  _
							= true) Then
					value.MemberCoreProclamations.Add(Me)
					Me._MemberCore = value.ID
				Else
					Me._MemberCore = Nothing
				End If
				Me.SendPropertyChanged("MemberCore1")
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
