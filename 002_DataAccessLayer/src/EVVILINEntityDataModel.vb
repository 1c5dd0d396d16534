' Maps three database tables to LINQ to SQL entity classes whose properties read and write private
' fields named in each column's Storage setting. Every setter compares the new value with the
' stored one and, only on a real change, raises PropertyChanging before the write and
' PropertyChanged after it, so a change tracker listening to these events sees the entity before
' it is altered. Foreign-key columns are paired with an EntityRef navigation property, and the two
' must stay in step: once the reference has been loaded or assigned, the raw key can only change
' through the navigation setter, which copies the parent's ID into the key field. Navigation
' setters also keep the parent's child collection in sync by removing this entity from the old
' parent and adding it to the new one. On the parent side, an EntitySet built with attach and
' detach callbacks sets or clears each child's back reference as children are added or removed.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Collections.Generic
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_PlanRefParamSetting")>  _
Partial Public Class MW_PlanRefParamSetting
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' Shared by all instances of the class; PropertyChanging is always raised with an empty
    ''' property name, so listeners learn only that this entity is about to change, not which
    ''' member, and no new argument object is allocated per change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Primary key held as Short to match the SmallInt NOT NULL column; the remaining fields are
    ''' Nullable so that a NULL column value round-trips as Nothing.
    ''' </summary>
    Private _ID As Short
    
    Private _AlPhaparam As System.Nullable(Of Double)
    
    Private _Pparam As System.Nullable(Of Double)
    
    Private _YParam As System.Nullable(Of Short)
    
    Private _MainForOneDegree As System.Nullable(Of Integer)
    
    Private _MainForTwoDegree As System.Nullable(Of Integer)
    
    Private _MainForThreeDegree As System.Nullable(Of Integer)
    
    Private _FixValueToPay As System.Nullable(Of Integer)
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Only a different value raises the event pair; assigning the current value, for example 3
    ''' over 3, does nothing.
    ''' </summary>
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AlPhaparam", DbType:="Float")>  _
    Public Property AlPhaparam() As System.Nullable(Of Double)
        Get
            Return Me._AlPhaparam
        End Get
        Set
            ' Nullable.Equals treats two Nothing values as equal and Nothing versus any number as
            ' unequal, so Nothing over Nothing raises nothing, while Nothing to 0.0 or 1.5 to 2.5
            ' raises both events.
            If (Me._AlPhaparam.Equals(value) = false) Then
                ' PropertyChanging must fire before the field is overwritten so a listener can
                ' still read the old value; reversing these two lines would hand it the new one.
                Me.SendPropertyChanging
                Me._AlPhaparam = value
                Me.SendPropertyChanged("AlPhaparam")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Pparam", DbType:="Float")>  _
    Public Property Pparam() As System.Nullable(Of Double)
        Get
            Return Me._Pparam
        End Get
        Set
            If (Me._Pparam.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Pparam = value
                Me.SendPropertyChanged("Pparam")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_YParam", DbType:="SmallInt")>  _
    Public Property YParam() As System.Nullable(Of Short)
        Get
            Return Me._YParam
        End Get
        Set
            ' Same rule for the SmallInt column: Nothing and 0 are different values here, so
            ' switching between them counts as a change.
            If (Me._YParam.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._YParam = value
                Me.SendPropertyChanged("YParam")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainForOneDegree", DbType:="Int")>  _
    Public Property MainForOneDegree() As System.Nullable(Of Integer)
        Get
            Return Me._MainForOneDegree
        End Get
        Set
            If (Me._MainForOneDegree.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MainForOneDegree = value
                Me.SendPropertyChanged("MainForOneDegree")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainForTwoDegree", DbType:="Int")>  _
    Public Property MainForTwoDegree() As System.Nullable(Of Integer)
        Get
            Return Me._MainForTwoDegree
        End Get
        Set
            If (Me._MainForTwoDegree.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MainForTwoDegree = value
                Me.SendPropertyChanged("MainForTwoDegree")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainForThreeDegree", DbType:="Int")>  _
    Public Property MainForThreeDegree() As System.Nullable(Of Integer)
        Get
            Return Me._MainForThreeDegree
        End Get
        Set
            If (Me._MainForThreeDegree.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MainForThreeDegree = value
                Me.SendPropertyChanged("MainForThreeDegree")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FixValueToPay", DbType:="Int")>  _
    Public Property FixValueToPay() As System.Nullable(Of Integer)
        Get
            Return Me._FixValueToPay
        End Get
        Set
            If (Me._FixValueToPay.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FixValueToPay = value
                Me.SendPropertyChanged("FixValueToPay")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Raises the changing notification only when at least one handler is attached; the argument is
    ''' the shared empty-name instance, so every property uses this one call without naming itself.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Unlike the changing event, a fresh argument object carrying the property name is built for
    ''' each notification, so listeners can tell which member changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_PlanOwnerProjectType")>  _
Partial Public Class MW_PlanOwnerProjectType
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Short
    
    Private _Description As String
    
    Private _MW_MemberTask As System.Nullable(Of Short)
    
    ''' <summary>
    ''' Child rows of OwnerPlanRequest whose MW_PlanOwnerProjectType column matches this ID, per the
    ''' association on OwnerPlanRequests.
    ''' </summary>
    Private _OwnerPlanRequests As EntitySet(Of OwnerPlanRequest)
    
    ''' <summary>
    ''' Parent reference for the MW_MemberTask key; it starts with no loaded or assigned value, and
    ''' that flag decides whether the raw key may still be set directly.
    ''' </summary>
    Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Public Sub New()
        MyBase.New
        ' The callbacks run whenever an OwnerPlanRequest is added to or removed from this set,
        ' keeping each child's back reference in line with membership; the set and the reference
        ' must exist before any property is touched, which is why both are created here.
        Me._OwnerPlanRequests = New EntitySet(Of OwnerPlanRequest)(AddressOf Me.attach_OwnerPlanRequests, AddressOf Me.detach_OwnerPlanRequests)
        Me._MW_MemberTask1 = New EntityRef(Of MW_MemberTask)()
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(50)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
    Public Property MW_MemberTask() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set
            If (Me._MW_MemberTask.Equals(value) = false) Then
                ' After the reference has been loaded or assigned, the key must follow the
                ' referenced entity, so a direct change throws
                ' ForeignKeyReferenceAlreadyHasValueException; set MW_MemberTask1 instead.
                ' Assigning the value already held passes silently because this test sits inside
                ' the inequality check.
                If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_PlanOwnerProjectType_OwnerPlanRequest", Storage:="_OwnerPlanRequests", ThisKey:="ID", OtherKey:="MW_PlanOwnerProjectType")>  _
    Public Property OwnerPlanRequests() As EntitySet(Of OwnerPlanRequest)
        Get
            Return Me._OwnerPlanRequests
        End Get
        Set
            ' Assign replaces the set's contents with the items of value, so the detach callback
            ' runs for removed children and the attach callback for added ones.
            Me._OwnerPlanRequests.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_MW_PlanOwnerProjectType", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberTask1() As MW_MemberTask
        Get
            Return Me._MW_MemberTask1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
            ' Proceeds when the entity differs or when the reference has never been loaded or
            ' assigned, so even a first assignment of Nothing marks the reference as assigned and
            ' writes the key.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' The reference is cleared before this entity leaves the old parent's
                    ' collection; if that removal calls back into this setter, as the detach
                    ' callbacks in this file do with Nothing, the guard above sees no change and
                    ' the call does not recurse.
                    Me._MW_MemberTask1.Entity = Nothing
                    previousValue.MW_PlanOwnerProjectTypes.Remove(Me)
                End If
                ' The new entity is stored before it is added to the parent's collection, so an
                ' attach callback that sets this property back to the same parent finds nothing to
                ' change.
                Me._MW_MemberTask1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MW_PlanOwnerProjectTypes.Add(Me)
                    ' The key field is written directly rather than through MW_MemberTask,
                    ' bypassing the exception there; for example a parent with ID 7 leaves
                    ' _MW_MemberTask at 7, which is the value LINQ to SQL persists.
                    Me._MW_MemberTask = value.ID
                Else
                    ' With no parent the key becomes Nothing, so the column is written as NULL.
                    Me._MW_MemberTask = CType(Nothing,Global.System.Nullable(Of Short))
                End If
                ' Only the navigation property is announced as changed; the key field altered
                ' above gets no PropertyChanged of its own.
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
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Called by the EntitySet when a request is added: this parent raises its changing notice,
    ''' then points the child's MW_PlanOwnerProjectType1 reference at Me so both sides agree.
    ''' </summary>
    Private Sub attach_OwnerPlanRequests(ByVal entity As OwnerPlanRequest)
        Me.SendPropertyChanging
        entity.MW_PlanOwnerProjectType1 = Me
    End Sub
    
    ''' <summary>
    ''' Called when a request leaves the set: clears the child's reference, which through that
    ''' child's own navigation setter leaves its key column NULL.
    ''' </summary>
    Private Sub detach_OwnerPlanRequests(ByVal entity As OwnerPlanRequest)
        Me.SendPropertyChanging
        entity.MW_PlanOwnerProjectType1 = Nothing
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.OwnerPlanProjectFile")>  _
Partial Public Class OwnerPlanProjectFile
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Identity column: because it is marked IsDbGenerated with AutoSync OnInsert, the database
    ''' supplies the value on insert and LINQ to SQL copies it back into this field, so a new
    ''' instance reads 0 until it has been submitted.
    ''' </summary>
    Private _ID As Decimal
    
    ''' <summary>
    ''' Foreign key to OwnerPlanRequest, Decimal to match that table's Decimal(36,0) identity key.
    ''' </summary>
    Private _OwnerPlanRequest As System.Nullable(Of Decimal)
    
    Private _BI_ArchiveFileType As System.Nullable(Of Short)
    
    Private _FileURL As String
    
    Private _MW_GasRequestStause As System.Nullable(Of Short)
    
    ''' <summary>
    ''' Mapped to NChar(10), a fixed-length column, so SQL Server returns stored text padded with
    ''' spaces to 10 characters and the setter's exact string comparison treats padded and unpadded
    ''' forms as different.
    ''' </summary>
    Private _CreatedDate As String
    
    Private _Description As String
    
    Private _BI_ArchiveFileType1 As EntityRef(Of BI_ArchiveFileType)
    
    Private _OwnerPlanRequest1 As EntityRef(Of OwnerPlanRequest)
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Public Sub New()
        MyBase.New
        Me._BI_ArchiveFileType1 = New EntityRef(Of BI_ArchiveFileType)()
        Me._OwnerPlanRequest1 = New EntityRef(Of OwnerPlanRequest)()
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerPlanRequest", DbType:="Decimal(36,0)")>  _
    Public Property OwnerPlanRequest() As System.Nullable(Of Decimal)
        Get
            Return Me._OwnerPlanRequest
        End Get
        Set
            If (Me._OwnerPlanRequest.Equals(value) = false) Then
                ' Same rule as for the other foreign keys: once OwnerPlanRequest1 has been loaded
                ' or assigned, this key can change only through that property.
                If Me._OwnerPlanRequest1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._OwnerPlanRequest = value
                Me.SendPropertyChanged("OwnerPlanRequest")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ArchiveFileType", DbType:="SmallInt")>  _
    Public Property BI_ArchiveFileType() As System.Nullable(Of Short)
        Get
            Return Me._BI_ArchiveFileType
        End Get
        Set
            If (Me._BI_ArchiveFileType.Equals(value) = false) Then
                ' The archive file type key follows the same rule, tied to BI_ArchiveFileType1.
                If Me._BI_ArchiveFileType1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._BI_ArchiveFileType = value
                Me.SendPropertyChanged("BI_ArchiveFileType")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FileURL", DbType:="NVarChar(250)")>  _
    Public Property FileURL() As String
        Get
            Return Me._FileURL
        End Get
        Set
            ' String.Equals compares ordinally and accepts Nothing on either side, so Nothing to
            ' an empty string counts as a change and raises both events.
            If (String.Equals(Me._FileURL, value) = false) Then
                Me.SendPropertyChanging
                Me._FileURL = value
                Me.SendPropertyChanged("FileURL")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_GasRequestStause", DbType:="SmallInt")>  _
    Public Property MW_GasRequestStause() As System.Nullable(Of Short)
        Get
            Return Me._MW_GasRequestStause
        End Get
        Set
            If (Me._MW_GasRequestStause.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MW_GasRequestStause = value
                Me.SendPropertyChanged("MW_GasRequestStause")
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
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ArchiveFileType_OwnerPlanProjectFile", Storage:="_BI_ArchiveFileType1", ThisKey:="BI_ArchiveFileType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_ArchiveFileType1() As BI_ArchiveFileType
        Get
            Return Me._BI_ArchiveFileType1.Entity
        End Get
        Set
            Dim previousValue As BI_ArchiveFileType = Me._BI_ArchiveFileType1.Entity
            ' Same synchronisation as the other navigation setters: the reference is detached from
            ' the old type's OwnerPlanProjectFiles, attached to the new one, and the key field is
            ' copied from the new type's ID or set to Nothing.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_ArchiveFileType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._BI_ArchiveFileType1.Entity = Nothing
                    previousValue.OwnerPlanProjectFiles.Remove(Me)
                End If
                Me._BI_ArchiveFileType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.OwnerPlanProjectFiles.Add(Me)
                    Me._BI_ArchiveFileType = value.ID
                Else
                    Me._BI_ArchiveFileType = CType(Nothing,Global.System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("BI_ArchiveFileType1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerPlanRequest_OwnerPlanProjectFile", Storage:="_OwnerPlanRequest1", ThisKey:="OwnerPlanRequest", OtherKey:="ID", IsForeignKey:=true, DeleteRule:="CASCADE")>  _
    Public Property OwnerPlanRequest1() As OwnerPlanRequest
        Get
            Return Me._OwnerPlanRequest1.Entity
        End Get
        Set
            Dim previousValue As OwnerPlanRequest = Me._OwnerPlanRequest1.Entity
            ' The CASCADE delete rule in the mapping describes the database relationship; the
            ' setter itself behaves like the other navigation setters and does not delete
            ' anything.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._OwnerPlanRequest1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._OwnerPlanRequest1.Entity = Nothing
                    previousValue.OwnerPlanProjectFiles.Remove(Me)
                End If
                Me._OwnerPlanRequest1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.OwnerPlanProjectFiles.Add(Me)
                    ' Copies the request's Decimal ID into the key; for a request not yet inserted
                    ' that ID is still 0 until the database assigns it on submit.
                    Me._OwnerPlanRequest = value.ID
                Else
                    Me._OwnerPlanRequest = CType(Nothing,Global.System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("OwnerPlanRequest1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The same changing-notification helper as in the other classes; each class keeps its own copy
    ''' and its own shared empty argument.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Overridable like the changing helper, so a partial or derived class can extend either
    ''' notification without editing the setters.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
