Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MultiServiceRule")>  _
Public Class MultiServiceRule
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _BI_EsRegion As Integer
    
    Private _MW_BaseGroupProjectType As Short
    
    Private _MW_MemberCourseSource As System.Nullable(Of Short)
    
    Private _MW_MemberCourse As System.Nullable(Of Short)
    
    Private _MW_MemberDegree As System.Nullable(Of Short)
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _Comment As String
    
    Private _BI_EsRegion1 As EntityRef(Of BI_EsRegion)
    
    Private _MW_BaseGroupProjectType1 As EntityRef(Of MW_BaseGroupProjectType)
    
    Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
    
    Private _MW_MemberCourse2 As EntityRef(Of MW_MemberCourse)
    
    Private _MW_MemberDegree1 As EntityRef(Of MW_MemberDegree)
    
    Public Sub New()
        MyBase.New
        Me._BI_EsRegion1 = CType(Nothing,EntityRef(Of BI_EsRegion))
        Me._MW_BaseGroupProjectType1 = CType(Nothing,EntityRef(Of MW_BaseGroupProjectType))
        Me._MW_MemberCourse1 = CType(Nothing,EntityRef(Of MW_MemberCourse))
        Me._MW_MemberCourse2 = CType(Nothing,EntityRef(Of MW_MemberCourse))
        Me._MW_MemberDegree1 = CType(Nothing,EntityRef(Of MW_MemberDegree))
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_EsRegion", DbType:="Int NOT NULL")>  _
    Public Property BI_EsRegion() As Integer
        Get
            Return Me._BI_EsRegion
        End Get
        Set
            If ((Me._BI_EsRegion = value)  _
                        = false) Then
                If Me._BI_EsRegion1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_EsRegion = value
                Me.SendPropertyChanged("BI_EsRegion")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_BaseGroupProjectType", DbType:="SmallInt NOT NULL")>  _
    Public Property MW_BaseGroupProjectType() As Short
        Get
            Return Me._MW_BaseGroupProjectType
        End Get
        Set
            If ((Me._MW_BaseGroupProjectType = value)  _
                        = false) Then
                If Me._MW_BaseGroupProjectType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_BaseGroupProjectType = value
                Me.SendPropertyChanged("MW_BaseGroupProjectType")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourseSource", DbType:="SmallInt")>  _
    Public Property MW_MemberCourseSource() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourseSource
        End Get
        Set
            If (Me._MW_MemberCourseSource.Equals(value) = false) Then
                If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MemberCourseSource = value
                Me.SendPropertyChanged("MW_MemberCourseSource")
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
                If Me._MW_MemberCourse2.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberDegree", DbType:="SmallInt")>  _
    Public Property MW_MemberDegree() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberDegree
        End Get
        Set
            If (Me._MW_MemberDegree.Equals(value) = false) Then
                If Me._MW_MemberDegree1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MemberDegree = value
                Me.SendPropertyChanged("MW_MemberDegree")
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Comment", DbType:="NVarChar(2500)")>  _
    Public Property Comment() As String
        Get
            Return Me._Comment
        End Get
        Set
            If (String.Equals(Me._Comment, value) = false) Then
                Me.SendPropertyChanging
                Me._Comment = value
                Me.SendPropertyChanged("Comment")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EsRegion_MultiServiceRule", Storage:="_BI_EsRegion1", ThisKey:="BI_EsRegion", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_EsRegion1() As BI_EsRegion
        Get
            Return Me._BI_EsRegion1.Entity
        End Get
        Set
            Dim previousValue As BI_EsRegion = Me._BI_EsRegion1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_EsRegion1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._BI_EsRegion1.Entity = Nothing
                    previousValue.MultiServiceRules.Remove(Me)
                End If
                Me._BI_EsRegion1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MultiServiceRules.Add(Me)
                    Me._BI_EsRegion = value.ID
                Else
                    Me._BI_EsRegion = CType(Nothing,Integer)
                End If
                Me.SendPropertyChanged("BI_EsRegion1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_BaseGroupProjectType_MultiServiceRule", Storage:="_MW_BaseGroupProjectType1", ThisKey:="MW_BaseGroupProjectType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_BaseGroupProjectType1() As MW_BaseGroupProjectType
        Get
            Return Me._MW_BaseGroupProjectType1.Entity
        End Get
        Set
            Dim previousValue As MW_BaseGroupProjectType = Me._MW_BaseGroupProjectType1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_BaseGroupProjectType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_BaseGroupProjectType1.Entity = Nothing
                    previousValue.MultiServiceRules.Remove(Me)
                End If
                Me._MW_BaseGroupProjectType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MultiServiceRules.Add(Me)
                    Me._MW_BaseGroupProjectType = value.ID
                Else
                    Me._MW_BaseGroupProjectType = CType(Nothing,Short)
                End If
                Me.SendPropertyChanged("MW_BaseGroupProjectType1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MultiServiceRule", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourseSource", OtherKey:="ID", IsForeignKey:=true)>  _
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
                    previousValue.MultiServiceRules.Remove(Me)
                End If
                Me._MW_MemberCourse1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MultiServiceRules.Add(Me)
                    Me._MW_MemberCourseSource = value.ID
                Else
                    Me._MW_MemberCourseSource = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberCourse1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MultiServiceRule1", Storage:="_MW_MemberCourse2", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberCourse2() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse2.Entity
        End Get
        Set
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse2.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MemberCourse2.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_MemberCourse2.Entity = Nothing
                    previousValue.MultiServiceRules1.Remove(Me)
                End If
                Me._MW_MemberCourse2.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MultiServiceRules1.Add(Me)
                    Me._MW_MemberCourse = value.ID
                Else
                    Me._MW_MemberCourse = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberCourse2")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_MultiServiceRule", Storage:="_MW_MemberDegree1", ThisKey:="MW_MemberDegree", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberDegree1() As MW_MemberDegree
        Get
            Return Me._MW_MemberDegree1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberDegree = Me._MW_MemberDegree1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MemberDegree1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_MemberDegree1.Entity = Nothing
                    previousValue.MultiServiceRules.Remove(Me)
                End If
                Me._MW_MemberDegree1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MultiServiceRules.Add(Me)
                    Me._MW_MemberDegree = value.ID
                Else
                    Me._MW_MemberDegree = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberDegree1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_LicType")>  _
Public Class MW_LicType
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Short
    
    Private _Description As String
    
    Private _BI_ProjectLicTypes As EntitySet(Of BI_ProjectLicType)
    
    Private _BI_ProjectLicTypes1 As EntitySet(Of BI_ProjectLicType)
    
    Public Sub New()
        MyBase.New
        Me._BI_ProjectLicTypes = New EntitySet(Of BI_ProjectLicType)(AddressOf Me.attach_BI_ProjectLicTypes, AddressOf Me.detach_BI_ProjectLicTypes)
        Me._BI_ProjectLicTypes1 = New EntitySet(Of BI_ProjectLicType)(AddressOf Me.attach_BI_ProjectLicTypes1, AddressOf Me.detach_BI_ProjectLicTypes1)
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
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_LicType_BI_ProjectLicType", Storage:="_BI_ProjectLicTypes", ThisKey:="ID", OtherKey:="MW_LicTypeS")>  _
    Public Property BI_ProjectLicTypes() As EntitySet(Of BI_ProjectLicType)
        Get
            Return Me._BI_ProjectLicTypes
        End Get
        Set
            Me._BI_ProjectLicTypes.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_LicType_BI_ProjectLicType1", Storage:="_BI_ProjectLicTypes1", ThisKey:="ID", OtherKey:="MW_LicTypeD")>  _
    Public Property BI_ProjectLicTypes1() As EntitySet(Of BI_ProjectLicType)
        Get
            Return Me._BI_ProjectLicTypes1
        End Get
        Set
            Me._BI_ProjectLicTypes1.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    Private Sub attach_BI_ProjectLicTypes(ByVal entity As BI_ProjectLicType)
        Me.SendPropertyChanging
        entity.MW_LicType = Me
    End Sub
    
    Private Sub detach_BI_ProjectLicTypes(ByVal entity As BI_ProjectLicType)
        Me.SendPropertyChanging
        entity.MW_LicType = Nothing
    End Sub
    
    Private Sub attach_BI_ProjectLicTypes1(ByVal entity As BI_ProjectLicType)
        Me.SendPropertyChanging
        entity.MW_LicType1 = Me
    End Sub
    
    Private Sub detach_BI_ProjectLicTypes1(ByVal entity As BI_ProjectLicType)
        Me.SendPropertyChanging
        entity.MW_LicType1 = Nothing
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_LicTypeD")>  _
Public Class MW_LicTypeD
    
    Private _ID As Short
    
    Private _Description As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL")>  _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set
            If ((Me._ID = value)  _
                        = false) Then
                Me._ID = value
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
                Me._Description = value
            End If
        End Set
    End Property
End Class
