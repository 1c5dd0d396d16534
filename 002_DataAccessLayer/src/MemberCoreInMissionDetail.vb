' LINQ to SQL entity class mapped to the table dbo.MemberCoreInMissionDetail: one row with a
' database-generated identity key, five nullable foreign-key columns, coordinates and a free-text
' comment. Each foreign-key column is paired with an EntityRef that holds the related object, and
' the two are kept in step. The scalar setters refuse changes once the matching reference is
' loaded or assigned. The association setters move this row between parents'
' MemberCoreInMissionDetails collections and copy the parent ID into the key column. Every real
' change is bracketed by a PropertyChanging notification before the write and a PropertyChanged
' notification after it, so change-tracking listeners see the old state first.
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreInMissionDetail")> _
Partial Public Class MemberCoreInMissionDetail
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared argument object with an empty property name is reused for every changing
    ''' notification, so no allocation happens per write; a listener therefore cannot tell from it
    ''' which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Filled by the database on insert (IsDbGenerated with AutoSync.OnInsert), so on a new
    ''' instance it keeps the Decimal default 0 until the row is inserted and the generated value is
    ''' read back.
    ''' </summary>
    Private _ID As Decimal

    ''' <summary>
    ''' Raw key column behind the MemberCoreInMissionInfo1 association; the association setter
    ''' writes this field directly to keep it equal to the parent's ID.
    ''' </summary>
    Private _MemberCoreInMissionInfo As System.Nullable(Of Decimal)

    Private _MW_MemberCourse As System.Nullable(Of Short)

    Private _MW_MissionStatuse As System.Nullable(Of Short)

    Private _BI_MissionType As System.Nullable(Of Integer)

    Private _ProjectNID As System.Nullable(Of Decimal)

    Private _Lat As System.Nullable(Of Double)

    Private _Lon As System.Nullable(Of Double)

    Private _MemberComment As String

    ''' <summary>
    ''' Holds the related mission type object; HasLoadedOrAssignedValue becomes True once the
    ''' reference is loaded or set, and the scalar key setter checks that flag.
    ''' </summary>
    Private _BI_MissionType1 As System.Data.Linq.EntityRef(Of BI_MissionType)


    Private _MemberCoreInMissionInfo1 As System.Data.Linq.EntityRef(Of MemberCoreInMissionInfo)

    Private _MW_MemberCourse1 As System.Data.Linq.EntityRef(Of MW_MemberCourse)

    Private _MW_MissionStatuse1 As System.Data.Linq.EntityRef(Of MW_MissionStatuse)


    Private _ProjectNID1 As System.Data.Linq.EntityRef(Of ProjectNID)

#Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
#End Region

    ''' <summary>
    ''' Every EntityRef is created before anything else, so the getters and setters below never
    ''' dereference Nothing.
    ''' </summary>
    Public Sub New()

        Me._BI_MissionType1 = New System.Data.Linq.EntityRef(Of BI_MissionType)()

        Me._MemberCoreInMissionInfo1 = New System.Data.Linq.EntityRef(Of MemberCoreInMissionInfo)()

        Me._MW_MemberCourse1 = New System.Data.Linq.EntityRef(Of MW_MemberCourse)()

        Me._MW_MissionStatuse1 = New System.Data.Linq.EntityRef(Of MW_MissionStatuse)()

        Me._ProjectNID1 = New System.Data.Linq.EntityRef(Of ProjectNID)()
        ' Runs last so a partial implementation of OnCreated sees all references already
        ' initialised.
        OnCreated()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Setting the same value again is a no-op and raises no events.
            If ((Me._ID = value) _
                        = False) Then
                ' The changing notification must come before the field write so a listener can
                ' still observe the original value.
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreInMissionInfo", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreInMissionInfo() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreInMissionInfo
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable Equals treats Nothing and Nothing as equal and Nothing versus a value as
            ' different, so clearing a set key counts as a change.
            If (Me._MemberCoreInMissionInfo.Equals(value) = False) Then
                ' Once the related object has been loaded or assigned, the raw key is locked; for
                ' example, after MemberCoreInMissionInfo1 is assigned, setting
                ' MemberCoreInMissionInfo to 7 throws, and the association property must be used
                ' instead.
                If Me._MemberCoreInMissionInfo1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCoreInMissionInfo = value
                Me.SendPropertyChanged("MemberCoreInMissionInfo")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")> _
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_MemberCourse.Equals(value) = False) Then
                ' Same lock as the other key columns: after MW_MemberCourse1 is read or set,
                ' change the course through that property.
                If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MissionStatuse", DbType:="SmallInt")> _
    Public Property MW_MissionStatuse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MissionStatuse
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_MissionStatuse.Equals(value) = False) Then
                ' Throws rather than letting the raw status key and the referenced
                ' MW_MissionStatuse object disagree.
                If Me._MW_MissionStatuse1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_MissionStatuse = value
                Me.SendPropertyChanged("MW_MissionStatuse")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_MissionType", DbType:="Int")> _
    Public Property BI_MissionType() As System.Nullable(Of Integer)
        Get
            Return Me._BI_MissionType
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BI_MissionType.Equals(value) = False) Then
                ' Guard against the key drifting from the BI_MissionType1 object.
                If Me._BI_MissionType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BI_MissionType = value
                Me.SendPropertyChanged("BI_MissionType")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")> _
    Public Property ProjectNID() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._ProjectNID.Equals(value) = False) Then
                ' Guard against the key drifting from the ProjectNID1 object.
                If Me._ProjectNID1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Plain column with no association, so its setter has no reference guard.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Lat", DbType:="Float")> _
    Public Property Lat() As System.Nullable(Of Double)
        Get
            Return Me._Lat
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            ' Double Equals counts NaN as equal to NaN, so assigning NaN over NaN raises no
            ' events.
            If (Me._Lat.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Lat = value
                Me.SendPropertyChanged("Lat")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Lon", DbType:="Float")> _
    Public Property Lon() As System.Nullable(Of Double)
        Get
            Return Me._Lon
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._Lon.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Lon = value
                Me.SendPropertyChanged("Lon")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The 2500-character limit exists only in the mapping; the setter accepts any length.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberComment", DbType:="NVarChar(2500)")> _
    Public Property MemberComment() As String
        Get
            Return Me._MemberComment
        End Get
        Set(ByVal value As String)
            ' Shared String.Equals accepts Nothing on either side and is case-sensitive, so "a" to
            ' "A" is a change, and Nothing to an empty string is also a change.
            If (String.Equals(Me._MemberComment, value) = False) Then
                Me.SendPropertyChanging()
                Me._MemberComment = value
                Me.SendPropertyChanged("MemberComment")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Links this row's BI_MissionType column (ThisKey) to the ID of a BI_MissionType row
    ''' (OtherKey); this side owns the foreign key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_MissionType_MemberCoreInMissionDetail", Storage:="_BI_MissionType1", ThisKey:="BI_MissionType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_MissionType1() As BI_MissionType
        Get
            Return Me._BI_MissionType1.Entity
        End Get
        Set(ByVal value As BI_MissionType)
            ' The captured previous parent is needed later to remove this row from its collection.
            Dim previousValue As BI_MissionType = Me._BI_MissionType1.Entity
            ' The second test lets a first assignment go through even when it equals the current
            ' value, for example Nothing on a fresh instance, so the reference is marked as
            ' assigned and the raw key becomes locked.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_MissionType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' The reference is cleared before the removal, so if the removal calls back into
                ' this setter, it finds Nothing equal to Nothing on an assigned reference and
                ' stops instead of recursing.
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_MissionType1.Entity = Nothing
                    previousValue.MemberCoreInMissionDetails.Remove(Me)
                End If
                Me._BI_MissionType1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' The reference already holds value here, so a callback from Add that assigns
                    ' the same parent is stopped by the equality test.
                    value.MemberCoreInMissionDetails.Add(Me)
                    ' Writes the field directly, because the BI_MissionType setter would now
                    ' throw; for example, a parent with ID 4 leaves BI_MissionType equal to 4 with
                    ' no event for that column.
                    Me._BI_MissionType = CType(value.ID, Global.System.Nullable(Of Integer))
                Else
                    ' Detaching from every parent leaves the key column null.
                    Me._BI_MissionType = CType(Nothing, Global.System.Nullable(Of Integer))
                End If
                ' Only the association name is announced; listeners to BI_MissionType get no
                ' separate notification even though its value changed.
                Me.SendPropertyChanged("BI_MissionType1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same detach, attach and key-copy steps as BI_MissionType1, for the MemberCoreInMissionInfo
    ''' parent.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreInMissionInfo_MemberCoreInMissionDetail", Storage:="_MemberCoreInMissionInfo1", ThisKey:="MemberCoreInMissionInfo", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCoreInMissionInfo1() As MemberCoreInMissionInfo
        Get
            Return Me._MemberCoreInMissionInfo1.Entity
        End Get
        Set(ByVal value As MemberCoreInMissionInfo)
            Dim previousValue As MemberCoreInMissionInfo = Me._MemberCoreInMissionInfo1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCoreInMissionInfo1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCoreInMissionInfo1.Entity = Nothing
                    previousValue.MemberCoreInMissionDetails.Remove(Me)
                End If
                Me._MemberCoreInMissionInfo1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreInMissionDetails.Add(Me)
                    ' The parent's ID becomes the Decimal key of this row, kept in step without
                    ' going through the locked scalar setter.
                    Me._MemberCoreInMissionInfo = CType(value.ID, Global.System.Nullable(Of Decimal))
                Else
                    Me._MemberCoreInMissionInfo = CType(Nothing, Global.System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCoreInMissionInfo1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same synchronisation pattern for the course parent; the copied ID is stored as a nullable
    ''' Short.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreInMissionDetail", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberCourse1() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set(ByVal value As MW_MemberCourse)
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberCourse1.Entity = Nothing
                    previousValue.MemberCoreInMissionDetails.Remove(Me)
                End If
                Me._MW_MemberCourse1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreInMissionDetails.Add(Me)
                    ' CType converts the parent's ID to the Short held by the SmallInt column.
                    Me._MW_MemberCourse = CType(value.ID, Global.System.Nullable(Of Short))
                Else
                    Me._MW_MemberCourse = CType(Nothing, Global.System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberCourse1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same synchronisation pattern for the status parent.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MissionStatuse_MemberCoreInMissionDetail", Storage:="_MW_MissionStatuse1", ThisKey:="MW_MissionStatuse", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MissionStatuse1() As MW_MissionStatuse
        Get
            Return Me._MW_MissionStatuse1.Entity
        End Get
        Set(ByVal value As MW_MissionStatuse)
            Dim previousValue As MW_MissionStatuse = Me._MW_MissionStatuse1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_MissionStatuse1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MissionStatuse1.Entity = Nothing
                    previousValue.MemberCoreInMissionDetails.Remove(Me)
                End If
                Me._MW_MissionStatuse1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreInMissionDetails.Add(Me)
                    Me._MW_MissionStatuse = CType(value.ID, Global.System.Nullable(Of Short))
                Else
                    Me._MW_MissionStatuse = CType(Nothing, Global.System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MissionStatuse1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same synchronisation pattern for the project parent, whose key column is a nullable Decimal.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_MemberCoreInMissionDetail", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=True)> _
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
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.MemberCoreInMissionDetails.Remove(Me)
                End If
                Me._ProjectNID1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreInMissionDetails.Add(Me)
                    Me._ProjectNID = CType(value.ID, Global.System.Nullable(Of Decimal))
                Else
                    Me._ProjectNID = CType(Nothing, Global.System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("ProjectNID1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised with the shared empty-name arguments before any mapped value changes.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Checks the compiler-generated event field so that nothing is raised, and no work is done,
    ''' when there is no subscriber.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing notification, this creates a fresh argument object carrying the actual
    ''' property name on every call.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
