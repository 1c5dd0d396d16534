Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.GasRequestCoreLog")>  _
Public Class GasRequestCoreLog
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _GasRequestCore As System.Nullable(Of Decimal)
	
	Private _MW_GasRequestStep As System.Nullable(Of Short)
	
	Private _UserFullName As String
	
	Private _UserRoleName As String
	
	Private _LogDateTime As String
	
	Private _AdminComment As String
	
	Private _IP As String
	
	Private _TotalFinalPayValue As System.Nullable(Of Integer)
	
	Private _UserComment As String
	
	Private _AdminFullName As String
	
	Private _DateConfirmFishOwner As String
	
	Private _MW_GasMemberType As System.Nullable(Of Short)
	
	Private _MW_GasTariffType As System.Nullable(Of Short)
	
	Private _GasModuleTariffTypeHistories As EntitySet(Of GasModuleTariffTypeHistory)
	
	Private _GasModuleLogs As EntitySet(Of GasModuleLog)
	
	Private _MemberCoreActivitySanads As EntitySet(Of MemberCoreActivitySanad)
	
	Private _GasRequestCore1 As EntityRef(Of GasRequestCore)
	
	Private _MW_GasTariffType1 As EntityRef(Of MW_GasTariffType)
	
    Public Sub New()
        MyBase.New
        Me._GasModuleTariffTypeHistories = New EntitySet(Of GasModuleTariffTypeHistory)(AddressOf Me.attach_GasModuleTariffTypeHistories, AddressOf Me.detach_GasModuleTariffTypeHistories)
        Me._GasModuleLogs = New EntitySet(Of GasModuleLog)(AddressOf Me.attach_GasModuleLogs, AddressOf Me.detach_GasModuleLogs)
        Me._MemberCoreActivitySanads = New EntitySet(Of MemberCoreActivitySanad)(AddressOf Me.attach_MemberCoreActivitySanads, AddressOf Me.detach_MemberCoreActivitySanads)
        Me._GasRequestCore1 = CType(Nothing,EntityRef(Of GasRequestCore))
        Me._MW_GasTariffType1 = CType(Nothing,EntityRef(Of MW_GasTariffType))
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasRequestCore", DbType:="Decimal(36,0)")>  _
	Public Property GasRequestCore() As System.Nullable(Of Decimal)
		Get
            Return Me._GasRequestCore
		End Get
		Set
            If (Me._GasRequestCore.Equals(value) = false) Then
                If Me._GasRequestCore1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._GasRequestCore = value
                Me.SendPropertyChanged("GasRequestCore")
            End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_GasRequestStep", DbType:="SmallInt")>  _
	Public Property MW_GasRequestStep() As System.Nullable(Of Short)
		Get
            Return Me._MW_GasRequestStep
		End Get
		Set
            If (Me._MW_GasRequestStep.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MW_GasRequestStep = value
                Me.SendPropertyChanged("MW_GasRequestStep")
            End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserFullName", DbType:="NVarChar(250)")>  _
	Public Property UserFullName() As String
		Get
            Return Me._UserFullName
		End Get
		Set
            If (String.Equals(Me._UserFullName, value) = false) Then
                Me.SendPropertyChanging
                Me._UserFullName = value
                Me.SendPropertyChanged("UserFullName")
            End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserRoleName", DbType:="NVarChar(250)")>  _
	Public Property UserRoleName() As String
		Get
            Return Me._UserRoleName
		End Get
		Set
            If (String.Equals(Me._UserRoleName, value) = false) Then
                Me.SendPropertyChanging
                Me._UserRoleName = value
                Me.SendPropertyChanged("UserRoleName")
            End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LogDateTime", DbType:="NVarChar(250)")>  _
	Public Property LogDateTime() As String
		Get
            Return Me._LogDateTime
		End Get
		Set
            If (String.Equals(Me._LogDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._LogDateTime = value
                Me.SendPropertyChanged("LogDateTime")
            End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AdminComment", DbType:="NVarChar(250)")>  _
	Public Property AdminComment() As String
		Get
            Return Me._AdminComment
		End Get
		Set
            If (String.Equals(Me._AdminComment, value) = false) Then
                Me.SendPropertyChanging
                Me._AdminComment = value
                Me.SendPropertyChanged("AdminComment")
            End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IP", DbType:="NVarChar(250)")>  _
	Public Property IP() As String
		Get
            Return Me._IP
		End Get
		Set
            If (String.Equals(Me._IP, value) = false) Then
                Me.SendPropertyChanging
                Me._IP = value
                Me.SendPropertyChanged("IP")
            End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TotalFinalPayValue", DbType:="Int")>  _
	Public Property TotalFinalPayValue() As System.Nullable(Of Integer)
		Get
            Return Me._TotalFinalPayValue
		End Get
		Set
            If (Me._TotalFinalPayValue.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._TotalFinalPayValue = value
                Me.SendPropertyChanged("TotalFinalPayValue")
            End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserComment", DbType:="NVarChar(250)")>  _
	Public Property UserComment() As String
		Get
            Return Me._UserComment
		End Get
		Set
            If (String.Equals(Me._UserComment, value) = false) Then
                Me.SendPropertyChanging
                Me._UserComment = value
                Me.SendPropertyChanged("UserComment")
            End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AdminFullName", DbType:="NVarChar(250)")>  _
	Public Property AdminFullName() As String
		Get
            Return Me._AdminFullName
		End Get
		Set
            If (String.Equals(Me._AdminFullName, value) = false) Then
                Me.SendPropertyChanging
                Me._AdminFullName = value
                Me.SendPropertyChanged("AdminFullName")
            End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DateConfirmFishOwner", DbType:="NVarChar(250)")>  _
	Public Property DateConfirmFishOwner() As String
		Get
            Return Me._DateConfirmFishOwner
		End Get
		Set
            If (String.Equals(Me._DateConfirmFishOwner, value) = false) Then
                Me.SendPropertyChanging
                Me._DateConfirmFishOwner = value
                Me.SendPropertyChanged("DateConfirmFishOwner")
            End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_GasMemberType", DbType:="SmallInt")>  _
	Public Property MW_GasMemberType() As System.Nullable(Of Short)
		Get
            Return Me._MW_GasMemberType
		End Get
		Set
            If (Me._MW_GasMemberType.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MW_GasMemberType = value
                Me.SendPropertyChanged("MW_GasMemberType")
            End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_GasTariffType", DbType:="SmallInt")>  _
	Public Property MW_GasTariffType() As System.Nullable(Of Short)
		Get
            Return Me._MW_GasTariffType
		End Get
		Set
            If (Me._MW_GasTariffType.Equals(value) = false) Then
                If Me._MW_GasTariffType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_GasTariffType = value
                Me.SendPropertyChanged("MW_GasTariffType")
            End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasRequestCoreLog_GasModuleTariffTypeHistory", Storage:="_GasModuleTariffTypeHistories", ThisKey:="ID", OtherKey:="GasRequestCoreLog")>  _
	Public Property GasModuleTariffTypeHistories() As EntitySet(Of GasModuleTariffTypeHistory)
		Get
            Return Me._GasModuleTariffTypeHistories
		End Get
		Set
            Me._GasModuleTariffTypeHistories.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasRequestCoreLog_GasModuleLog", Storage:="_GasModuleLogs", ThisKey:="ID", OtherKey:="GasRequestCoreLog")>  _
	Public Property GasModuleLogs() As EntitySet(Of GasModuleLog)
		Get
            Return Me._GasModuleLogs
		End Get
		Set
            Me._GasModuleLogs.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasRequestCoreLog_MemberCoreActivitySanad", Storage:="_MemberCoreActivitySanads", ThisKey:="ID", OtherKey:="GasRequestCoreLog")>  _
	Public Property MemberCoreActivitySanads() As EntitySet(Of MemberCoreActivitySanad)
		Get
            Return Me._MemberCoreActivitySanads
		End Get
		Set
            Me._MemberCoreActivitySanads.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasRequestCore_GasRequestCoreLog", Storage:="_GasRequestCore1", ThisKey:="GasRequestCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property GasRequestCore1() As GasRequestCore
		Get
            Return Me._GasRequestCore1.Entity
		End Get
		Set
            Dim previousValue As GasRequestCore = Me._GasRequestCore1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._GasRequestCore1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._GasRequestCore1.Entity = Nothing
                    previousValue.GasRequestCoreLogs.Remove(Me)
                End If
                Me._GasRequestCore1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.GasRequestCoreLogs.Add(Me)
                    Me._GasRequestCore = value.ID
                Else
                    Me._GasRequestCore = CType(Nothing,Decimal?)
                End If
                Me.SendPropertyChanged("GasRequestCore1")
            End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_GasTariffType_GasRequestCoreLog", Storage:="_MW_GasTariffType1", ThisKey:="MW_GasTariffType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_GasTariffType1() As MW_GasTariffType
		Get
            Return Me._MW_GasTariffType1.Entity
		End Get
		Set
            Dim previousValue As MW_GasTariffType = Me._MW_GasTariffType1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_GasTariffType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_GasTariffType1.Entity = Nothing
                    previousValue.GasRequestCoreLogs.Remove(Me)
                End If
                Me._MW_GasTariffType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.GasRequestCoreLogs.Add(Me)
                    Me._MW_GasTariffType = value.ID
                Else
                    Me._MW_GasTariffType = CType(Nothing,Short?)
                End If
                Me.SendPropertyChanged("MW_GasTariffType1")
            End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
	
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
	
	Private Sub attach_GasModuleTariffTypeHistories(ByVal entity As GasModuleTariffTypeHistory)
		Me.SendPropertyChanging
		entity.GasRequestCoreLog1 = Me
	End Sub
	
	Private Sub detach_GasModuleTariffTypeHistories(ByVal entity As GasModuleTariffTypeHistory)
		Me.SendPropertyChanging
		entity.GasRequestCoreLog1 = Nothing
	End Sub
	
	Private Sub attach_GasModuleLogs(ByVal entity As GasModuleLog)
		Me.SendPropertyChanging
		entity.GasRequestCoreLog1 = Me
	End Sub
	
	Private Sub detach_GasModuleLogs(ByVal entity As GasModuleLog)
		Me.SendPropertyChanging
		entity.GasRequestCoreLog1 = Nothing
	End Sub
	
	Private Sub attach_MemberCoreActivitySanads(ByVal entity As MemberCoreActivitySanad)
		Me.SendPropertyChanging
		entity.GasRequestCoreLog1 = Me
	End Sub
	
	Private Sub detach_MemberCoreActivitySanads(ByVal entity As MemberCoreActivitySanad)
		Me.SendPropertyChanging
		entity.GasRequestCoreLog1 = Nothing
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_ChangeTariffType")>  _
Public Class MW_ChangeTariffType
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _GasModuleTariffTypeHistories As EntitySet(Of GasModuleTariffTypeHistory)
	
    Public Sub New()
        MyBase.New
        Me._GasModuleTariffTypeHistories = New EntitySet(Of GasModuleTariffTypeHistory)(AddressOf Me.attach_GasModuleTariffTypeHistories, AddressOf Me.detach_GasModuleTariffTypeHistories)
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ChangeTariffType_GasModuleTariffTypeHistory", Storage:="_GasModuleTariffTypeHistories", ThisKey:="ID", OtherKey:="MW_ChangeTariffType")>  _
	Public Property GasModuleTariffTypeHistories() As EntitySet(Of GasModuleTariffTypeHistory)
		Get
            Return Me._GasModuleTariffTypeHistories
		End Get
		Set
            Me._GasModuleTariffTypeHistories.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
	
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
	
	Private Sub attach_GasModuleTariffTypeHistories(ByVal entity As GasModuleTariffTypeHistory)
		Me.SendPropertyChanging
		entity.MW_ChangeTariffType1 = Me
	End Sub
	
	Private Sub detach_GasModuleTariffTypeHistories(ByVal entity As GasModuleTariffTypeHistory)
		Me.SendPropertyChanging
		entity.MW_ChangeTariffType1 = Nothing
	End Sub
End Class
