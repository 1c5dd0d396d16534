
<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ConditionActivityRequest")>  _
Public Class ConditionActivityRequest
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Decimal
    
    Private _BI_ProjectReqType As System.Nullable(Of Integer)
    
    Private _MW_MemberTask As System.Nullable(Of Short)
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _MW_ConditionActivityRequestType As System.Nullable(Of Short)
    
    Private _BI_ProjectReqType1 As System.Data.Linq.EntityRef(Of BI_ProjectReqType)
    
    Private _MW_MemberTask1 As System.Data.Linq.EntityRef(Of MW_MemberTask)
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Public Sub New()
        MyBase.New
        Me._BI_ProjectReqType1 = New System.Data.Linq.EntityRef(Of BI_ProjectReqType)()
        Me._MW_MemberTask1 = New System.Data.Linq.EntityRef(Of MW_MemberTask)()
    End Sub
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY",  _
                  IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ProjectReqType", DbType:="Int")>  _
    Public Property BI_ProjectReqType() As System.Nullable(Of Integer)
        Get
            Return Me._BI_ProjectReqType
        End Get
        Set
            If (Me._BI_ProjectReqType.Equals(value) = false) Then
                If Me._BI_ProjectReqType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._BI_ProjectReqType = value
                Me.SendPropertyChanged("BI_ProjectReqType")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
    Public Property MW_MemberTask() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set
            If (Me._MW_MemberTask.Equals(value) = false) Then
                If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ConditionActivityRequestType", DbType:="SmallInt")>  _
    Public Property MW_ConditionActivityRequestType() As System.Nullable(Of Short)
        Get
            Return Me._MW_ConditionActivityRequestType
        End Get
        Set
            If (Me._MW_ConditionActivityRequestType.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MW_ConditionActivityRequestType = value
                Me.SendPropertyChanged("MW_ConditionActivityRequestType")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectReqType_ConditionActivityRequest", Storage:="_BI_ProjectReqType1", ThisKey:="BI_ProjectReqType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_ProjectReqType1() As BI_ProjectReqType
        Get
            Return Me._BI_ProjectReqType1.Entity
        End Get
        Set
            Dim previousValue As BI_ProjectReqType = Me._BI_ProjectReqType1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_ProjectReqType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._BI_ProjectReqType1.Entity = Nothing
                    previousValue.ConditionActivityRequests.Remove(Me)
                End If
                Me._BI_ProjectReqType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.ConditionActivityRequests.Add(Me)
                    Me._BI_ProjectReqType = value.ID
                Else
                    Me._BI_ProjectReqType = CType(Nothing,Integer?)
                End If
                Me.SendPropertyChanged("BI_ProjectReqType1")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_ConditionActivityRequest", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberTask1() As MW_MemberTask
        Get
            Return Me._MW_MemberTask1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_MemberTask1.Entity = Nothing
                    previousValue.ConditionActivityRequests.Remove(Me)
                End If
                Me._MW_MemberTask1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.ConditionActivityRequests.Add(Me)
                    Me._MW_MemberTask = value.ID
                Else
                    Me._MW_MemberTask = CType(Nothing,Short?)
                End If
                Me.SendPropertyChanged("MW_MemberTask1")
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
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.PaidProjectNIDInMetraj")>  _
Public Class PaidProjectNIDInMetraj
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Decimal
    
    Private _ProjectNID As System.Nullable(Of Decimal)
    
    Private _MetrajPaid As System.Nullable(Of Double)
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _Comment As String
    
    Private _BI_PaidProjectNIDInMetrajType As System.Nullable(Of Integer)
    
    Private _FileUrl As String
    
    Private _TotalMetrajProjectNID As System.Nullable(Of Integer)
    
    Private _MW_PaidMetrajType As System.Nullable(Of Short)
    
    Private _RefNoBefore As String
    
    Private _ReqDate As String
    
    Private _TotalFloorProjectNID As System.Nullable(Of Integer)
    
    Private _BI_PaidProjectNIDInMetrajType1 As System.Data.Linq.EntityRef(Of BI_PaidProjectNIDInMetrajType)
    
    Private _MW_PaidMetrajType1 As System.Data.Linq.EntityRef(Of MW_PaidMetrajType)
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Public Sub New()
        MyBase.New
        Me._BI_PaidProjectNIDInMetrajType1 = New System.Data.Linq.EntityRef(Of BI_PaidProjectNIDInMetrajType)()
        Me._MW_PaidMetrajType1 = New System.Data.Linq.EntityRef(Of MW_PaidMetrajType)()
    End Sub
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY",  _
                  IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
    Public Property ProjectNID() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set
            If (Me._ProjectNID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MetrajPaid", DbType:="Float")>  _
    Public Property MetrajPaid() As System.Nullable(Of Double)
        Get
            Return Me._MetrajPaid
        End Get
        Set
            If (Me._MetrajPaid.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MetrajPaid = value
                Me.SendPropertyChanged("MetrajPaid")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Comment", DbType:="NVarChar(2500)")>  _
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
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_PaidProjectNIDInMetrajType", DbType:="Int")>  _
    Public Property BI_PaidProjectNIDInMetrajType() As System.Nullable(Of Integer)
        Get
            Return Me._BI_PaidProjectNIDInMetrajType
        End Get
        Set
            If (Me._BI_PaidProjectNIDInMetrajType.Equals(value) = false) Then
                If Me._BI_PaidProjectNIDInMetrajType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._BI_PaidProjectNIDInMetrajType = value
                Me.SendPropertyChanged("BI_PaidProjectNIDInMetrajType")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FileUrl", DbType:="NVarChar(250)")>  _
    Public Property FileUrl() As String
        Get
            Return Me._FileUrl
        End Get
        Set
            If (String.Equals(Me._FileUrl, value) = false) Then
                Me.SendPropertyChanging
                Me._FileUrl = value
                Me.SendPropertyChanged("FileUrl")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TotalMetrajProjectNID", DbType:="Int")>  _
    Public Property TotalMetrajProjectNID() As System.Nullable(Of Integer)
        Get
            Return Me._TotalMetrajProjectNID
        End Get
        Set
            If (Me._TotalMetrajProjectNID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._TotalMetrajProjectNID = value
                Me.SendPropertyChanged("TotalMetrajProjectNID")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_PaidMetrajType", DbType:="SmallInt")>  _
    Public Property MW_PaidMetrajType() As System.Nullable(Of Short)
        Get
            Return Me._MW_PaidMetrajType
        End Get
        Set
            If (Me._MW_PaidMetrajType.Equals(value) = false) Then
                If Me._MW_PaidMetrajType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_PaidMetrajType = value
                Me.SendPropertyChanged("MW_PaidMetrajType")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RefNoBefore", DbType:="NVarChar(250)")>  _
    Public Property RefNoBefore() As String
        Get
            Return Me._RefNoBefore
        End Get
        Set
            If (String.Equals(Me._RefNoBefore, value) = false) Then
                Me.SendPropertyChanging
                Me._RefNoBefore = value
                Me.SendPropertyChanged("RefNoBefore")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ReqDate", DbType:="NVarChar(250)")>  _
    Public Property ReqDate() As String
        Get
            Return Me._ReqDate
        End Get
        Set
            If (String.Equals(Me._ReqDate, value) = false) Then
                Me.SendPropertyChanging
                Me._ReqDate = value
                Me.SendPropertyChanged("ReqDate")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TotalFloorProjectNID", DbType:="Int")>  _
    Public Property TotalFloorProjectNID() As System.Nullable(Of Integer)
        Get
            Return Me._TotalFloorProjectNID
        End Get
        Set
            If (Me._TotalFloorProjectNID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._TotalFloorProjectNID = value
                Me.SendPropertyChanged("TotalFloorProjectNID")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_PaidProjectNIDInMetrajType_PaidProjectNIDInMetraj", Storage:="_BI_PaidProjectNIDInMetrajType1", ThisKey:="BI_PaidProjectNIDInMetrajType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_PaidProjectNIDInMetrajType1() As BI_PaidProjectNIDInMetrajType
        Get
            Return Me._BI_PaidProjectNIDInMetrajType1.Entity
        End Get
        Set
            Dim previousValue As BI_PaidProjectNIDInMetrajType = Me._BI_PaidProjectNIDInMetrajType1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_PaidProjectNIDInMetrajType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._BI_PaidProjectNIDInMetrajType1.Entity = Nothing
                    previousValue.PaidProjectNIDInMetrajs.Remove(Me)
                End If
                Me._BI_PaidProjectNIDInMetrajType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.PaidProjectNIDInMetrajs.Add(Me)
                    Me._BI_PaidProjectNIDInMetrajType = value.ID
                Else
                    Me._BI_PaidProjectNIDInMetrajType = CType(Nothing,Integer?)
                End If
                Me.SendPropertyChanged("BI_PaidProjectNIDInMetrajType1")
            End If
        End Set
    End Property
    
    <System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_PaidMetrajType_PaidProjectNIDInMetraj", Storage:="_MW_PaidMetrajType1", ThisKey:="MW_PaidMetrajType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_PaidMetrajType1() As MW_PaidMetrajType
        Get
            Return Me._MW_PaidMetrajType1.Entity
        End Get
        Set
            Dim previousValue As MW_PaidMetrajType = Me._MW_PaidMetrajType1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_PaidMetrajType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_PaidMetrajType1.Entity = Nothing
                    previousValue.PaidProjectNIDInMetrajs.Remove(Me)
                End If
                Me._MW_PaidMetrajType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.PaidProjectNIDInMetrajs.Add(Me)
                    Me._MW_PaidMetrajType = value.ID
                Else
                    Me._MW_PaidMetrajType = CType(Nothing,Short?)
                End If
                Me.SendPropertyChanged("MW_PaidMetrajType1")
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
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
