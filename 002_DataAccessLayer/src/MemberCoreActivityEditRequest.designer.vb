Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreActivityEditRequest")>  _
Partial Public Class MemberCoreActivityEditRequest
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Decimal
    
    Private _MemberCoreActivityRequest As System.Nullable(Of Decimal)
    
    Private _SanadValue As System.Nullable(Of Long)
    
    Private _SanadDate As String
    
    Private _UserComment As String
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _ParentID As System.Nullable(Of Decimal)
    
    Private _FloorCount As System.Nullable(Of Integer)
    
    Private _MetrajProject As System.Nullable(Of Double)
    
    Private _NID As String
    
    Private _MW_MemberCourse As System.Nullable(Of Short)
    
    Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
    
    Private _MemberCoreActivityRequest1 As EntityRef(Of MemberCoreActivityRequest)
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Public Sub New()
        MyBase.New
        Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)
        Me._MemberCoreActivityRequest1 = New EntityRef(Of MemberCoreActivityRequest)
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivityRequest", DbType:="Decimal(36,0)")>  _
    Public Property MemberCoreActivityRequest() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreActivityRequest
        End Get
        Set
            If (Me._MemberCoreActivityRequest.Equals(value) = false) Then
                If (Me._MemberCoreActivityRequest1.HasLoadedOrAssignedValue = true) Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MemberCoreActivityRequest = value
                Me.SendPropertyChanged("MemberCoreActivityRequest")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SanadValue", DbType:="BigInt")>  _
    Public Property SanadValue() As System.Nullable(Of Long)
        Get
            Return Me._SanadValue
        End Get
        Set
            If (Me._SanadValue.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._SanadValue = value
                Me.SendPropertyChanged("SanadValue")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SanadDate", DbType:="NVarChar(250)")>  _
    Public Property SanadDate() As String
        Get
            Return Me._SanadDate
        End Get
        Set
            If (String.Equals(Me._SanadDate, value) = false) Then
                Me.SendPropertyChanging
                Me._SanadDate = value
                Me.SendPropertyChanged("SanadDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserComment", DbType:="NVarChar(500)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParentID", DbType:="Decimal(36,0)")>  _
    Public Property ParentID() As System.Nullable(Of Decimal)
        Get
            Return Me._ParentID
        End Get
        Set
            If (Me._ParentID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ParentID = value
                Me.SendPropertyChanged("ParentID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FloorCount", DbType:="Int")>  _
    Public Property FloorCount() As System.Nullable(Of Integer)
        Get
            Return Me._FloorCount
        End Get
        Set
            If (Me._FloorCount.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FloorCount = value
                Me.SendPropertyChanged("FloorCount")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MetrajProject", DbType:="Float")>  _
    Public Property MetrajProject() As System.Nullable(Of Double)
        Get
            Return Me._MetrajProject
        End Get
        Set
            If (Me._MetrajProject.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MetrajProject = value
                Me.SendPropertyChanged("MetrajProject")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NID", DbType:="NVarChar(250)")>  _
    Public Property NID() As String
        Get
            Return Me._NID
        End Get
        Set
            If (String.Equals(Me._NID, value) = false) Then
                Me.SendPropertyChanging
                Me._NID = value
                Me.SendPropertyChanged("NID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set
            If (Me._MW_MemberCourse.Equals(value) = false) Then
                If (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = true) Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreActivityEditRequest", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberCourse1() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_MemberCourse1.Entity = Nothing
                    previousValue.MemberCoreActivityEditRequests.Remove(Me)
                End If
                Me._MW_MemberCourse1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreActivityEditRequests.Add(Me)
                    Me._MW_MemberCourse = value.ID
                Else
                    Me._MW_MemberCourse = CType(Nothing,Global.System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberCourse1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivityRequest_MemberCoreActivityEditRequest", Storage:="_MemberCoreActivityRequest1", ThisKey:="MemberCoreActivityRequest", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCoreActivityRequest1() As MemberCoreActivityRequest
        Get
            Return Me._MemberCoreActivityRequest1.Entity
        End Get
        Set
            Dim previousValue As MemberCoreActivityRequest = Me._MemberCoreActivityRequest1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCoreActivityRequest1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MemberCoreActivityRequest1.Entity = Nothing
                    previousValue.MemberCoreActivityEditRequests.Remove(Me)
                End If
                Me._MemberCoreActivityRequest1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreActivityEditRequests.Add(Me)
                    Me._MemberCoreActivityRequest = value.ID
                Else
                    Me._MemberCoreActivityRequest = CType(Nothing,Global.System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCoreActivityRequest1")
            End If
        End Set
    End Property
    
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
