' Maps two database tables, dbo.GasMemberCoreStart and dbo.BI_GasRegion, to LINQ to SQL entity
' classes. Each class keeps its column values in private fields. Child rows are held in EntitySet
' fields and parent rows in EntityRef fields. Every setter that changes a value raises
' PropertyChanging before the write and PropertyChanged after it, so a DataContext tracking the
' object can record the original and mark it dirty. A foreign-key column and its matching object
' reference must agree. The scalar key setter refuses changes once the reference is loaded or
' assigned. The reference setter moves the object between parents' collections and copies the
' parent's ID into the key.
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
''' <summary>
''' Entity for one GasMemberCoreStart row. It has three parent references (city, GasCourse,
''' MemberCore) and two child collections keyed by this row's ID.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.GasMemberCoreStart")>  _
Public Class GasMemberCoreStart
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name is reused for every changing notification,
	''' so no object is allocated per change. Listeners therefore cannot tell from it which property
	''' is about to change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
    Private _ID As Decimal
	
    Private _GasCourse As Integer
	
    Private _MemberCore As Decimal
	
    Private _DeclareDateTime As String
	
    ''' <summary>
    ''' The four nullable Double fields map to nullable Float columns, and Nothing is written as
    ''' NULL.
    ''' </summary>
    Private _GasParamEValue As System.Nullable(Of Double)
	
    Private _GasParamFValue As System.Nullable(Of Double)
	
    Private _GasParamDValue As System.Nullable(Of Double)
	
    Private _GasParamMValue As System.Nullable(Of Double)
	
    Private _MemberBI_City As System.Nullable(Of Integer)
	
    ''' <summary>
    ''' Holds the GasMemberCoreDistanseType rows whose GasMemberCoreStart column equals this row's
    ''' ID, per the association mapping below.
    ''' </summary>
    Private _GasMemberCoreDistanseTypes As EntitySet(Of GasMemberCoreDistanseType)
	
    Private _GasMemberCoreStartDays As EntitySet(Of GasMemberCoreStartDay)
	
    ''' <summary>
    ''' The EntityRef fields hold the parent objects, while _MemberBI_City, _GasCourse and
    ''' _MemberCore hold the raw key values actually stored in the columns.
    ''' </summary>
    Private _BI_City As EntityRef(Of BI_City)
	
    Private _GasCourse1 As EntityRef(Of GasCourse)
	
    Private _MemberCore1 As EntityRef(Of MemberCore)
	
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
    ''' <summary>
    ''' Each EntitySet is given attach and detach callbacks, so adding or removing a child through
    ''' the collection also updates the child's back-reference. Each EntityRef starts with no loaded
    ''' or assigned value, which the key setters check before allowing direct edits.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._GasMemberCoreDistanseTypes = New EntitySet(Of GasMemberCoreDistanseType)(AddressOf Me.attach_GasMemberCoreDistanseTypes, AddressOf Me.detach_GasMemberCoreDistanseTypes)
        Me._GasMemberCoreStartDays = New EntitySet(Of GasMemberCoreStartDay)(AddressOf Me.attach_GasMemberCoreStartDays, AddressOf Me.detach_GasMemberCoreStartDays)
        Me._BI_City = New EntityRef(Of BI_City)
        Me._GasCourse1 = New EntityRef(Of GasCourse)
        Me._MemberCore1 = New EntityRef(Of MemberCore)
    End Sub
	
    ''' <summary>
    ''' The database generates this identity value, and AutoSync.OnInsert reads it back into _ID
    ''' after an insert, so new objects normally leave ID unset until submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' Writing the same value is a no-op with no events. For example, setting 5 when _ID is
            ' already 5 raises nothing, so tracking does not see a false change.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasCourse", DbType:="Int NOT NULL")>  _
    Public Property GasCourse() As Integer
        Get
            Return Me._GasCourse
        End Get
        Set
            If ((Me._GasCourse = value)  _
                        = false) Then
                ' Once the GasCourse1 reference has been loaded or assigned, changing the raw key
                ' alone would leave key and object disagreeing, so the setter throws. Change the
                ' parent through GasCourse1 instead. On a fresh object whose reference was never
                ' touched, the key can be set freely.
                If Me._GasCourse1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._GasCourse = value
                Me.SendPropertyChanged("GasCourse")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0) NOT NULL")>  _
    Public Property MemberCore() As Decimal
        Get
            Return Me._MemberCore
        End Get
        Set
            If ((Me._MemberCore = value)  _
                        = false) Then
                ' Same guard as GasCourse: after MemberCore1 is loaded or assigned, the key can
                ' only change through that reference.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property
	
    ''' <summary>
    ''' The declaration time is stored as text of up to 250 characters rather than as a date type,
    ''' so any parsing or formatting is left to callers.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DeclareDateTime", DbType:="NVarChar(250) NOT NULL", CanBeNull:=false)>  _
    Public Property DeclareDateTime() As String
        Get
            Return Me._DeclareDateTime
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side. Nothing and an empty string
            ' count as different, so switching between them raises events.
            If (String.Equals(Me._DeclareDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._DeclareDateTime = value
                Me.SendPropertyChanged("DeclareDateTime")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasParamEValue", DbType:="Float")>  _
    Public Property GasParamEValue() As System.Nullable(Of Double)
        Get
            Return Me._GasParamEValue
        End Get
        Set
            ' Nullable.Equals treats two Nothing values as equal and Nothing against a number as
            ' unequal. Clearing 1.5 to Nothing raises the events once, and clearing again raises
            ' none.
            If (Me._GasParamEValue.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._GasParamEValue = value
                Me.SendPropertyChanged("GasParamEValue")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasParamFValue", DbType:="Float")>  _
    Public Property GasParamFValue() As System.Nullable(Of Double)
        Get
            Return Me._GasParamFValue
        End Get
        Set
            If (Me._GasParamFValue.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._GasParamFValue = value
                Me.SendPropertyChanged("GasParamFValue")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasParamDValue", DbType:="Float")>  _
    Public Property GasParamDValue() As System.Nullable(Of Double)
        Get
            Return Me._GasParamDValue
        End Get
        Set
            If (Me._GasParamDValue.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._GasParamDValue = value
                Me.SendPropertyChanged("GasParamDValue")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasParamMValue", DbType:="Float")>  _
    Public Property GasParamMValue() As System.Nullable(Of Double)
        Get
            Return Me._GasParamMValue
        End Get
        Set
            If (Me._GasParamMValue.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._GasParamMValue = value
                Me.SendPropertyChanged("GasParamMValue")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberBI_City", DbType:="Int")>  _
    Public Property MemberBI_City() As System.Nullable(Of Integer)
        Get
            Return Me._MemberBI_City
        End Get
        Set
            If (Me._MemberBI_City.Equals(value) = false) Then
                ' This nullable key is guarded by the _BI_City reference. Setting it after the
                ' city object is loaded or assigned throws, and setting it to the value it already
                ' holds does nothing.
                If Me._BI_City.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MemberBI_City = value
                Me.SendPropertyChanged("MemberBI_City")
            End If
        End Set
    End Property
	
    ''' <summary>
    ''' Assigning a collection replaces the current contents via EntitySet.Assign. This runs the
    ''' detach callback for removed items and the attach callback for added ones, rather than
    ''' swapping the field.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasMemberCoreStart_GasMemberCoreDistanseType", Storage:="_GasMemberCoreDistanseTypes", ThisKey:="ID", OtherKey:="GasMemberCoreStart")>  _
    Public Property GasMemberCoreDistanseTypes() As EntitySet(Of GasMemberCoreDistanseType)
        Get
            Return Me._GasMemberCoreDistanseTypes
        End Get
        Set
            Me._GasMemberCoreDistanseTypes.Assign(value)
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasMemberCoreStart_GasMemberCoreStartDay", Storage:="_GasMemberCoreStartDays", ThisKey:="ID", OtherKey:="GasMemberCoreStart")>  _
    Public Property GasMemberCoreStartDays() As EntitySet(Of GasMemberCoreStartDay)
        Get
            Return Me._GasMemberCoreStartDays
        End Get
        Set
            Me._GasMemberCoreStartDays.Assign(value)
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_GasMemberCoreStart", Storage:="_BI_City", ThisKey:="MemberBI_City", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_City() As BI_City
        Get
            Return Me._BI_City.Entity
        End Get
        Set
            ' The block runs when the new city differs from the current one or when the reference
            ' was never loaded or assigned. The second case lets a first assignment, even of
            ' Nothing, be recorded.
            Dim previousValue As BI_City = Me._BI_City.Entity
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._BI_City.HasLoadedOrAssignedValue = false)) Then
                ' Entity is cleared before calling Remove and set before calling Add. If the
                ' city's collection callbacks assign this property back, the setter then finds the
                ' value already in place and does no further work instead of recursing.
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) _
                            = false) Then
                    Me._BI_City.Entity = Nothing
                    previousValue.GasMemberCoreStarts.Remove(Me)
                End If
                Me._BI_City.Entity = value
                If ((value Is Nothing) _
                            = false) Then
                    value.GasMemberCoreStarts.Add(Me)
                    ' The key mirrors the parent's ID. For example, assigning a city whose ID is 7
                    ' sets _MemberBI_City to 7, while assigning Nothing sets it to NULL. The field
                    ' is written directly, bypassing the key setter's guard that would otherwise
                    ' throw here.
                    Me._MemberBI_City = value.ID
                Else
                    Me._MemberBI_City = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("BI_City")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasCourse_GasMemberCoreStart", Storage:="_GasCourse1", ThisKey:="GasCourse", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property GasCourse1() As GasCourse
        Get
            Return Me._GasCourse1.Entity
        End Get
        Set
            Dim previousValue As GasCourse = Me._GasCourse1.Entity
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._GasCourse1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) _
                            = false) Then
                    Me._GasCourse1.Entity = Nothing
                    previousValue.GasMemberCoreStarts.Remove(Me)
                End If
                ' Same synchronisation as BI_City: leave the old course's collection, join the new
                ' one, then copy its ID into the GasCourse key.
                Me._GasCourse1.Entity = value
                If ((value Is Nothing) _
                            = false) Then
                    value.GasMemberCoreStarts.Add(Me)
                    Me._GasCourse = value.ID
                Else
                    ' The GasCourse column is a non-null Int, so clearing the reference sets the
                    ' key to 0 (the Integer default) rather than NULL.
                    Me._GasCourse = CType(Nothing,Integer)
                End If
                Me.SendPropertyChanged("GasCourse1")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_GasMemberCoreStart", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) _
                            = false) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.GasMemberCoreStarts.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If ((value Is Nothing) _
                            = false) Then
                    value.GasMemberCoreStarts.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    ' MemberCore is a non-null Decimal column, so removing the parent leaves the
                    ' key at 0, not NULL.
                    Me._MemberCore = CType(Nothing,Decimal)
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property
	
    ''' <summary>
    ''' PropertyChangingEvent is the hidden backing field Visual Basic creates for the event. The
    ''' Nothing check skips raising when no handler is attached. Derived classes may override this
    ''' to add their own handling.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
	
    ''' <summary>
    ''' Unlike the changing notification, each changed notification gets a fresh argument object
    ''' carrying the property's name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
	
    ''' <summary>
    ''' Called by the EntitySet when a GasMemberCoreDistanseType is added to this record's
    ''' collection. It first signals a pending change on this record, then points the child's
    ''' GasMemberCoreStart1 reference at this record so both sides agree.
    ''' </summary>
    Private Sub attach_GasMemberCoreDistanseTypes(ByVal entity As GasMemberCoreDistanseType)
        Me.SendPropertyChanging
        entity.GasMemberCoreStart1 = Me
    End Sub
	
    ''' <summary>
    ''' Called when a child is removed from the collection. It clears the child's reference to this
    ''' record after signalling the change.
    ''' </summary>
    Private Sub detach_GasMemberCoreDistanseTypes(ByVal entity As GasMemberCoreDistanseType)
        Me.SendPropertyChanging
        entity.GasMemberCoreStart1 = Nothing
    End Sub
	
    ''' <summary>
    ''' Same pattern as the distance-type callbacks, applied to GasMemberCoreStartDay children.
    ''' </summary>
    Private Sub attach_GasMemberCoreStartDays(ByVal entity As GasMemberCoreStartDay)
        Me.SendPropertyChanging
        entity.GasMemberCoreStart1 = Me
    End Sub
	
    Private Sub detach_GasMemberCoreStartDays(ByVal entity As GasMemberCoreStartDay)
        Me.SendPropertyChanging
        entity.GasMemberCoreStart1 = Nothing
    End Sub
