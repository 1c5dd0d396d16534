' A LINQ to SQL entity class mapped to the dbo.BI_EsRegion table: each scalar column has a
' property that raises PropertyChanging before a write and PropertyChanged after it, so a
' DataContext can track edits. Three nullable foreign key columns (BI_City, BI_Province,
' MW_EsRegionType) are each paired with an EntityRef property. The reference setter keeps the raw
' key and the parent's BI_EsRegions collection in step. Ten EntitySet collections hold child rows
' keyed on ID, and their attach/detach callbacks set each child's BI_EsRegion1 back-reference.
' Once a reference has been loaded or assigned, its raw key setter throws, so relationship changes
' must go through the reference property.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_EsRegion")>  _
Public Class BI_EsRegion
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance is reused for every PropertyChanging raise, so raising that event
    ''' allocates nothing; no property name is passed with it.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Backing field for the identity primary key; it is the ThisKey value for all ten child
    ''' collections.
    ''' </summary>
    Private _ID As Integer
    
    Private _Description As String
    
    ''' <summary>
    ''' Raw foreign key value; the BI_City1 setter overwrites it with the assigned city's ID, or
    ''' with Nothing when the city is cleared.
    ''' </summary>
    Private _BI_City As System.Nullable(Of Integer)
    
    Private _EntityCode As String
    
    Private _BI_Province As System.Nullable(Of Integer)
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _MW_EsRegionType As System.Nullable(Of Short)
    
    ''' <summary>
    ''' The child collections start here; each EntitySet is created in the constructor with its own
    ''' attach/detach callback pair.
    ''' </summary>
    Private _MemberCoreRegions As EntitySet(Of MemberCoreRegion)
    
    Private _PersonelAgentESRegions As EntitySet(Of PersonelAgentESRegion)
    
    Private _BI_TariffGroupProjectOthers As EntitySet(Of BI_TariffGroupProjectOther)
    
    Private _ProjectNIDHistories As EntitySet(Of ProjectNIDHistory)
    
    Private _MemberCoreProjectGiftRegions As EntitySet(Of MemberCoreProjectGiftRegion)
    
    Private _MultiServiceRules As EntitySet(Of MultiServiceRule)
    
    Private _MemberCoreActivityFreeRules As EntitySet(Of MemberCoreActivityFreeRule)
    
    Private _MemberCoreSanadExceptionTemplateRegions As EntitySet(Of MemberCoreSanadExceptionTemplateRegion)
    
    Private _PlanMemberCoreScoreSanads As EntitySet(Of PlanMemberCoreScoreSanad)
    
    Private _ProjectNIDs As EntitySet(Of ProjectNID)
    
    ''' <summary>
    ''' Parent references; an EntityRef stays empty, with HasLoadedOrAssignedValue false, until it
    ''' is loaded or assigned, and only then do the raw key setters start to throw.
    ''' </summary>
    Private _BI_City1 As EntityRef(Of BI_City)
    
    Private _BI_Province1 As EntityRef(Of BI_Province)
    
    Private _MW_EsRegionType1 As EntityRef(Of MW_EsRegionType)
    
    ''' <summary>
    ''' Every EntitySet is built with callbacks, so adding a child to a collection points the child
    ''' back at this region and removing it clears that link. The three EntityRefs start unloaded,
    ''' which leaves the raw key properties writable on a new entity.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._MemberCoreRegions = New EntitySet(Of MemberCoreRegion)(AddressOf Me.attach_MemberCoreRegions, AddressOf Me.detach_MemberCoreRegions)
        Me._PersonelAgentESRegions = New EntitySet(Of PersonelAgentESRegion)(AddressOf Me.attach_PersonelAgentESRegions, AddressOf Me.detach_PersonelAgentESRegions)
        Me._BI_TariffGroupProjectOthers = New EntitySet(Of BI_TariffGroupProjectOther)(AddressOf Me.attach_BI_TariffGroupProjectOthers, AddressOf Me.detach_BI_TariffGroupProjectOthers)
        Me._ProjectNIDHistories = New EntitySet(Of ProjectNIDHistory)(AddressOf Me.attach_ProjectNIDHistories, AddressOf Me.detach_ProjectNIDHistories)
        Me._MemberCoreProjectGiftRegions = New EntitySet(Of MemberCoreProjectGiftRegion)(AddressOf Me.attach_MemberCoreProjectGiftRegions, AddressOf Me.detach_MemberCoreProjectGiftRegions)
        Me._MultiServiceRules = New EntitySet(Of MultiServiceRule)(AddressOf Me.attach_MultiServiceRules, AddressOf Me.detach_MultiServiceRules)
        Me._MemberCoreActivityFreeRules = New EntitySet(Of MemberCoreActivityFreeRule)(AddressOf Me.attach_MemberCoreActivityFreeRules, AddressOf Me.detach_MemberCoreActivityFreeRules)
        Me._MemberCoreSanadExceptionTemplateRegions = New EntitySet(Of MemberCoreSanadExceptionTemplateRegion)(AddressOf Me.attach_MemberCoreSanadExceptionTemplateRegions, AddressOf Me.detach_MemberCoreSanadExceptionTemplateRegions)
        Me._PlanMemberCoreScoreSanads = New EntitySet(Of PlanMemberCoreScoreSanad)(AddressOf Me.attach_PlanMemberCoreScoreSanads, AddressOf Me.detach_PlanMemberCoreScoreSanads)
        Me._ProjectNIDs = New EntitySet(Of ProjectNID)(AddressOf Me.attach_ProjectNIDs, AddressOf Me.detach_ProjectNIDs)
        Me._BI_City1 = New EntityRef(Of BI_City)()
        Me._BI_Province1 = New EntityRef(Of BI_Province)()
        Me._MW_EsRegionType1 = New EntityRef(Of MW_EsRegionType)()
    End Sub
    
    ''' <summary>
    ''' Identity column: the database generates the value, and AutoSync.OnInsert copies it back into
    ''' _ID after an insert, so a value set here before inserting is not the one stored.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set
            ' Equal values skip both events, so writing the same ID again does not mark the entity
            ' as changed.
            If ((Me._ID = value)  _
                        = false) Then
                ' Changing is raised before the field is written so that a change tracker can
                ' still see the old value.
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
            ' Shared String.Equals accepts Nothing on either side; Nothing and an empty string
            ' compare unequal, so switching between them counts as a change.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_City", DbType:="Int")>  _
    Public Property BI_City() As System.Nullable(Of Integer)
        Get
            Return Me._BI_City
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal and Nothing against 5 as unequal,
            ' so only a real change of key goes on.
            If (Me._BI_City.Equals(value) = false) Then
                ' Once the city reference is loaded or assigned, the key can no longer be set
                ' directly, because it would then disagree with the reference. For example, after
                ' BI_City1 is set to a city with ID 7, setting BI_City to 8 throws; assign
                ' BI_City1 instead.
                If Me._BI_City1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_City = value
                Me.SendPropertyChanged("BI_City")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="NVarChar(50)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_Province", DbType:="Int")>  _
    Public Property BI_Province() As System.Nullable(Of Integer)
        Get
            Return Me._BI_Province
        End Get
        Set
            If (Me._BI_Province.Equals(value) = false) Then
                ' Same guard as BI_City, for the province reference.
                If Me._BI_Province1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_Province = value
                Me.SendPropertyChanged("BI_Province")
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
    
    ''' <summary>
    ''' NChar(10) is a fixed-length column, so the database pads shorter strings with trailing
    ''' spaces, and the value read back can differ from the one written.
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
    
    ''' <summary>
    ''' Stored as NChar(10) text, not as a date type, like ModifiedDate.
    ''' </summary>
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_EsRegionType", DbType:="SmallInt")>  _
    Public Property MW_EsRegionType() As System.Nullable(Of Short)
        Get
            Return Me._MW_EsRegionType
        End Get
        Set
            If (Me._MW_EsRegionType.Equals(value) = false) Then
                ' Same guard as BI_City: once MW_EsRegionType1 is loaded or assigned, change the
                ' type through that reference.
                If Me._MW_EsRegionType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_EsRegionType = value
                Me.SendPropertyChanged("MW_EsRegionType")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Children whose BI_EsRegion column equals this ID. The setter calls Assign to replace the
    ''' contents of the existing EntitySet rather than swapping the field, so the instance built in
    ''' the constructor, with its callbacks, stays in place.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EsRegion_MemberCoreRegion", Storage:="_MemberCoreRegions", ThisKey:="ID", OtherKey:="BI_EsRegion")>  _
    Public Property MemberCoreRegions() As EntitySet(Of MemberCoreRegion)
        Get
            Return Me._MemberCoreRegions
        End Get
        Set
            Me._MemberCoreRegions.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EsRegion_PersonelAgentESRegion", Storage:="_PersonelAgentESRegions", ThisKey:="ID", OtherKey:="BI_EsRegion")>  _
    Public Property PersonelAgentESRegions() As EntitySet(Of PersonelAgentESRegion)
        Get
            Return Me._PersonelAgentESRegions
        End Get
        Set
            Me._PersonelAgentESRegions.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EsRegion_BI_TariffGroupProjectOther", Storage:="_BI_TariffGroupProjectOthers", ThisKey:="ID", OtherKey:="BI_EsRegion")>  _
    Public Property BI_TariffGroupProjectOthers() As EntitySet(Of BI_TariffGroupProjectOther)
        Get
            Return Me._BI_TariffGroupProjectOthers
        End Get
        Set
            Me._BI_TariffGroupProjectOthers.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EsRegion_ProjectNIDHistory", Storage:="_ProjectNIDHistories", ThisKey:="ID", OtherKey:="BI_EsRegion")>  _
    Public Property ProjectNIDHistories() As EntitySet(Of ProjectNIDHistory)
        Get
            Return Me._ProjectNIDHistories
        End Get
        Set
            Me._ProjectNIDHistories.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EsRegion_MemberCoreProjectGiftRegion", Storage:="_MemberCoreProjectGiftRegions", ThisKey:="ID", OtherKey:="BI_EsRegion")>  _
    Public Property MemberCoreProjectGiftRegions() As EntitySet(Of MemberCoreProjectGiftRegion)
        Get
            Return Me._MemberCoreProjectGiftRegions
        End Get
        Set
            Me._MemberCoreProjectGiftRegions.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EsRegion_MultiServiceRule", Storage:="_MultiServiceRules", ThisKey:="ID", OtherKey:="BI_EsRegion")>  _
    Public Property MultiServiceRules() As EntitySet(Of MultiServiceRule)
        Get
            Return Me._MultiServiceRules
        End Get
        Set
            Me._MultiServiceRules.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EsRegion_MemberCoreActivityFreeRule", Storage:="_MemberCoreActivityFreeRules", ThisKey:="ID", OtherKey:="BI_EsRegion")>  _
    Public Property MemberCoreActivityFreeRules() As EntitySet(Of MemberCoreActivityFreeRule)
        Get
            Return Me._MemberCoreActivityFreeRules
        End Get
        Set
            Me._MemberCoreActivityFreeRules.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EsRegion_MemberCoreSanadExceptionTemplateRegion", Storage:="_MemberCoreSanadExceptionTemplateRegions", ThisKey:="ID", OtherKey:="BI_EsRegion")>  _
    Public Property MemberCoreSanadExceptionTemplateRegions() As EntitySet(Of MemberCoreSanadExceptionTemplateRegion)
        Get
            Return Me._MemberCoreSanadExceptionTemplateRegions
        End Get
        Set
            Me._MemberCoreSanadExceptionTemplateRegions.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EsRegion_PlanMemberCoreScoreSanad", Storage:="_PlanMemberCoreScoreSanads", ThisKey:="ID", OtherKey:="BI_EsRegion")>  _
    Public Property PlanMemberCoreScoreSanads() As EntitySet(Of PlanMemberCoreScoreSanad)
        Get
            Return Me._PlanMemberCoreScoreSanads
        End Get
        Set
            Me._PlanMemberCoreScoreSanads.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' Last of the ten child collections; each follows the same ThisKey ID, OtherKey BI_EsRegion
    ''' mapping and Assign-based setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EsRegion_ProjectNID", Storage:="_ProjectNIDs", ThisKey:="ID", OtherKey:="BI_EsRegion")>  _
    Public Property ProjectNIDs() As EntitySet(Of ProjectNID)
        Get
            Return Me._ProjectNIDs
        End Get
        Set
            Me._ProjectNIDs.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' Parent reference for the BI_City key; IsForeignKey marks this side as the one holding the
    ''' key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_BI_EsRegion", Storage:="_BI_City1", ThisKey:="BI_City", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_City1() As BI_City
        Get
            Return Me._BI_City1.Entity
        End Get
        Set
            Dim previousValue As BI_City = Me._BI_City1.Entity
            ' The setter goes on when the object differs or when the reference was never loaded or
            ' assigned. The second case lets a first assignment of Nothing still mark the
            ' reference as assigned and clear the key.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_City1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                ' The reference is cleared before Remove, so a parent callback that sets this
                ' property back to Nothing finds Nothing on both sides with a loaded reference,
                ' and returns at once instead of recursing.
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_City1.Entity = Nothing
                    previousValue.BI_EsRegions.Remove(Me)
                End If
                ' The new entity is stored before it is added to the parent's collection, so a
                ' parent callback that assigns this property again sees an equal, loaded value and
                ' does nothing.
                Me._BI_City1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.BI_EsRegions.Add(Me)
                    ' The raw key is copied from the parent's ID, so a city with ID 7 leaves
                    ' BI_City at 7.
                    Me._BI_City = value.ID
                Else
                    ' Assigning Nothing clears the raw key too, leaving BI_City as Nothing.
                    Me._BI_City = Nothing
                End If
                Me.SendPropertyChanged("BI_City1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_Province_BI_EsRegion", Storage:="_BI_Province1", ThisKey:="BI_Province", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_Province1() As BI_Province
        Get
            Return Me._BI_Province1.Entity
        End Get
        Set
            Dim previousValue As BI_Province = Me._BI_Province1.Entity
            ' Same sequence as BI_City1: unlink from the old province, link to the new one, then
            ' copy its ID into _BI_Province.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_Province1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_Province1.Entity = Nothing
                    previousValue.BI_EsRegions.Remove(Me)
                End If
                Me._BI_Province1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.BI_EsRegions.Add(Me)
                    Me._BI_Province = value.ID
                Else
                    Me._BI_Province = Nothing
                End If
                Me.SendPropertyChanged("BI_Province1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_EsRegionType_BI_EsRegion", Storage:="_MW_EsRegionType1", ThisKey:="MW_EsRegionType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_EsRegionType1() As MW_EsRegionType
        Get
            Return Me._MW_EsRegionType1.Entity
        End Get
        Set
            Dim previousValue As MW_EsRegionType = Me._MW_EsRegionType1.Entity
            ' Tracing against the callbacks of MW_EsRegionType shown below: Remove calls
            ' detach_BI_EsRegions, which sets this property to Nothing; the Entity is already
            ' Nothing and loaded, so that re-entry does nothing. Add calls attach_BI_EsRegions,
            ' which assigns Me, which already equals the stored entity, so it stops there as well.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_EsRegionType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_EsRegionType1.Entity = Nothing
                    previousValue.BI_EsRegions.Remove(Me)
                End If
                Me._MW_EsRegionType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.BI_EsRegions.Add(Me)
                    ' The Short ID widens into the Nullable(Of Short) key; a type with ID 3 leaves
                    ' MW_EsRegionType at 3.
                    Me._MW_EsRegionType = value.ID
                Else
                    Me._MW_EsRegionType = Nothing
                End If
                Me.SendPropertyChanged("MW_EsRegionType1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' PropertyChangingEvent is the hidden delegate field that Visual Basic creates for the event,
    ''' so the check skips raising the event when no handlers are attached. The method is
    ''' Overridable, so a subclass can change how notification is sent.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Unlike PropertyChanging, each call builds new args that carry the name of the property that
    ''' changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' The EntitySet calls this when a child is added. It raises Changing on this region, then
    ''' points the child's BI_EsRegion1 reference here.
    ''' </summary>
    Private Sub attach_MemberCoreRegions(ByVal entity As MemberCoreRegion)
        Me.SendPropertyChanging
        entity.BI_EsRegion1 = Me
    End Sub
    
    ''' <summary>
    ''' The EntitySet calls this when a child is removed; it clears the child's BI_EsRegion1
    ''' reference.
    ''' </summary>
    Private Sub detach_MemberCoreRegions(ByVal entity As MemberCoreRegion)
        Me.SendPropertyChanging
        entity.BI_EsRegion1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Each collection from here on uses the same attach/detach pattern, differing only in the
    ''' child type.
    ''' </summary>
    Private Sub attach_PersonelAgentESRegions(ByVal entity As PersonelAgentESRegion)
        Me.SendPropertyChanging
        entity.BI_EsRegion1 = Me
    End Sub
    
    Private Sub detach_PersonelAgentESRegions(ByVal entity As PersonelAgentESRegion)
        Me.SendPropertyChanging
        entity.BI_EsRegion1 = Nothing
    End Sub
    
    Private Sub attach_BI_TariffGroupProjectOthers(ByVal entity As BI_TariffGroupProjectOther)
        Me.SendPropertyChanging
        entity.BI_EsRegion1 = Me
    End Sub
    
    Private Sub detach_BI_TariffGroupProjectOthers(ByVal entity As BI_TariffGroupProjectOther)
        Me.SendPropertyChanging
        entity.BI_EsRegion1 = Nothing
    End Sub
    
    Private Sub attach_ProjectNIDHistories(ByVal entity As ProjectNIDHistory)
        Me.SendPropertyChanging
        entity.BI_EsRegion1 = Me
    End Sub
    
    Private Sub detach_ProjectNIDHistories(ByVal entity As ProjectNIDHistory)
        Me.SendPropertyChanging
        entity.BI_EsRegion1 = Nothing
    End Sub
    
    Private Sub attach_MemberCoreProjectGiftRegions(ByVal entity As MemberCoreProjectGiftRegion)
        Me.SendPropertyChanging
        entity.BI_EsRegion1 = Me
    End Sub
    
    Private Sub detach_MemberCoreProjectGiftRegions(ByVal entity As MemberCoreProjectGiftRegion)
        Me.SendPropertyChanging
        entity.BI_EsRegion1 = Nothing
    End Sub
    
    Private Sub attach_MultiServiceRules(ByVal entity As MultiServiceRule)
        Me.SendPropertyChanging
        entity.BI_EsRegion1 = Me
    End Sub
    
    Private Sub detach_MultiServiceRules(ByVal entity As MultiServiceRule)
        Me.SendPropertyChanging
        entity.BI_EsRegion1 = Nothing
    End Sub
    
    Private Sub attach_MemberCoreActivityFreeRules(ByVal entity As MemberCoreActivityFreeRule)
        Me.SendPropertyChanging
        entity.BI_EsRegion1 = Me
    End Sub
    
    Private Sub detach_MemberCoreActivityFreeRules(ByVal entity As MemberCoreActivityFreeRule)
        Me.SendPropertyChanging
        entity.BI_EsRegion1 = Nothing
    End Sub
    
    Private Sub attach_MemberCoreSanadExceptionTemplateRegions(ByVal entity As MemberCoreSanadExceptionTemplateRegion)
        Me.SendPropertyChanging
        entity.BI_EsRegion1 = Me
    End Sub
    
    Private Sub detach_MemberCoreSanadExceptionTemplateRegions(ByVal entity As MemberCoreSanadExceptionTemplateRegion)
        Me.SendPropertyChanging
        entity.BI_EsRegion1 = Nothing
    End Sub
    
    Private Sub attach_PlanMemberCoreScoreSanads(ByVal entity As PlanMemberCoreScoreSanad)
        Me.SendPropertyChanging
        entity.BI_EsRegion1 = Me
    End Sub
    
    Private Sub detach_PlanMemberCoreScoreSanads(ByVal entity As PlanMemberCoreScoreSanad)
        Me.SendPropertyChanging
        entity.BI_EsRegion1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Last callback pair. A new child collection needs its own pair, passed to its EntitySet in
    ''' the constructor, or its children will not point back at this region.
    ''' </summary>
    Private Sub attach_ProjectNIDs(ByVal entity As ProjectNID)
        Me.SendPropertyChanging
        entity.BI_EsRegion1 = Me
    End Sub
    
    Private Sub detach_ProjectNIDs(ByVal entity As ProjectNID)
        Me.SendPropertyChanging
        entity.BI_EsRegion1 = Nothing
    End Sub
    
End Class
