' Maps each row of the dbo.BI_Province table to an object through LINQ to SQL attributes, with
' scalar column properties, child collections and one parent reference. Every setter raises
' PropertyChanging before it writes and PropertyChanged after, so the DataContext change tracker
' can snapshot the row before the edit. Each child collection is an EntitySet whose attach and
' detach callbacks set the matching back-reference on the child, so the two sides stay consistent.
' The nullable BI_Country key and the BI_Country1 reference mirror each other: once the reference
' is loaded or assigned, the key can only be changed through BI_Country1.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_Province")>  _
Public Class BI_Province
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Shared by every PropertyChanging raise so no new arguments object is built per call; the
    ''' property name is left empty because the changing notice here never says which member is
    ''' about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _Description As String
    
    Private _EntityCode As String
    
    ''' <summary>
    ''' Nullable foreign key column that holds the country ID; it is kept equal to the ID of the
    ''' entity in _BI_Country1 whenever that reference is set through BI_Country1.
    ''' </summary>
    Private _BI_Country As System.Nullable(Of Integer)
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    ''' <summary>
    ''' Each EntitySet field holds rows of another table whose key column, named by OtherKey in the
    ''' matching association attribute, equals this row's ID.
    ''' </summary>
    Private _BI_Cities As EntitySet(Of BI_City)
    
    Private _MemberCoreProfileEducationLogs As EntitySet(Of MemberCoreProfileEducationLog)
    
    Private _MemberCoreTransfers As EntitySet(Of MemberCoreTransfer)
    
    ''' <summary>
    ''' Second set of the same child type, told apart from _MemberCoreTransfers only by its
    ''' association: it joins on BI_ProvinceEnd where the first joins on BI_ProvinceFrom.
    ''' </summary>
    Private _MemberCoreTransfers1 As EntitySet(Of MemberCoreTransfer)
    
    Private _MemberCoreWorkLogs As EntitySet(Of MemberCoreWorkLog)
    
    Private _BI_EsRegions As EntitySet(Of BI_EsRegion)
    
    Private _MemberCoreLicenseRequests As EntitySet(Of MemberCoreLicenseRequest)
    
    ''' <summary>
    ''' Like _MemberCoreLicenseRequests but joined on BI_ProvinceActivity instead of BI_Province;
    ''' _MemberCoreLicenses1 below splits from _MemberCoreLicenses the same way.
    ''' </summary>
    Private _MemberCoreLicenseRequests1 As EntitySet(Of MemberCoreLicenseRequest)
    
    Private _MemberCoreLicenses As EntitySet(Of MemberCoreLicense)
    
    Private _MemberCoreLicenses1 As EntitySet(Of MemberCoreLicense)
    
    Private _MemberCoreEducationLogs As EntitySet(Of MemberCoreEducationLog)
    
    Private _MemberCoreInfos As EntitySet(Of MemberCoreInfo)
    
    ''' <summary>
    ''' Parent reference for the BI_Country foreign key; its HasLoadedOrAssignedValue flag decides
    ''' whether the raw key may still be set directly.
    ''' </summary>
    Private _BI_Country1 As EntityRef(Of BI_Country)
    
    ''' <summary>
    ''' Wires each EntitySet to an attach and a detach callback, which the set calls when an entity
    ''' is added to or removed from it.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._BI_Cities = New EntitySet(Of BI_City)(AddressOf Me.attach_BI_Cities, AddressOf Me.detach_BI_Cities)
        Me._MemberCoreProfileEducationLogs = New EntitySet(Of MemberCoreProfileEducationLog)(AddressOf Me.attach_MemberCoreProfileEducationLogs, AddressOf Me.detach_MemberCoreProfileEducationLogs)
        Me._MemberCoreTransfers = New EntitySet(Of MemberCoreTransfer)(AddressOf Me.attach_MemberCoreTransfers, AddressOf Me.detach_MemberCoreTransfers)
        Me._MemberCoreTransfers1 = New EntitySet(Of MemberCoreTransfer)(AddressOf Me.attach_MemberCoreTransfers1, AddressOf Me.detach_MemberCoreTransfers1)
        Me._MemberCoreWorkLogs = New EntitySet(Of MemberCoreWorkLog)(AddressOf Me.attach_MemberCoreWorkLogs, AddressOf Me.detach_MemberCoreWorkLogs)
        Me._BI_EsRegions = New EntitySet(Of BI_EsRegion)(AddressOf Me.attach_BI_EsRegions, AddressOf Me.detach_BI_EsRegions)
        Me._MemberCoreLicenseRequests = New EntitySet(Of MemberCoreLicenseRequest)(AddressOf Me.attach_MemberCoreLicenseRequests, AddressOf Me.detach_MemberCoreLicenseRequests)
        Me._MemberCoreLicenseRequests1 = New EntitySet(Of MemberCoreLicenseRequest)(AddressOf Me.attach_MemberCoreLicenseRequests1, AddressOf Me.detach_MemberCoreLicenseRequests1)
        Me._MemberCoreLicenses = New EntitySet(Of MemberCoreLicense)(AddressOf Me.attach_MemberCoreLicenses, AddressOf Me.detach_MemberCoreLicenses)
        Me._MemberCoreLicenses1 = New EntitySet(Of MemberCoreLicense)(AddressOf Me.attach_MemberCoreLicenses1, AddressOf Me.detach_MemberCoreLicenses1)
        Me._MemberCoreEducationLogs = New EntitySet(Of MemberCoreEducationLog)(AddressOf Me.attach_MemberCoreEducationLogs, AddressOf Me.detach_MemberCoreEducationLogs)
        Me._MemberCoreInfos = New EntitySet(Of MemberCoreInfo)(AddressOf Me.attach_MemberCoreInfos, AddressOf Me.detach_MemberCoreInfos)
        ' Resets the EntityRef structure to its default, so HasLoadedOrAssignedValue is false
        ' until a country is loaded or assigned.
        Me._BI_Country1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Database identity key: the value is generated on insert and AutoSync.OnInsert copies it
    ''' back, so a new object keeps ID 0 until its insert is submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set
            ' Comparing first means assigning the current value raises no events and does not mark
            ' the entity as modified.
            If (Me._ID <> value) Then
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
            ' The shared String.Equals handles Nothing on either side; Nothing and an empty string
            ' count as different, so switching between them is recorded as a change.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_Country", DbType:="Int")>  _
    Public Property BI_Country() As System.Nullable(Of Integer)
        Get
            Return Me._BI_Country
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal and Nothing against 5 as unequal,
            ' so clearing or setting the key is always detected.
            If (Me._BI_Country.Equals(value) = false) Then
                ' Changing the raw key while a country object is attached would leave key and
                ' reference disagreeing, so it is refused; for example, after BI_Country1 is set
                ' to a country with ID 3, assigning 4 here throws, while assigning 3 is skipped by
                ' the check above.
                If Me._BI_Country1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._BI_Country = value
                Me.SendPropertyChanged("BI_Country")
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
    ''' NChar(10) is fixed width, so a value shorter than ten characters is read back from SQL
    ''' Server padded with trailing spaces, and String.Equals then sees it as different from the
    ''' unpadded text.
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
    ''' ThisKey and OtherKey select the cities whose BI_Province column equals this row's ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_Province_BI_City", Storage:="_BI_Cities", ThisKey:="ID", OtherKey:="BI_Province")>  _
    Public Property BI_Cities() As EntitySet(Of BI_City)
        Get
            Return Me._BI_Cities
        End Get
        Set
            ' Assign replaces the set's contents with the given entities, and the attach and
            ' detach callbacks run for the entities added and removed.
            Me._BI_Cities.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' This association joins on the child's BI_Provincesecond column rather than a column named
    ''' BI_Province.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_Province_MemberCoreProfileEducationLog", Storage:="_MemberCoreProfileEducationLogs", ThisKey:="ID", OtherKey:="BI_Provincesecond")>  _
    Public Property MemberCoreProfileEducationLogs() As EntitySet(Of MemberCoreProfileEducationLog)
        Get
            Return Me._MemberCoreProfileEducationLogs
        End Get
        Set
            Me._MemberCoreProfileEducationLogs.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' Both transfer associations point at the same child type: this one through BI_ProvinceFrom,
    ''' MemberCoreTransfers1 through BI_ProvinceEnd.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_Province_MemberCoreTransfer", Storage:="_MemberCoreTransfers", ThisKey:="ID", OtherKey:="BI_ProvinceFrom")>  _
    Public Property MemberCoreTransfers() As EntitySet(Of MemberCoreTransfer)
        Get
            Return Me._MemberCoreTransfers
        End Get
        Set
            Me._MemberCoreTransfers.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_Province_MemberCoreTransfer1", Storage:="_MemberCoreTransfers1", ThisKey:="ID", OtherKey:="BI_ProvinceEnd")>  _
    Public Property MemberCoreTransfers1() As EntitySet(Of MemberCoreTransfer)
        Get
            Return Me._MemberCoreTransfers1
        End Get
        Set
            Me._MemberCoreTransfers1.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_Province_MemberCoreWorkLog", Storage:="_MemberCoreWorkLogs", ThisKey:="ID", OtherKey:="BI_Province")>  _
    Public Property MemberCoreWorkLogs() As EntitySet(Of MemberCoreWorkLog)
        Get
            Return Me._MemberCoreWorkLogs
        End Get
        Set
            Me._MemberCoreWorkLogs.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_Province_BI_EsRegion", Storage:="_BI_EsRegions", ThisKey:="ID", OtherKey:="BI_Province")>  _
    Public Property BI_EsRegions() As EntitySet(Of BI_EsRegion)
        Get
            Return Me._BI_EsRegions
        End Get
        Set
            Me._BI_EsRegions.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_Province_MemberCoreLicenseRequest", Storage:="_MemberCoreLicenseRequests", ThisKey:="ID", OtherKey:="BI_Province")>  _
    Public Property MemberCoreLicenseRequests() As EntitySet(Of MemberCoreLicenseRequest)
        Get
            Return Me._MemberCoreLicenseRequests
        End Get
        Set
            Me._MemberCoreLicenseRequests.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_Province_MemberCoreLicenseRequest1", Storage:="_MemberCoreLicenseRequests1", ThisKey:="ID", OtherKey:="BI_ProvinceActivity")>  _
    Public Property MemberCoreLicenseRequests1() As EntitySet(Of MemberCoreLicenseRequest)
        Get
            Return Me._MemberCoreLicenseRequests1
        End Get
        Set
            Me._MemberCoreLicenseRequests1.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_Province_MemberCoreLicense", Storage:="_MemberCoreLicenses", ThisKey:="ID", OtherKey:="BI_Province")>  _
    Public Property MemberCoreLicenses() As EntitySet(Of MemberCoreLicense)
        Get
            Return Me._MemberCoreLicenses
        End Get
        Set
            Me._MemberCoreLicenses.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_Province_MemberCoreLicense1", Storage:="_MemberCoreLicenses1", ThisKey:="ID", OtherKey:="BI_ProvinceActivity")>  _
    Public Property MemberCoreLicenses1() As EntitySet(Of MemberCoreLicense)
        Get
            Return Me._MemberCoreLicenses1
        End Get
        Set
            Me._MemberCoreLicenses1.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_Province_MemberCoreEducationLog", Storage:="_MemberCoreEducationLogs", ThisKey:="ID", OtherKey:="BI_Province")>  _
    Public Property MemberCoreEducationLogs() As EntitySet(Of MemberCoreEducationLog)
        Get
            Return Me._MemberCoreEducationLogs
        End Get
        Set
            Me._MemberCoreEducationLogs.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' Joins on the child's BI_ProvinceActivity column, although its attach callback sets the
    ''' child's BI_Province property.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_Province_MemberCoreInfo", Storage:="_MemberCoreInfos", ThisKey:="ID", OtherKey:="BI_ProvinceActivity")>  _
    Public Property MemberCoreInfos() As EntitySet(Of MemberCoreInfo)
        Get
            Return Me._MemberCoreInfos
        End Get
        Set
            Me._MemberCoreInfos.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' IsForeignKey marks this side as the one that stores the key: BI_Country here matches ID on
    ''' BI_Country.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_Country_BI_Province", Storage:="_BI_Country1", ThisKey:="BI_Country", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_Country1() As BI_Country
        Get
            Return Me._BI_Country1.Entity
        End Get
        Set
            Dim previousValue As BI_Country = Me._BI_Country1.Entity
            ' The second condition lets the first assignment go through even when it equals the
            ' current Nothing, so the reference becomes marked as assigned.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_Country1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' The reference is cleared before the old parent's collection is changed, so
                    ' this object no longer points at previousValue while it is being removed from
                    ' that parent's BI_Provinces.
                    Me._BI_Country1.Entity = Nothing
                    previousValue.BI_Provinces.Remove(Me)
                End If
                Me._BI_Country1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    ' Adding to the new parent's collection keeps its BI_Provinces in step with
                    ' this reference, then the key is copied: a country whose ID is 7 leaves
                    ' BI_Country equal to 7.
                    value.BI_Provinces.Add(Me)
                    ' Writes the field rather than the BI_Country property, which would now throw
                    ' because the reference has just been assigned.
                    Me._BI_Country = value.ID
                Else
                    ' Assigning Nothing as the country clears the key to a null database value.
                    Me._BI_Country = CType(Nothing,Integer?)
                End If
                Me.SendPropertyChanged("BI_Country1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raises PropertyChanging only when a handler is attached; PropertyChangingEvent is the hidden
    ''' field Visual Basic generates behind the event.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Unlike the changing notice, each changed notice carries the name of the property that was
    ''' written, in a fresh arguments object.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Called when a city is added to BI_Cities: the province announces its own change first, then
    ''' points the city's BI_Province1 reference at itself so both sides agree.
    ''' </summary>
    Private Sub attach_BI_Cities(ByVal entity As BI_City)
        Me.SendPropertyChanging
        entity.BI_Province1 = Me
    End Sub
    
    ''' <summary>
    ''' Called when a city leaves BI_Cities; clearing BI_Province1 on the city removes the
    ''' back-reference that attach set.
    ''' </summary>
    Private Sub detach_BI_Cities(ByVal entity As BI_City)
        Me.SendPropertyChanging
        entity.BI_Province1 = Nothing
    End Sub
    
    ''' <summary>
    ''' The profile education log's back-reference is its BI_Province property, even though its
    ''' association key column is BI_Provincesecond.
    ''' </summary>
    Private Sub attach_MemberCoreProfileEducationLogs(ByVal entity As MemberCoreProfileEducationLog)
        Me.SendPropertyChanging
        entity.BI_Province = Me
    End Sub
    
    Private Sub detach_MemberCoreProfileEducationLogs(ByVal entity As MemberCoreProfileEducationLog)
        Me.SendPropertyChanging
        entity.BI_Province = Nothing
    End Sub
    
    ''' <summary>
    ''' MemberCoreTransfers sets the child's BI_Province, while MemberCoreTransfers1 below sets
    ''' BI_Province1, so the two transfer roles stay on separate references.
    ''' </summary>
    Private Sub attach_MemberCoreTransfers(ByVal entity As MemberCoreTransfer)
        Me.SendPropertyChanging
        entity.BI_Province = Me
    End Sub
    
    Private Sub detach_MemberCoreTransfers(ByVal entity As MemberCoreTransfer)
        Me.SendPropertyChanging
        entity.BI_Province = Nothing
    End Sub
    
    ''' <summary>
    ''' Pairs with the BI_ProvinceEnd association: adding to MemberCoreTransfers1 sets the
    ''' transfer's BI_Province1 to this province.
    ''' </summary>
    Private Sub attach_MemberCoreTransfers1(ByVal entity As MemberCoreTransfer)
        Me.SendPropertyChanging
        entity.BI_Province1 = Me
    End Sub
    
    Private Sub detach_MemberCoreTransfers1(ByVal entity As MemberCoreTransfer)
        Me.SendPropertyChanging
        entity.BI_Province1 = Nothing
    End Sub
    
    ''' <summary>
    ''' The work log's back-reference is BI_Province1 while its key column is BI_Province.
    ''' </summary>
    Private Sub attach_MemberCoreWorkLogs(ByVal entity As MemberCoreWorkLog)
        Me.SendPropertyChanging
        entity.BI_Province1 = Me
    End Sub
    
    Private Sub detach_MemberCoreWorkLogs(ByVal entity As MemberCoreWorkLog)
        Me.SendPropertyChanging
        entity.BI_Province1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Adding a region sets its BI_Province1 reference to this province; removal through the detach
    ''' callback below clears it.
    ''' </summary>
    Private Sub attach_BI_EsRegions(ByVal entity As BI_EsRegion)
        Me.SendPropertyChanging
        entity.BI_Province1 = Me
    End Sub
    
    Private Sub detach_BI_EsRegions(ByVal entity As BI_EsRegion)
        Me.SendPropertyChanging
        entity.BI_Province1 = Nothing
    End Sub
    
    ''' <summary>
    ''' For the BI_Province association the request's back-reference is BI_Province1; the
    ''' BI_ProvinceActivity association below uses BI_Province2.
    ''' </summary>
    Private Sub attach_MemberCoreLicenseRequests(ByVal entity As MemberCoreLicenseRequest)
        Me.SendPropertyChanging
        entity.BI_Province1 = Me
    End Sub
    
    Private Sub detach_MemberCoreLicenseRequests(ByVal entity As MemberCoreLicenseRequest)
        Me.SendPropertyChanging
        entity.BI_Province1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Pairs with the BI_ProvinceActivity association of MemberCoreLicenseRequests1, so the
    ''' request's BI_Province2 points at this province.
    ''' </summary>
    Private Sub attach_MemberCoreLicenseRequests1(ByVal entity As MemberCoreLicenseRequest)
        Me.SendPropertyChanging
        entity.BI_Province2 = Me
    End Sub
    
    Private Sub detach_MemberCoreLicenseRequests1(ByVal entity As MemberCoreLicenseRequest)
        Me.SendPropertyChanging
        entity.BI_Province2 = Nothing
    End Sub
    
    ''' <summary>
    ''' Licenses follow the same split as license requests: BI_Province1 for the BI_Province
    ''' association and BI_Province2 for BI_ProvinceActivity.
    ''' </summary>
    Private Sub attach_MemberCoreLicenses(ByVal entity As MemberCoreLicense)
        Me.SendPropertyChanging
        entity.BI_Province1 = Me
    End Sub
    
    Private Sub detach_MemberCoreLicenses(ByVal entity As MemberCoreLicense)
        Me.SendPropertyChanging
        entity.BI_Province1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Adding a license to MemberCoreLicenses1 sets its BI_Province2 reference to this province.
    ''' </summary>
    Private Sub attach_MemberCoreLicenses1(ByVal entity As MemberCoreLicense)
        Me.SendPropertyChanging
        entity.BI_Province2 = Me
    End Sub
    
    Private Sub detach_MemberCoreLicenses1(ByVal entity As MemberCoreLicense)
        Me.SendPropertyChanging
        entity.BI_Province2 = Nothing
    End Sub
    
    ''' <summary>
    ''' The education log's back-reference is BI_Province1 for the association keyed on BI_Province.
    ''' </summary>
    Private Sub attach_MemberCoreEducationLogs(ByVal entity As MemberCoreEducationLog)
        Me.SendPropertyChanging
        entity.BI_Province1 = Me
    End Sub
    
    Private Sub detach_MemberCoreEducationLogs(ByVal entity As MemberCoreEducationLog)
        Me.SendPropertyChanging
        entity.BI_Province1 = Nothing
    End Sub
    
    ''' <summary>
    ''' MemberCoreInfos joins on BI_ProvinceActivity, yet this callback sets the child's BI_Province
    ''' property.
    ''' </summary>
    Private Sub attach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
        Me.SendPropertyChanging
        entity.BI_Province = Me
    End Sub
    
    ''' <summary>
    ''' Removing an info row from MemberCoreInfos clears its BI_Province reference, undoing the
    ''' attach above.
    ''' </summary>
    Private Sub detach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
        Me.SendPropertyChanging
        entity.BI_Province = Nothing
    End Sub
End Class
