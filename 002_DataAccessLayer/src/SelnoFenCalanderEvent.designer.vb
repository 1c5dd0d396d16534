Option Strict On
Option Explicit On
Imports Microsoft.VisualBasic
Imports System
Imports System.Collections.Generic
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.SelnoFenCalanderEvent")>  _
Public Class SelnoFenCalanderEvent
    Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Decimal
    
    Private _Description As String
    
    Private _EngStartDateTime As Global.System.Nullable(Of Date)
    
    Private _EngStartDate As Global.System.Nullable(Of Date)
    
    Private _StartTime As String
    
    Private _StartDate As String
    
    Private _StartDateTime As String
    
    Private _EngEndDateTime As Global.System.Nullable(Of Date)
    
    Private _EngEndDate As Global.System.Nullable(Of Date)
    
    Private _EndTime As String
    
    Private _EndDate As String
    
    Private _EndDateTime As String
    
    Private _Comment As String
    
    Private _MW_EvvilinCalanderType As Global.System.Nullable(Of Short)
    
    Private _BI_EvvilinCalanderGroup As Global.System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As Global.System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _Modifier As Global.System.Nullable(Of Integer)
    
    Private _BI_EvvilinCalanderGroup1 As Global.System.Data.Linq.EntityRef(Of BI_EvvilinCalanderGroup)
    
    Private _MW_EvvilinCalanderType1 As Global.System.Data.Linq.EntityRef(Of MW_EvvilinCalanderType)
    
    Public Sub New()
        MyBase.New
        Me._BI_EvvilinCalanderGroup1 = New Global.System.Data.Linq.EntityRef(Of BI_EvvilinCalanderGroup)()
        Me._MW_EvvilinCalanderType1 = New Global.System.Data.Linq.EntityRef(Of MW_EvvilinCalanderType)()
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set (value As Decimal)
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
        Set (value As String)
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EngStartDateTime", DbType:="Date")>  _
    Public Property EngStartDateTime() As Global.System.Nullable(Of Date)
        Get
            Return Me._EngStartDateTime
        End Get
        Set (value As Global.System.Nullable(Of Date))
            If (Me._EngStartDateTime.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._EngStartDateTime = value
                Me.SendPropertyChanged("EngStartDateTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EngStartDate", DbType:="Date")>  _
    Public Property EngStartDate() As Global.System.Nullable(Of Date)
        Get
            Return Me._EngStartDate
        End Get
        Set (value As Global.System.Nullable(Of Date))
            If (Me._EngStartDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._EngStartDate = value
                Me.SendPropertyChanged("EngStartDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StartTime", DbType:="NVarChar(50)")>  _
    Public Property StartTime() As String
        Get
            Return Me._StartTime
        End Get
        Set (value As String)
            If (String.Equals(Me._StartTime, value) = false) Then
                Me.SendPropertyChanging
                Me._StartTime = value
                Me.SendPropertyChanged("StartTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StartDate", DbType:="NVarChar(50)")>  _
    Public Property StartDate() As String
        Get
            Return Me._StartDate
        End Get
        Set (value As String)
            If (String.Equals(Me._StartDate, value) = false) Then
                Me.SendPropertyChanging
                Me._StartDate = value
                Me.SendPropertyChanged("StartDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StartDateTime", DbType:="NVarChar(50)")>  _
    Public Property StartDateTime() As String
        Get
            Return Me._StartDateTime
        End Get
        Set (value As String)
            If (String.Equals(Me._StartDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._StartDateTime = value
                Me.SendPropertyChanged("StartDateTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EngEndDateTime", DbType:="Date")>  _
    Public Property EngEndDateTime() As Global.System.Nullable(Of Date)
        Get
            Return Me._EngEndDateTime
        End Get
        Set (value As Global.System.Nullable(Of Date))
            If (Me._EngEndDateTime.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._EngEndDateTime = value
                Me.SendPropertyChanged("EngEndDateTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EngEndDate", DbType:="Date")>  _
    Public Property EngEndDate() As Global.System.Nullable(Of Date)
        Get
            Return Me._EngEndDate
        End Get
        Set (value As Global.System.Nullable(Of Date))
            If (Me._EngEndDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._EngEndDate = value
                Me.SendPropertyChanged("EngEndDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndTime", DbType:="NVarChar(50)")>  _
    Public Property EndTime() As String
        Get
            Return Me._EndTime
        End Get
        Set (value As String)
            If (String.Equals(Me._EndTime, value) = false) Then
                Me.SendPropertyChanging
                Me._EndTime = value
                Me.SendPropertyChanged("EndTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndDate", DbType:="NVarChar(50)")>  _
    Public Property EndDate() As String
        Get
            Return Me._EndDate
        End Get
        Set (value As String)
            If (String.Equals(Me._EndDate, value) = false) Then
                Me.SendPropertyChanging
                Me._EndDate = value
                Me.SendPropertyChanged("EndDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndDateTime", DbType:="NVarChar(50)")>  _
    Public Property EndDateTime() As String
        Get
            Return Me._EndDateTime
        End Get
        Set (value As String)
            If (String.Equals(Me._EndDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._EndDateTime = value
                Me.SendPropertyChanged("EndDateTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Comment", DbType:="NVarChar(3500)")>  _
    Public Property Comment() As String
        Get
            Return Me._Comment
        End Get
        Set (value As String)
            If (String.Equals(Me._Comment, value) = false) Then
                Me.SendPropertyChanging
                Me._Comment = value
                Me.SendPropertyChanged("Comment")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_EvvilinCalanderType", DbType:="SmallInt")>  _
    Public Property MW_EvvilinCalanderType() As Global.System.Nullable(Of Short)
        Get
            Return Me._MW_EvvilinCalanderType
        End Get
        Set (value As Global.System.Nullable(Of Short))
            If (Me._MW_EvvilinCalanderType.Equals(value) = false) Then
                If Me._MW_EvvilinCalanderType1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_EvvilinCalanderType = value
                Me.SendPropertyChanged("MW_EvvilinCalanderType")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_EvvilinCalanderGroup", DbType:="Int")>  _
    Public Property BI_EvvilinCalanderGroup() As Global.System.Nullable(Of Integer)
        Get
            Return Me._BI_EvvilinCalanderGroup
        End Get
        Set (value As Global.System.Nullable(Of Integer))
            If (Me._BI_EvvilinCalanderGroup.Equals(value) = false) Then
                If Me._BI_EvvilinCalanderGroup1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._BI_EvvilinCalanderGroup = value
                Me.SendPropertyChanged("BI_EvvilinCalanderGroup")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set (value As String)
            If (String.Equals(Me._ModifiedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
    Public Property Creator() As Global.System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set (value As Global.System.Nullable(Of Integer))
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
        Set (value As String)
            If (String.Equals(Me._CreatedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier() As Global.System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set (value As Global.System.Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EvvilinCalanderGroup_SelnoFenCalanderEvent", Storage:="_BI_EvvilinCalanderGroup1", ThisKey:="BI_EvvilinCalanderGroup", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_EvvilinCalanderGroup1() As BI_EvvilinCalanderGroup
        Get
            Return Me._BI_EvvilinCalanderGroup1.Entity
        End Get
        Set (value As BI_EvvilinCalanderGroup)
            Dim previousValue As BI_EvvilinCalanderGroup = Me._BI_EvvilinCalanderGroup1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_EvvilinCalanderGroup1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._BI_EvvilinCalanderGroup1.Entity = Nothing
                    previousValue.SelnoFenCalanderEvents.Remove(Me)
                End If
                Me._BI_EvvilinCalanderGroup1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.SelnoFenCalanderEvents.Add(Me)
                    Me._BI_EvvilinCalanderGroup = value.ID
                Else
                    Me._BI_EvvilinCalanderGroup = CType(Nothing,Global.System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("BI_EvvilinCalanderGroup1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_EvvilinCalanderType_SelnoFenCalanderEvent", Storage:="_MW_EvvilinCalanderType1", ThisKey:="MW_EvvilinCalanderType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_EvvilinCalanderType1() As MW_EvvilinCalanderType
        Get
            Return Me._MW_EvvilinCalanderType1.Entity
        End Get
        Set (value As MW_EvvilinCalanderType)
            Dim previousValue As MW_EvvilinCalanderType = Me._MW_EvvilinCalanderType1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_EvvilinCalanderType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_EvvilinCalanderType1.Entity = Nothing
                    previousValue.SelnoFenCalanderEvents.Remove(Me)
                End If
                Me._MW_EvvilinCalanderType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.SelnoFenCalanderEvents.Add(Me)
                    Me._MW_EvvilinCalanderType = value.ID
                Else
                    Me._MW_EvvilinCalanderType = CType(Nothing,Global.System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_EvvilinCalanderType1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, Global.DataAccessLayer.SelnoFenCalanderEvent.emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