End Class

''' <summary>
''' Entity for one BI_GasRegion row. It has a small-integer identity, text audit columns, an
''' optional city, and two child collections (region details and request cores) keyed by its ID.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_GasRegion")>  _
Public Class BI_GasRegion
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
    ''' <summary>
    ''' Short matches the SmallInt column, so IDs cannot exceed 32767.
    ''' </summary>
    Private _ID As Short
	
    Private _Description As String
	
    Private _EntityCode As String
	
    Private _Modifier As System.Nullable(Of Integer)
	
    Private _ModifiedDate As String
	
    Private _Creator As System.Nullable(Of Integer)
	
    Private _CreatedDate As String
	
    Private _BI_City As System.Nullable(Of Integer)
	
    Private _BI_GasRegionDetails As EntitySet(Of BI_GasRegionDetail)
	
    Private _GasRequestCores As EntitySet(Of GasRequestCore)
	
    Private _BI_City1 As EntityRef(Of BI_City)
	
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
    Public Sub New()
        MyBase.New
        Me._BI_GasRegionDetails = New EntitySet(Of BI_GasRegionDetail)(AddressOf Me.attach_BI_GasRegionDetails, AddressOf Me.detach_BI_GasRegionDetails)
        Me._GasRequestCores = New EntitySet(Of GasRequestCore)(AddressOf Me.attach_GasRequestCores, AddressOf Me.detach_GasRequestCores)
        Me._BI_City1 = New EntityRef(Of BI_City)
    End Sub
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
	
    ''' <summary>
    ''' Description is declared non-null up to 250 characters, while EntityCode below may be NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250) NOT NULL", CanBeNull:=false)>  _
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
    ''' The NChar(10) column is fixed-length, so SQL Server pads shorter strings with spaces. A
    ''' value read back may differ from the one written by trailing blanks, which the String.Equals
    ''' check would then treat as a change.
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
    ''' In this class BI_City is the raw nullable key column, and the city object is exposed as
    ''' BI_City1. This naming is the reverse of GasMemberCoreStart's.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_City", DbType:="Int")>  _
    Public Property BI_City() As System.Nullable(Of Integer)
        Get
            Return Me._BI_City
        End Get
        Set
            If (Me._BI_City.Equals(value) = false) Then
                ' After BI_City1 is loaded or assigned, changing the key directly throws. Set
                ' BI_City1 instead so the key and the object stay consistent.
                If Me._BI_City1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_City = value
                Me.SendPropertyChanged("BI_City")
            End If
        End Set
    End Property
	
    ''' <summary>
    ''' Children here are BI_GasRegionDetail rows whose BI_GasRegion column equals this region's ID.
    ''' Assigning the property replaces the set's contents item by item.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasRegion_BI_GasRegionDetail", Storage:="_BI_GasRegionDetails", ThisKey:="ID", OtherKey:="BI_GasRegion")>  _
    Public Property BI_GasRegionDetails() As EntitySet(Of BI_GasRegionDetail)
        Get
            Return Me._BI_GasRegionDetails
        End Get
        Set
            Me._BI_GasRegionDetails.Assign(value)
        End Set
    End Property
	
    ''' <summary>
    ''' Request cores are linked through their BI_GasRegion column. Adding or removing one runs the
    ''' attach or detach callback below.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasRegion_GasRequestCore", Storage:="_GasRequestCores", ThisKey:="ID", OtherKey:="BI_GasRegion")>  _
    Public Property GasRequestCores() As EntitySet(Of GasRequestCore)
        Get
            Return Me._GasRequestCores
        End Get
        Set
            Me._GasRequestCores.Assign(value)
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_BI_GasRegion", Storage:="_BI_City1", ThisKey:="BI_City", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_City1() As BI_City
        Get
            Return Me._BI_City1.Entity
        End Get
        Set
            ' The update proceeds when the city changes or the reference has never been loaded or
            ' assigned. The old city loses this region from its BI_GasRegions collection before
            ' the new city gains it.
            Dim previousValue As BI_City = Me._BI_City1.Entity
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._BI_City1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) _
                            = false) Then
                    ' Entity is cleared before Remove and set before Add. If the city's collection
                    ' callbacks assign BI_City1 back, the setter sees no difference and stops.
                    Me._BI_City1.Entity = Nothing
                    previousValue.BI_GasRegions.Remove(Me)
                End If
                Me._BI_City1.Entity = value
                If ((value Is Nothing) _
                            = false) Then
                    value.BI_GasRegions.Add(Me)
                    ' The key copies the new city's ID. For example, a city with ID 12 sets
                    ' _BI_City to 12. Clearing the city stores NULL here, unlike GasCourse in the
                    ' first class, which falls back to 0.
                    Me._BI_City = value.ID
                Else
                    Me._BI_City = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("BI_City1")
            End If
        End Set
    End Property
	
    ''' <summary>
    ''' Same notification helpers as in GasMemberCoreStart: changing uses the shared empty-name
    ''' arguments, and both helpers raise only when a handler is attached.
    ''' </summary>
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
    ''' Runs when a detail is added to BI_GasRegionDetails. It signals the change, then sets the
    ''' detail's BI_GasRegion1 reference to this region so the child's side matches the collection.
    ''' </summary>
    Private Sub attach_BI_GasRegionDetails(ByVal entity As BI_GasRegionDetail)
        Me.SendPropertyChanging
        entity.BI_GasRegion1 = Me
    End Sub
	
    ''' <summary>
    ''' Runs when a detail leaves the collection, clearing its reference to this region.
    ''' </summary>
    Private Sub detach_BI_GasRegionDetails(ByVal entity As BI_GasRegionDetail)
        Me.SendPropertyChanging
        entity.BI_GasRegion1 = Nothing
    End Sub
	
    ''' <summary>
    ''' Runs when a GasRequestCore is added to this region's collection. It signals the change and
    ''' points the request's BI_GasRegion1 at this region.
    ''' </summary>
    Private Sub attach_GasRequestCores(ByVal entity As GasRequestCore)
        Me.SendPropertyChanging
        entity.BI_GasRegion1 = Me
    End Sub
	
    ''' <summary>
    ''' Runs when a request core leaves the collection. It signals the change and clears the
    ''' request's BI_GasRegion1 reference.
    ''' </summary>
    Private Sub detach_GasRequestCores(ByVal entity As GasRequestCore)
        Me.SendPropertyChanging
        entity.BI_GasRegion1 = Nothing
    End Sub
End Class
