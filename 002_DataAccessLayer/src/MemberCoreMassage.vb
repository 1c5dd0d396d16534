' Maps one row of the dbo.MemberCoreMassage table to a LINQ to SQL entity that a DataContext can
' query, track and write back. Scalar properties hold column values, including raw foreign-key
' numbers. Each foreign key also has an EntityRef-backed reference property, and three EntitySet
' collections hold child rows whose MemberCoreMassage column points at this ID. A setter that sees
' a real change raises PropertyChanging before it writes the field and PropertyChanged after,
' which is how change tracking learns the row is dirty. Reference setters and the attach/detach
' callbacks keep both ends of each relationship and the stored key number in step.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' TableAttribute binds the class to dbo.MemberCoreMassage; only members carrying ColumnAttribute
''' or AssociationAttribute take part in queries, inserts and updates.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreMassage")>  _
Public Class MemberCoreMassage
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A single shared argument object is reused for every PropertyChanging event, so listeners are
    ''' told that something on this instance is about to change, but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Primary key of the row; a new instance holds 0 here until the insert runs and AutoSync
    ''' copies the database identity back.
    ''' </summary>
    Private _ID As Decimal
    
    ''' <summary>
    ''' Nullable fields map nullable columns; Nothing in any of them is stored as SQL NULL. ParentID
    ''' has no association in this class, so nothing checks or loads the row it names.
    ''' </summary>
    Private _ParentID As System.Nullable(Of Decimal)
    
    Private _MassageCode As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' This field and _BI_MassageGroup, _PersonelAgentSender, _PersonelAgentReciever,
    ''' _MW_MassageFlowType, _MemberCoreForm and _MemberCore each hold the raw key behind one of the
    ''' EntityRef fields below; the matching reference setter overwrites them directly so key and
    ''' object agree.
    ''' </summary>
    Private _MW_MassageType As System.Nullable(Of Short)
    
    Private _BI_MassageGroup As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Dates and times in this class are plain text columns rather than DateTime, so no format is
    ''' enforced here and any string comparison or sort follows whatever text callers stored.
    ''' </summary>
    Private _MassageDate As String
    
    Private _MassageTime As String
    
    Private _MassageComment As String
    
    Private _PersonelAgentSender As System.Nullable(Of Decimal)
    
    Private _PersonelAgentReciever As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Sender and receiver names are stored as their own text columns; nothing in this class
    ''' refreshes them when the PersonelAgent or PersonelAgent1 reference changes.
    ''' </summary>
    Private _SenderFullName As String
    
    Private _RecieverFullName As String
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _FileUrl As String
    
    Private _SubjectMassage As String
    
    Private _ResponseDateTime As String
    
    Private _MW_MassageFlowType As System.Nullable(Of Short)
    
    Private _DoneComment As String
    
    Private _SysComment As String
    
    Private _MemberCoreForm As System.Nullable(Of Decimal)
    
    Private _MemberCore As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Each EntitySet holds child rows whose MemberCoreMassage column equals this ID; the
    ''' constructor gives it attach and detach callbacks, so adding or removing an item also sets or
    ''' clears that child's back reference.
    ''' </summary>
    Private _MemberCoreMassageComments As EntitySet(Of MemberCoreMassageComment)
    
    Private _MemberCoreMassageSettings As EntitySet(Of MemberCoreMassageSetting)
    
    Private _ProjectNIDUnValidLogs As EntitySet(Of ProjectNIDUnValidLog)
    
    ''' <summary>
    ''' EntityRef fields hold the parent object for each foreign key; HasLoadedOrAssignedValue stays
    ''' false until a query loads the parent or a setter assigns it, and the raw key setters depend
    ''' on that flag.
    ''' </summary>
    Private _BI_MassageGroup1 As EntityRef(Of BI_MassageGroup)
    
    Private _MW_MassageFlowType1 As EntityRef(Of MW_MassageFlowType)
    
    Private _MW_MassageType1 As EntityRef(Of MW_MassageType)
    
    ''' <summary>
    ''' _PersonelAgent and _PersonelAgent1 both refer to PersonelAgent rows; per their associations,
    ''' the first follows PersonelAgentSender and the second follows PersonelAgentReciever.
    ''' </summary>
    Private _PersonelAgent As EntityRef(Of PersonelAgent)
    
    Private _PersonelAgent1 As EntityRef(Of PersonelAgent)
    
    Private _MemberCoreForm1 As EntityRef(Of MemberCoreForm)
    
    Private _MemberCore1 As EntityRef(Of MemberCore)
    
    ''' <summary>
    ''' The child collections must exist before any association access, because their attach/detach
    ''' handlers are bound to this instance here. Setting the EntityRef structures to Nothing leaves
    ''' every reference unloaded, so the raw key columns can still be set directly on a new object.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._MemberCoreMassageComments = New EntitySet(Of MemberCoreMassageComment)(AddressOf Me.attach_MemberCoreMassageComments, AddressOf Me.detach_MemberCoreMassageComments)
        Me._MemberCoreMassageSettings = New EntitySet(Of MemberCoreMassageSetting)(AddressOf Me.attach_MemberCoreMassageSettings, AddressOf Me.detach_MemberCoreMassageSettings)
        Me._ProjectNIDUnValidLogs = New EntitySet(Of ProjectNIDUnValidLog)(AddressOf Me.attach_ProjectNIDUnValidLogs, AddressOf Me.detach_ProjectNIDUnValidLogs)
        Me._BI_MassageGroup1 = CType(Nothing,EntityRef(Of BI_MassageGroup))
        Me._MW_MassageFlowType1 = CType(Nothing,EntityRef(Of MW_MassageFlowType))
        Me._MW_MassageType1 = CType(Nothing,EntityRef(Of MW_MassageType))
        Me._PersonelAgent = CType(Nothing,EntityRef(Of PersonelAgent))
        Me._PersonelAgent1 = CType(Nothing,EntityRef(Of PersonelAgent))
        Me._MemberCoreForm1 = CType(Nothing,EntityRef(Of MemberCoreForm))
        Me._MemberCore1 = CType(Nothing,EntityRef(Of MemberCore))
    End Sub
    
    ''' <summary>
    ''' IDENTITY column: IsDbGenerated keeps it out of the INSERT, and AutoSync.OnInsert reads the
    ''' new value back into _ID after the row is saved, so callers normally leave it alone.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' Setters raise no events when the value is unchanged, so assigning the current value
            ' does not mark the entity as modified.
            If ((Me._ID = value)  _
                = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParentID", DbType:="Decimal(36,0)")>  _
    Public Property ParentID() As System.Nullable(Of Decimal)
        Get
            Return Me._ParentID
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal and Nothing against a number as
            ' different; for example Nothing then 5 raises both events, while Nothing then Nothing
            ' raises neither.
            If (Me._ParentID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ParentID = value
                Me.SendPropertyChanged("ParentID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MassageCode", DbType:="Decimal(18,0)")>  _
    Public Property MassageCode() As System.Nullable(Of Decimal)
        Get
            Return Me._MassageCode
        End Get
        Set
            If (Me._MassageCode.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MassageCode = value
                Me.SendPropertyChanged("MassageCode")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MassageType", DbType:="SmallInt")>  _
    Public Property MW_MassageType() As System.Nullable(Of Short)
        Get
            Return Me._MW_MassageType
        End Get
        Set
            ' Once the MW_MassageType1 reference has been loaded or assigned, setting the raw key
            ' throws ForeignKeyReferenceAlreadyHasValueException; to change the relation, assign
            ' MW_MassageType1 instead, which updates this field itself.
            If (Me._MW_MassageType.Equals(value) = false) Then
                If Me._MW_MassageType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MassageType = value
                Me.SendPropertyChanged("MW_MassageType")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_MassageGroup", DbType:="Int")>  _
    Public Property BI_MassageGroup() As System.Nullable(Of Integer)
        Get
            Return Me._BI_MassageGroup
        End Get
        Set
            If (Me._BI_MassageGroup.Equals(value) = false) Then
                ' Same guard as MW_MassageType, tied to the BI_MassageGroup1 reference.
                If Me._BI_MassageGroup1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_MassageGroup = value
                Me.SendPropertyChanged("BI_MassageGroup")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MassageDate", DbType:="NVarChar(50)")>  _
    Public Property MassageDate() As String
        Get
            Return Me._MassageDate
        End Get
        Set
            ' The shared String.Equals compares ordinally and accepts Nothing on either side, so a
            ' change in letter case alone still counts as a change, and a Nothing current value
            ' does not throw.
            If (String.Equals(Me._MassageDate, value) = false) Then
                Me.SendPropertyChanging
                Me._MassageDate = value
                Me.SendPropertyChanged("MassageDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MassageTime", DbType:="NVarChar(50)")>  _
    Public Property MassageTime() As String
        Get
            Return Me._MassageTime
        End Get
        Set
            If (String.Equals(Me._MassageTime, value) = false) Then
                Me.SendPropertyChanging
                Me._MassageTime = value
                Me.SendPropertyChanged("MassageTime")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NVarChar(MAX) sets no practical length limit here, unlike the 50- and 250-character columns
    ''' nearby; nothing in this class checks lengths, so over-long text only meets the database's
    ''' own limit when the row is saved.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MassageComment", DbType:="NVarChar(MAX)")>  _
    Public Property MassageComment() As String
        Get
            Return Me._MassageComment
        End Get
        Set
            If (String.Equals(Me._MassageComment, value) = false) Then
                Me.SendPropertyChanging
                Me._MassageComment = value
                Me.SendPropertyChanged("MassageComment")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PersonelAgentSender", DbType:="Decimal(18,0)")>  _
    Public Property PersonelAgentSender() As System.Nullable(Of Decimal)
        Get
            Return Me._PersonelAgentSender
        End Get
        Set
            If (Me._PersonelAgentSender.Equals(value) = false) Then
                ' The sender key is guarded by _PersonelAgent, matching the association on the
                ' PersonelAgent property that uses PersonelAgentSender as its key.
                If Me._PersonelAgent.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._PersonelAgentSender = value
                Me.SendPropertyChanged("PersonelAgentSender")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PersonelAgentReciever", DbType:="Decimal(18,0)")>  _
    Public Property PersonelAgentReciever() As System.Nullable(Of Decimal)
        Get
            Return Me._PersonelAgentReciever
        End Get
        Set
            If (Me._PersonelAgentReciever.Equals(value) = false) Then
                ' The receiver key is guarded by _PersonelAgent1, not _PersonelAgent; both
                ' references target PersonelAgent, and only the key column they use tells them
                ' apart.
                If Me._PersonelAgent1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._PersonelAgentReciever = value
                Me.SendPropertyChanged("PersonelAgentReciever")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SenderFullName", DbType:="NVarChar(250)")>  _
    Public Property SenderFullName() As String
        Get
            Return Me._SenderFullName
        End Get
        Set
            If (String.Equals(Me._SenderFullName, value) = false) Then
                Me.SendPropertyChanging
                Me._SenderFullName = value
                Me.SendPropertyChanged("SenderFullName")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RecieverFullName", DbType:="NVarChar(250)")>  _
    Public Property RecieverFullName() As String
        Get
            Return Me._RecieverFullName
        End Get
        Set
            If (String.Equals(Me._RecieverFullName, value) = false) Then
                Me.SendPropertyChanging
                Me._RecieverFullName = value
                Me.SendPropertyChanged("RecieverFullName")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Modifier and Creator are plain Int columns with no association and nothing here fills them
    ''' automatically; the caller sets them alongside ModifiedDate and CreatedDate.
    ''' </summary>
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
    
    ''' <summary>
    ''' NChar(10) is fixed width, so SQL Server pads a shorter stored value with trailing spaces and
    ''' a value read back may not compare equal to the string that was written.
    ''' </summary>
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
    
    ''' <summary>
    ''' The file location is stored as free text of up to 250 characters; nothing in this class
    ''' checks its form.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FileUrl", DbType:="NVarChar(250)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SubjectMassage", DbType:="NVarChar(250)")>  _
    Public Property SubjectMassage() As String
        Get
            Return Me._SubjectMassage
        End Get
        Set
            If (String.Equals(Me._SubjectMassage, value) = false) Then
                Me.SendPropertyChanging
                Me._SubjectMassage = value
                Me.SendPropertyChanged("SubjectMassage")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ResponseDateTime", DbType:="NVarChar(50)")>  _
    Public Property ResponseDateTime() As String
        Get
            Return Me._ResponseDateTime
        End Get
        Set
            If (String.Equals(Me._ResponseDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._ResponseDateTime = value
                Me.SendPropertyChanged("ResponseDateTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MassageFlowType", DbType:="SmallInt")>  _
    Public Property MW_MassageFlowType() As System.Nullable(Of Short)
        Get
            Return Me._MW_MassageFlowType
        End Get
        Set
            If (Me._MW_MassageFlowType.Equals(value) = false) Then
                If Me._MW_MassageFlowType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MassageFlowType = value
                Me.SendPropertyChanged("MW_MassageFlowType")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' DoneComment and SysComment both allow up to 4000 characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DoneComment", DbType:="NVarChar(4000)")>  _
    Public Property DoneComment() As String
        Get
            Return Me._DoneComment
        End Get
        Set
            If (String.Equals(Me._DoneComment, value) = false) Then
                Me.SendPropertyChanging
                Me._DoneComment = value
                Me.SendPropertyChanged("DoneComment")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SysComment", DbType:="NVarChar(4000)")>  _
    Public Property SysComment() As String
        Get
            Return Me._SysComment
        End Get
        Set
            If (String.Equals(Me._SysComment, value) = false) Then
                Me.SendPropertyChanging
                Me._SysComment = value
                Me.SendPropertyChanged("SysComment")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Key for the MemberCoreForm1 reference, declared as Decimal(36,0) like ID; the same guard
    ''' applies once MemberCoreForm1 is loaded or assigned.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreForm", DbType:="Decimal(36,0)")>  _
    Public Property MemberCoreForm() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreForm
        End Get
        Set
            If (Me._MemberCoreForm.Equals(value) = false) Then
                If Me._MemberCoreForm1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MemberCoreForm = value
                Me.SendPropertyChanged("MemberCoreForm")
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
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ThisKey ID and OtherKey MemberCoreMassage mean the set is filled with comment rows whose
    ''' MemberCoreMassage column equals this row's ID, loaded on first access when deferred loading
    ''' is enabled.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreMassage_MemberCoreMassageComment", Storage:="_MemberCoreMassageComments", ThisKey:="ID", OtherKey:="MemberCoreMassage")>  _
    Public Property MemberCoreMassageComments() As EntitySet(Of MemberCoreMassageComment)
        Get
            Return Me._MemberCoreMassageComments
        End Get
        Set
            ' Assign replaces the contents of the existing set instead of swapping in the passed
            ' collection, so the attach and detach callbacks run for the items that are added and
            ' removed.
            Me._MemberCoreMassageComments.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreMassage_MemberCoreMassageSetting", Storage:="_MemberCoreMassageSettings", ThisKey:="ID", OtherKey:="MemberCoreMassage")>  _
    Public Property MemberCoreMassageSettings() As EntitySet(Of MemberCoreMassageSetting)
        Get
            Return Me._MemberCoreMassageSettings
        End Get
        Set
            Me._MemberCoreMassageSettings.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' Same child pattern as the comment and setting sets, for ProjectNIDUnValidLog rows whose
    ''' MemberCoreMassage column equals this ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreMassage_ProjectNIDUnValidLog", Storage:="_ProjectNIDUnValidLogs", ThisKey:="ID", OtherKey:="MemberCoreMassage")>  _
    Public Property ProjectNIDUnValidLogs() As EntitySet(Of ProjectNIDUnValidLog)
        Get
            Return Me._ProjectNIDUnValidLogs
        End Get
        Set
            Me._ProjectNIDUnValidLogs.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' IsForeignKey marks this side as the key holder: the Integer column BI_MassageGroup stores
    ''' the parent's ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_MassageGroup_MemberCoreMassage", Storage:="_BI_MassageGroup1", ThisKey:="BI_MassageGroup", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_MassageGroup1() As BI_MassageGroup
        Get
            Return Me._BI_MassageGroup1.Entity
        End Get
        Set
            ' The guard also passes when the reference was never loaded or assigned, so a first
            ' assignment runs even when the new value is Nothing or the same object, and from then
            ' on the raw BI_MassageGroup setter throws.
            Dim previousValue As BI_MassageGroup = Me._BI_MassageGroup1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_MassageGroup1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                ' The field is cleared before this row is removed from the old parent's
                ' collection. If that collection's detach callback sets this property back to
                ' Nothing, as this class's own detach callbacks do for their children, the nested
                ' call sees Nothing on both sides and returns at once.
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_MassageGroup1.Entity = Nothing
                    previousValue.MemberCoreMassages.Remove(Me)
                End If
                ' The reference is stored before the new parent's collection is changed, so a
                ' callback that sets this property to the same object is stopped by the guard
                ' instead of repeating the change.
                Me._BI_MassageGroup1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreMassages.Add(Me)
                    ' The raw key is copied from the parent: assigning a group whose ID is 7
                    ' leaves BI_MassageGroup at 7, and assigning Nothing clears it. That field
                    ' write raises no event of its own; only the reference property's name is
                    ' reported.
                    Me._BI_MassageGroup = value.ID
                Else
                    Me._BI_MassageGroup = CType(Nothing,System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("BI_MassageGroup1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same reference pattern for MW_MassageFlowType1: the parent's Short ID is stored in
    ''' MW_MassageFlowType, and this row joins or leaves the parent's MemberCoreMassages collection.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MassageFlowType_MemberCoreMassage", Storage:="_MW_MassageFlowType1", ThisKey:="MW_MassageFlowType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MassageFlowType1() As MW_MassageFlowType
        Get
            Return Me._MW_MassageFlowType1.Entity
        End Get
        Set
            Dim previousValue As MW_MassageFlowType = Me._MW_MassageFlowType1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MassageFlowType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MassageFlowType1.Entity = Nothing
                    previousValue.MemberCoreMassages.Remove(Me)
                End If
                Me._MW_MassageFlowType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreMassages.Add(Me)
                    Me._MW_MassageFlowType = value.ID
                Else
                    Me._MW_MassageFlowType = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MassageFlowType1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same reference pattern for MW_MassageType1, storing the parent's Short ID in MW_MassageType.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MassageType_MemberCoreMassage", Storage:="_MW_MassageType1", ThisKey:="MW_MassageType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MassageType1() As MW_MassageType
        Get
            Return Me._MW_MassageType1.Entity
        End Get
        Set
            Dim previousValue As MW_MassageType = Me._MW_MassageType1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MassageType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MassageType1.Entity = Nothing
                    previousValue.MemberCoreMassages.Remove(Me)
                End If
                Me._MW_MassageType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreMassages.Add(Me)
                    Me._MW_MassageType = value.ID
                Else
                    Me._MW_MassageType = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MassageType1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Sender reference: assigning a PersonelAgent writes its ID into PersonelAgentSender and moves
    ''' this row into that agent's MemberCoreMassages collection.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="PersonelAgent_MemberCoreMassage", Storage:="_PersonelAgent", ThisKey:="PersonelAgentSender", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property PersonelAgent() As PersonelAgent
        Get
            Return Me._PersonelAgent.Entity
        End Get
        Set
            Dim previousValue As PersonelAgent = Me._PersonelAgent.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._PersonelAgent.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._PersonelAgent.Entity = Nothing
                    previousValue.MemberCoreMassages.Remove(Me)
                End If
                Me._PersonelAgent.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreMassages.Add(Me)
                    Me._PersonelAgentSender = value.ID
                Else
                    Me._PersonelAgentSender = CType(Nothing,System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("PersonelAgent")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="PersonelAgent_MemberCoreMassage1", Storage:="_PersonelAgent1", ThisKey:="PersonelAgentReciever", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property PersonelAgent1() As PersonelAgent
        Get
            Return Me._PersonelAgent1.Entity
        End Get
        Set
            ' Receiver reference: the parent ID goes into PersonelAgentReciever, and the
            ' agent-side collection is MemberCoreMassages1, so one agent keeps sent and received
            ' rows in separate collections.
            Dim previousValue As PersonelAgent = Me._PersonelAgent1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._PersonelAgent1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._PersonelAgent1.Entity = Nothing
                    previousValue.MemberCoreMassages1.Remove(Me)
                End If
                Me._PersonelAgent1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreMassages1.Add(Me)
                    Me._PersonelAgentReciever = value.ID
                Else
                    Me._PersonelAgentReciever = CType(Nothing,System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("PersonelAgent1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same reference pattern for MemberCoreForm1, copying the form's Decimal ID into
    ''' MemberCoreForm.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreForm_MemberCoreMassage", Storage:="_MemberCoreForm1", ThisKey:="MemberCoreForm", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCoreForm1() As MemberCoreForm
        Get
            Return Me._MemberCoreForm1.Entity
        End Get
        Set
            Dim previousValue As MemberCoreForm = Me._MemberCoreForm1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCoreForm1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCoreForm1.Entity = Nothing
                    previousValue.MemberCoreMassages.Remove(Me)
                End If
                Me._MemberCoreForm1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreMassages.Add(Me)
                    Me._MemberCoreForm = value.ID
                Else
                    Me._MemberCoreForm = CType(Nothing,System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCoreForm1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same reference pattern for MemberCore1, copying the parent's Decimal ID into MemberCore.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreMassage", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreMassages.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreMassages.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = CType(Nothing,System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' LINQ to SQL listens to PropertyChanging to take a copy of the original values before the
    ''' first edit, which is why every setter raises it before writing.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' PropertyChangingEvent is the hidden delegate field behind the event; checking it skips
    ''' raising the event when no one has subscribed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' A new argument is built on each call with the property name, for example "BI_MassageGroup1"
    ''' after a reference change, so binding listeners can refresh only that property.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Called by the comments EntitySet when an item is added; PropertyChanging is raised first so
    ''' this row is noted as changing before the child's MemberCoreMassage1 reference is pointed
    ''' here.
    ''' </summary>
    Private Sub attach_MemberCoreMassageComments(ByVal entity As MemberCoreMassageComment)
        Me.SendPropertyChanging
        entity.MemberCoreMassage1 = Me
    End Sub
    
    ''' <summary>
    ''' Called when a comment leaves the set; it clears the child's back reference so the child no
    ''' longer points at this row.
    ''' </summary>
    Private Sub detach_MemberCoreMassageComments(ByVal entity As MemberCoreMassageComment)
        Me.SendPropertyChanging
        entity.MemberCoreMassage1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Same attach behaviour for setting rows, pointing each added setting's MemberCoreMassage1 at
    ''' this row.
    ''' </summary>
    Private Sub attach_MemberCoreMassageSettings(ByVal entity As MemberCoreMassageSetting)
        Me.SendPropertyChanging
        entity.MemberCoreMassage1 = Me
    End Sub
    
    ''' <summary>
    ''' Same detach behaviour for setting rows, clearing the removed setting's back reference.
    ''' </summary>
    Private Sub detach_MemberCoreMassageSettings(ByVal entity As MemberCoreMassageSetting)
        Me.SendPropertyChanging
        entity.MemberCoreMassage1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Same attach behaviour for ProjectNIDUnValidLog rows.
    ''' </summary>
    Private Sub attach_ProjectNIDUnValidLogs(ByVal entity As ProjectNIDUnValidLog)
        Me.SendPropertyChanging
        entity.MemberCoreMassage1 = Me
    End Sub
    
    ''' <summary>
    ''' Same detach behaviour for ProjectNIDUnValidLog rows.
    ''' </summary>
    Private Sub detach_ProjectNIDUnValidLogs(ByVal entity As ProjectNIDUnValidLog)
        Me.SendPropertyChanging
        entity.MemberCoreMassage1 = Nothing
    End Sub
    
    ''' <summary>
    ''' These auto-properties have no ColumnAttribute, so LINQ to SQL neither loads nor saves them
    ''' and they raise no change events. They stay Nothing, or 0 for Extra_UnValidProjectNID, until
    ''' other code fills them after a query.
    ''' </summary>
    Public Property Extra_Description As String
    Public Property Extra_RefComment As String
    Public Property Extra_PersonelAgentReciever As String
    Public Property Extra_MemberCore As String
    Public Property Extra_UnValidProjectNID As Integer
    Public Property Extra_MemberCoreSetting As String

End Class
