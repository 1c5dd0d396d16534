Option Strict On
Option Explicit On


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreGroupTypeTask")>
Partial Public Class MemberCoreGroupTypeTask
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Short

    Private _MW_MemberCoreGroupType As System.Nullable(Of Short)

    Private _MW_MemberTask As System.Nullable(Of Short)

    Private _MW_MemberCoreGroupType1 As System.Data.Linq.EntityRef(Of MW_MemberCoreGroupType)

    Private _MW_MemberTask1 As System.Data.Linq.EntityRef(Of MW_MemberTask)

#Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
#End Region

    Public Sub New()
        MyBase.New()
        Me._MW_MemberCoreGroupType1 = New System.Data.Linq.EntityRef(Of MW_MemberCoreGroupType)()
        Me._MW_MemberTask1 = New System.Data.Linq.EntityRef(Of MW_MemberTask)()
        OnCreated()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)>
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Short)
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCoreGroupType", DbType:="SmallInt")>
    Public Property MW_MemberCoreGroupType() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCoreGroupType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_MemberCoreGroupType.Equals(value) = False) Then
                If Me._MW_MemberCoreGroupType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberCoreGroupType = value
                Me.SendPropertyChanged("MW_MemberCoreGroupType")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")>
    Public Property MW_MemberTask() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_MemberTask.Equals(value) = False) Then
                If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCoreGroupType_MemberCoreGroupTypeTask", Storage:="_MW_MemberCoreGroupType1", ThisKey:="MW_MemberCoreGroupType", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_MemberCoreGroupType1() As MW_MemberCoreGroupType
        Get
            Return Me._MW_MemberCoreGroupType1.Entity
        End Get
        Set(ByVal value As MW_MemberCoreGroupType)
            Dim previousValue As MW_MemberCoreGroupType = Me._MW_MemberCoreGroupType1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_MemberCoreGroupType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberCoreGroupType1.Entity = Nothing
                    previousValue.MemberCoreGroupTypeTasks.Remove(Me)
                End If
                Me._MW_MemberCoreGroupType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreGroupTypeTasks.Add(Me)
                    Me._MW_MemberCoreGroupType = CType(value.ID, Global.System.Nullable(Of Short))
                Else
                    Me._MW_MemberCoreGroupType = CType(Nothing, Global.System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberCoreGroupType1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_MemberCoreGroupTypeTask", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_MemberTask1() As MW_MemberTask
        Get
            Return Me._MW_MemberTask1.Entity
        End Get
        Set(ByVal value As MW_MemberTask)
            Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberTask1.Entity = Nothing
                    previousValue.MemberCoreGroupTypeTasks.Remove(Me)
                End If
                Me._MW_MemberTask1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreGroupTypeTasks.Add(Me)
                    Me._MW_MemberTask = CType(value.ID, Global.System.Nullable(Of Short))
                Else
                    Me._MW_MemberTask = CType(Nothing, Global.System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberTask1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
