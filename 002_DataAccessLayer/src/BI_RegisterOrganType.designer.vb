Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_RegisterOrganType")>  _
Public Class BI_RegisterOrganType
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _Description As String
    
    Private _EntityCode As String
    
    Private _BI_City As System.Nullable(Of Integer)
    
    Private _PlanRequests As EntitySet(Of PlanRequest)
    
    Private _OwnerPlanRequests As EntitySet(Of OwnerPlanRequest)
    
    Private _BI_City1 As EntityRef(Of BI_City)
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Public Sub New()
        MyBase.New
        Me._PlanRequests = New EntitySet(Of PlanRequest)(AddressOf Me.attach_PlanRequests, AddressOf Me.detach_PlanRequests)
        Me._OwnerPlanRequests = New EntitySet(Of OwnerPlanRequest)(AddressOf Me.attach_OwnerPlanRequests, AddressOf Me.detach_OwnerPlanRequests)
        Me._BI_City1 = CType(Nothing, EntityRef(Of BI_City))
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="NVarChar(250)")>  _
    Public Property EntityCode() As String
        Get
            Return Me._EntityCode
        End Get
        Set
            If (String.Equals(Me._EntityCode, value) = false) Then
                Me.SendPropertyChanging
                Me._EntityCode = value
                Me.SendPropertyChanged("EntityCode")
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
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_RegisterOrganType_PlanRequest", Storage:="_PlanRequests", ThisKey:="ID", OtherKey:="BI_RegisterOrganType")>  _
    Public Property PlanRequests() As EntitySet(Of PlanRequest)
        Get
            Return Me._PlanRequests
        End Get
        Set
            Me._PlanRequests.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_RegisterOrganType_OwnerPlanRequest", Storage:="_OwnerPlanRequests", ThisKey:="ID", OtherKey:="BI_RegisterOrganType")>  _
    Public Property OwnerPlanRequests() As EntitySet(Of OwnerPlanRequest)
        Get
            Return Me._OwnerPlanRequests
        End Get
        Set
            Me._OwnerPlanRequests.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_BI_RegisterOrganType", Storage:="_BI_City1", ThisKey:="BI_City", OtherKey:="ID", IsForeignKey:=true)>  _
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
                    previousValue.BI_RegisterOrganTypes.Remove(Me)
                End If
                Me._BI_City1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.BI_RegisterOrganTypes.Add(Me)
                    Me._BI_City = value.ID
                Else
                    Me._BI_City = CType(Nothing,Integer?)
                End If
                Me.SendPropertyChanged("BI_City1")
            End If
        End Set
    End Property
    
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
    
    Private Sub attach_PlanRequests(ByVal entity As PlanRequest)
        Me.SendPropertyChanging
        entity.BI_RegisterOrganType1 = Me
    End Sub
    
    Private Sub detach_PlanRequests(ByVal entity As PlanRequest)
        Me.SendPropertyChanging
        entity.BI_RegisterOrganType1 = Nothing
    End Sub
    
    Private Sub attach_OwnerPlanRequests(ByVal entity As OwnerPlanRequest)
        Me.SendPropertyChanging
        entity.BI_RegisterOrganType1 = Me
    End Sub
    
    Private Sub detach_OwnerPlanRequests(ByVal entity As OwnerPlanRequest)
        Me.SendPropertyChanging
        entity.BI_RegisterOrganType1 = Nothing
    End Sub
End Class
