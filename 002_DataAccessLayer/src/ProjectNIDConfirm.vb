' Maps each row of the dbo.ProjectNIDConfirm table to an object that LINQ to SQL can load, track
' and save. Each mapped column has a private backing field, and its property raises
' PropertyChanging before and PropertyChanged after a real change, so a DataContext watching the
' object sees the old value before it is overwritten. Four foreign keys each pair a scalar key
' property with an EntityRef property, and the two sides of each pair keep each other in step. One
' EntitySet holds the child ProjectNIDExtraMetraj rows, and its attach and detach callbacks set
' each child's back-reference to this object.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' The Table attribute binds the class to dbo.ProjectNIDConfirm. The ColumnAttribute and
''' AssociationAttribute entries below name backing fields through Storage, so LINQ to SQL writes
''' those fields directly when it materializes a row and the property setters run only for
''' application code.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ProjectNIDConfirm")>
Public Class ProjectNIDConfirm
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private _ID As Decimal

    ''' <summary>
    ''' Scalar key behind the ProjectNID1 association; the ProjectNID1 setter rewrites this field
    ''' directly.
    ''' </summary>
    Private _ProjectNID As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Scalar key behind the ProjectNIDCopy1 association, kept in step by that property's setter.
    ''' </summary>
    Private _ProjectNIDCopy As System.Nullable(Of Decimal)

    Private _ConfirmDateTime As String

    Private _ConfirmUser As String

    Private _ConfirmIP As String

    ''' <summary>
    ''' The nullable numeric fields below hold Nothing when the column is SQL NULL.
    ''' </summary>
    Private _TotalMetrajFinal As System.Nullable(Of Integer)

    Private _MainMetrajFinal As System.Nullable(Of Double)

    Private _CountFloorFinal As System.Nullable(Of Integer)

    Private _FinalConfirmDateTime As String

    Private _FinalConfirmUser As String

    Private _FinalConfirmIP As String

    Private _BI_ProjectReqTypeFinal As System.Nullable(Of Integer)

    Private _BI_ProjectLicTypeFinal As System.Nullable(Of Integer)

    Private _MainMetrajFinalN As System.Nullable(Of Double)

    Private _MetrajMaliD As System.Nullable(Of Double)

    Private _MetrajMaliN As System.Nullable(Of Double)

    ''' <summary>
    ''' Child rows whose ProjectNIDConfirm column holds this row's ID. The constructor creates the
    ''' set with callbacks that keep each child's back-reference in step.
    ''' </summary>
    Private _ProjectNIDExtraMetrajs As EntitySet(Of ProjectNIDExtraMetraj)

    ''' <summary>
    ''' The EntityRef fields start out empty. HasLoadedOrAssignedValue stays False until a related
    ''' entity is loaded or assigned, and the scalar key setters check that flag.
    ''' </summary>
    Private _BI_ProjectReqType As EntityRef(Of BI_ProjectReqType)

    Private _ProjectNIDCopy1 As EntityRef(Of ProjectNIDCopy)

    Private _ProjectNID1 As EntityRef(Of ProjectNID)

    Private _BI_ProjectLicType As EntityRef(Of BI_ProjectLicType)

    Public Sub New()
        MyBase.New()
        ' Adding an item to this set runs attach_ProjectNIDExtraMetrajs and removing one runs
        ' detach_ProjectNIDExtraMetrajs, so the child's ProjectNIDConfirm1 is updated from this
        ' side.
        Me._ProjectNIDExtraMetrajs = New EntitySet(Of ProjectNIDExtraMetraj)(New Action(Of ProjectNIDExtraMetraj)(AddressOf Me.attach_ProjectNIDExtraMetrajs), New Action(Of ProjectNIDExtraMetraj)(AddressOf Me.detach_ProjectNIDExtraMetrajs))
        ' Each reference starts as a default EntityRef with no loaded or assigned value, so the
        ' matching scalar key can still be set directly until the association is touched.
        Me._BI_ProjectReqType = CType(Nothing, EntityRef(Of BI_ProjectReqType))
        Me._ProjectNIDCopy1 = CType(Nothing, EntityRef(Of ProjectNIDCopy))
        Me._ProjectNID1 = CType(Nothing, EntityRef(Of ProjectNID))
        Me._BI_ProjectLicType = CType(Nothing, EntityRef(Of BI_ProjectLicType))
    End Sub

    ''' <summary>
    ''' Identity primary key that the database generates. AutoSync.OnInsert reads the new value back
    ''' after insert, so a new object keeps Decimal 0 until it is saved. ProjectNIDExtraMetrajs
    ''' links on this key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Events fire only when the value really differs, so assigning the current value
            ' leaves the object unmarked.
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>
    Public Property ProjectNID() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable Equals treats Nothing and Nothing as equal, so setting null over null does
            ' nothing, while changing Nothing to 5 counts as a change.
            If (Me._ProjectNID.Equals(value) = False) Then
                ' Once ProjectNID1 has been loaded or assigned, the raw key cannot change on its
                ' own. Changing ProjectNID1 instead updates _ProjectNID without passing through
                ' this guard.
                If Me._ProjectNID1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                ' Changing is raised before the field is written so a change tracker can capture
                ' the original value.
                Me.SendPropertyChanging()
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNIDCopy", DbType:="Decimal(36,0)")>
    Public Property ProjectNIDCopy() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNIDCopy
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._ProjectNIDCopy.Equals(value) = False) Then
                ' Same guard as ProjectNID: after ProjectNIDCopy1 is loaded or assigned, set that
                ' reference instead of the key.
                If Me._ProjectNIDCopy1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._ProjectNIDCopy = value
                Me.SendPropertyChanged("ProjectNIDCopy")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ConfirmDateTime", DbType:="NVarChar(250)")>
    Public Property ConfirmDateTime() As String
        Get
            Return Me._ConfirmDateTime
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side without throwing. A null
            ' value and a non-null value count as different.
            If (String.Equals(Me._ConfirmDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._ConfirmDateTime = value
                Me.SendPropertyChanged("ConfirmDateTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ConfirmUser", DbType:="NVarChar(250)")>
    Public Property ConfirmUser() As String
        Get
            Return Me._ConfirmUser
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ConfirmUser, value) = False) Then
                Me.SendPropertyChanging()
                Me._ConfirmUser = value
                Me.SendPropertyChanged("ConfirmUser")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ConfirmIP", DbType:="NVarChar(250)")>
    Public Property ConfirmIP() As String
        Get
            Return Me._ConfirmIP
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ConfirmIP, value) = False) Then
                Me.SendPropertyChanging()
                Me._ConfirmIP = value
                Me.SendPropertyChanged("ConfirmIP")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TotalMetrajFinal", DbType:="Int")>
    Public Property TotalMetrajFinal() As System.Nullable(Of Integer)
        Get
            Return Me._TotalMetrajFinal
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._TotalMetrajFinal.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._TotalMetrajFinal = value
                Me.SendPropertyChanged("TotalMetrajFinal")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainMetrajFinal", DbType:="Float")>
    Public Property MainMetrajFinal() As System.Nullable(Of Double)
        Get
            Return Me._MainMetrajFinal
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            ' Nullable(Of Double).Equals defers to Double.Equals, which treats NaN as equal to
            ' NaN, so assigning NaN over NaN raises no events.
            If (Me._MainMetrajFinal.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MainMetrajFinal = value
                Me.SendPropertyChanged("MainMetrajFinal")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CountFloorFinal", DbType:="Int")>
    Public Property CountFloorFinal() As System.Nullable(Of Integer)
        Get
            Return Me._CountFloorFinal
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._CountFloorFinal.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CountFloorFinal = value
                Me.SendPropertyChanged("CountFloorFinal")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FinalConfirmDateTime", DbType:="NVarChar(250)")>
    Public Property FinalConfirmDateTime() As String
        Get
            Return Me._FinalConfirmDateTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FinalConfirmDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._FinalConfirmDateTime = value
                Me.SendPropertyChanged("FinalConfirmDateTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FinalConfirmUser", DbType:="NVarChar(250)")>
    Public Property FinalConfirmUser() As String
        Get
            Return Me._FinalConfirmUser
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FinalConfirmUser, value) = False) Then
                Me.SendPropertyChanging()
                Me._FinalConfirmUser = value
                Me.SendPropertyChanged("FinalConfirmUser")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FinalConfirmIP", DbType:="NVarChar(250)")>
    Public Property FinalConfirmIP() As String
        Get
            Return Me._FinalConfirmIP
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FinalConfirmIP, value) = False) Then
                Me.SendPropertyChanging()
                Me._FinalConfirmIP = value
                Me.SendPropertyChanged("FinalConfirmIP")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ProjectReqTypeFinal", DbType:="Int")>
    Public Property BI_ProjectReqTypeFinal() As System.Nullable(Of Integer)
        Get
            Return Me._BI_ProjectReqTypeFinal
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BI_ProjectReqTypeFinal.Equals(value) = False) Then
                ' This key backs the BI_ProjectReqType association. Once that reference is loaded
                ' or assigned, the key cannot be set here and has to change through
                ' BI_ProjectReqType.
                If Me._BI_ProjectReqType.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BI_ProjectReqTypeFinal = value
                Me.SendPropertyChanged("BI_ProjectReqTypeFinal")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ProjectLicTypeFinal", DbType:="Int")>
    Public Property BI_ProjectLicTypeFinal() As System.Nullable(Of Integer)
        Get
            Return Me._BI_ProjectLicTypeFinal
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BI_ProjectLicTypeFinal.Equals(value) = False) Then
                ' This key backs the BI_ProjectLicType association, under the same rule as
                ' BI_ProjectReqTypeFinal.
                If Me._BI_ProjectLicType.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BI_ProjectLicTypeFinal = value
                Me.SendPropertyChanged("BI_ProjectLicTypeFinal")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainMetrajFinalN", DbType:="Float")>
    Public Property MainMetrajFinalN() As System.Nullable(Of Double)
        Get
            Return Me._MainMetrajFinalN
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._MainMetrajFinalN.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MainMetrajFinalN = value
                Me.SendPropertyChanged("MainMetrajFinalN")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MetrajMaliD", DbType:="Float")>
    Public Property MetrajMaliD() As System.Nullable(Of Double)
        Get
            Return Me._MetrajMaliD
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._MetrajMaliD.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MetrajMaliD = value
                Me.SendPropertyChanged("MetrajMaliD")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MetrajMaliN", DbType:="Float")>
    Public Property MetrajMaliN() As System.Nullable(Of Double)
        Get
            Return Me._MetrajMaliN
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._MetrajMaliN.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MetrajMaliN = value
                Me.SendPropertyChanged("MetrajMaliN")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This one-to-many link matches this row's ID against the child's ProjectNIDConfirm column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDConfirm_ProjectNIDExtraMetraj", Storage:="_ProjectNIDExtraMetrajs", ThisKey:="ID", OtherKey:="ProjectNIDConfirm")>
    Public Property ProjectNIDExtraMetrajs() As EntitySet(Of ProjectNIDExtraMetraj)
        Get
            Return Me._ProjectNIDExtraMetrajs
        End Get
        Set(ByVal value As EntitySet(Of ProjectNIDExtraMetraj))
            ' Assign copies the given items into the existing set rather than replacing the
            ' instance, so the attach and detach callbacks wired in the constructor stay in place.
            Me._ProjectNIDExtraMetrajs.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' The many-to-one side: this row's BI_ProjectReqTypeFinal holds the ID of a BI_ProjectReqType.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectReqType_ProjectNIDConfirm", Storage:="_BI_ProjectReqType", ThisKey:="BI_ProjectReqTypeFinal", OtherKey:="ID", IsForeignKey:=True)>
    Public Property BI_ProjectReqType() As BI_ProjectReqType
        Get
            Return Me._BI_ProjectReqType.Entity
        End Get
        Set(ByVal value As BI_ProjectReqType)
            Dim previousValue As BI_ProjectReqType = Me._BI_ProjectReqType.Entity
            ' The body runs if the entity differs or if the reference was never loaded or
            ' assigned. As a result, assigning Nothing to a fresh object still runs and marks the
            ' reference as assigned.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_ProjectReqType.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before removing this object from the old parent's
                    ' collection. If that removal sets this property back to Nothing, the setter
                    ' then finds previousValue already Nothing and returns instead of looping.
                    Me._BI_ProjectReqType.Entity = Nothing
                    previousValue.ProjectNIDConfirms.Remove(Me)
                End If
                Me._BI_ProjectReqType.Entity = value
                If (Not (value) Is Nothing) Then
                    ' The new parent's collection gains this object, and the parent's ID is copied
                    ' into the key field. For example, a value with ID 7 sets
                    ' _BI_ProjectReqTypeFinal to 7, while Nothing sets it to null. The field is
                    ' written directly because the scalar setter would now throw.
                    value.ProjectNIDConfirms.Add(Me)
                    Me._BI_ProjectReqTypeFinal = value.ID
                Else
                    Me._BI_ProjectReqTypeFinal = CType(Nothing, System.Nullable(Of Integer))
                End If
                ' Only the association name is announced. The key field changes quietly, with no
                ' event of its own.
                Me.SendPropertyChanged("BI_ProjectReqType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The same pattern as BI_ProjectReqType, keyed by ProjectNIDCopy against ProjectNIDCopy.ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_ProjectNIDConfirm", Storage:="_ProjectNIDCopy1", ThisKey:="ProjectNIDCopy", OtherKey:="ID", IsForeignKey:=True)>
    Public Property ProjectNIDCopy1() As ProjectNIDCopy
        Get
            Return Me._ProjectNIDCopy1.Entity
        End Get
        Set(ByVal value As ProjectNIDCopy)
            Dim previousValue As ProjectNIDCopy = Me._ProjectNIDCopy1.Entity
            ' As with BI_ProjectReqType, the body still runs for a first assignment, even of
            ' Nothing.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._ProjectNIDCopy1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._ProjectNIDCopy1.Entity = Nothing
                    previousValue.ProjectNIDConfirms.Remove(Me)
                End If
                Me._ProjectNIDCopy1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ProjectNIDConfirms.Add(Me)
                    ' The Decimal key follows the new entity's ID, or becomes null when value is
                    ' Nothing.
                    Me._ProjectNIDCopy = value.ID
                Else
                    Me._ProjectNIDCopy = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("ProjectNIDCopy1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The same pattern, keyed by ProjectNID against ProjectNID.ID; the setter keeps _ProjectNID
    ''' equal to the assigned entity's ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_ProjectNIDConfirm", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=True)>
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set(ByVal value As ProjectNID)
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before removal from the old parent's
                    ' ProjectNIDConfirms, for the same reentry reason as BI_ProjectReqType.
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.ProjectNIDConfirms.Remove(Me)
                End If
                Me._ProjectNID1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ProjectNIDConfirms.Add(Me)
                    Me._ProjectNID = value.ID
                Else
                    Me._ProjectNID = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("ProjectNID1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The same pattern, keyed by BI_ProjectLicTypeFinal against BI_ProjectLicType.ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectLicType_ProjectNIDConfirm", Storage:="_BI_ProjectLicType", ThisKey:="BI_ProjectLicTypeFinal", OtherKey:="ID", IsForeignKey:=True)>
    Public Property BI_ProjectLicType() As BI_ProjectLicType
        Get
            Return Me._BI_ProjectLicType.Entity
        End Get
        Set(ByVal value As BI_ProjectLicType)
            Dim previousValue As BI_ProjectLicType = Me._BI_ProjectLicType.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_ProjectLicType.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_ProjectLicType.Entity = Nothing
                    previousValue.ProjectNIDConfirms.Remove(Me)
                End If
                Me._BI_ProjectLicType.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ProjectNIDConfirms.Add(Me)
                    ' For example, a value with ID 3 stores 3 in _BI_ProjectLicTypeFinal, and
                    ' Nothing stores null.
                    Me._BI_ProjectLicTypeFinal = value.ID
                Else
                    Me._BI_ProjectLicTypeFinal = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("BI_ProjectLicType")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is reused for every Changing event.
    ''' Listeners therefore learn that this object is about to change, but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field that Visual Basic creates for the
        ' event. It is Nothing while no handler is attached.
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike SendPropertyChanging, this allocates new event args each time, carrying the property
    ''' name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' This runs when a child joins ProjectNIDExtraMetrajs. It raises Changing on this parent and
    ''' then points the child's ProjectNIDConfirm1 at this object, so both ends agree.
    ''' </summary>
    Private Sub attach_ProjectNIDExtraMetrajs(ByVal entity As ProjectNIDExtraMetraj)
        Me.SendPropertyChanging()
        entity.ProjectNIDConfirm1 = Me
    End Sub

    ''' <summary>
    ''' This runs when a child leaves the set. It raises Changing here and clears the child's
    ''' ProjectNIDConfirm1.
    ''' </summary>
    Private Sub detach_ProjectNIDExtraMetrajs(ByVal entity As ProjectNIDExtraMetraj)
        Me.SendPropertyChanging()
        entity.ProjectNIDConfirm1 = Nothing
    End Sub
End Class
