' Maps one row of dbo.ESISanadSetting for LINQ to SQL. The row has an identity key, five nullable
' SmallInt foreign-key columns, two fixed-length text date columns, two child collections and five
' parent references. Every setter raises PropertyChanging before it writes a value and
' PropertyChanged after, and only when the value really differs. Each foreign key has a raw Short?
' property and a matching "1"-suffixed entity property over the same backing field. The entity
' property keeps the key, the reference and the parent's ESISanadSettings collection in step, and
' the raw property refuses edits once that reference holds a value. The child sets call
' attach/detach so that each row added or removed gets its ESISanadSetting1 pointer set to this
' object or cleared.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Data.Linq

''' <summary>
''' LINQ to SQL maps only the members that carry Column or Association attributes. Because each
''' attribute names a Storage field, rows loaded from the database are written straight into the
''' private fields, so loading raises no events and triggers none of the setter checks.
''' </summary>
<Table(Name:="dbo.ESISanadSetting")> _
Public Class ESISanadSetting
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Change Notification Events"

    ''' <summary>
    ''' A DataContext that tracks this entity listens to PropertyChanging, so it can record the
    ''' entity's state before the first edit instead of keeping a copy of every row.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' This one shared instance with an empty property name is reused for every PropertyChanging
    ''' raise. That saves an allocation per edit, but a listener cannot tell which property is about
    ''' to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)


#End Region

    Public Sub New()
        MyBase.New()
    End Sub

    'Column attribute is required for an object to be transformed into database row
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Integer
        Get
            ' The database assigns this identity value on insert, and AutoSync.OnInsert copies it
            ' back into _ID afterwards. A new instance therefore reads 0 until its changes are
            ' submitted.
            Return Me._ID
        End Get
        Set(ByVal value As Integer)
            ' Assigning the same number again is silent, and no notification is sent.
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    'Column attribute is required for an object to be transformed into database row
    <Column(Storage:="_MW_TariffGroupProjectType", DbType:="SmallInt")> _
    Public Property MW_TariffGroupProjectType() As Nullable(Of Short)
        Get
            Return Me._MW_TariffGroupProjectType
        End Get
        Set(ByVal value As Nullable(Of Short))
            ' Nullable Equals treats two Nothing values as equal, so writing Nothing over Nothing
            ' raises nothing, while Nothing against 5 counts as a change.
            If Me._MW_TariffGroupProjectType.Equals(value) = False Then
                ' Once the MW_TariffGroupProjectType1 reference has been loaded or assigned, the
                ' key may only change through that reference. Otherwise the number and the
                ' referenced object could disagree, so the setter throws instead of writing.
                If Me._MW_TariffGroupProjectType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                ' Changing is raised before the field is written, so a tracker still sees the old
                ' value.
                Me.SendPropertyChanging()
                Me._MW_TariffGroupProjectType = value
                Me.SendPropertyChanged("MW_TariffGroupProjectType")
            End If
        End Set
    End Property

    'Column attribute is required for an object to be transformed into database row
    <Column(Storage:="_MW_ESISettingPayer", DbType:="SmallInt")> _
    Public Property MW_ESISettingPayer() As Nullable(Of Short)
        Get
            Return Me._MW_ESISettingPayer
        End Get
        Set(ByVal value As Nullable(Of Short))
            If Me._MW_ESISettingPayer.Equals(value) = False Then
                ' The same guard applies here: after MW_ESISettingPayer1 is loaded or assigned,
                ' change the payer through that reference and not through this number.
                If Me._MW_ESISettingPayer1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_ESISettingPayer = value
                Me.SendPropertyChanged("MW_ESISettingPayer")
            End If
        End Set
    End Property

    'Column attribute is required for an object to be transformed into database row
    <Column(Storage:="_MW_ESISettingCalcType", DbType:="SmallInt")> _
    Public Property MW_ESISettingCalcType() As Nullable(Of Short)
        Get
            Return Me._MW_ESISettingCalcType
        End Get
        Set(ByVal value As Nullable(Of Short))
            If Me._MW_ESISettingCalcType.Equals(value) = False Then
                ' The key is frozen once MW_ESISettingCalcType1 holds an entity. Setting the
                ' number is only allowed before the reference is touched.
                If Me._MW_ESISettingCalcType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_ESISettingCalcType = value
                Me.SendPropertyChanged("MW_ESISettingCalcType")
            End If
        End Set
    End Property

    'Column attribute is required for an object to be transformed into database row
    <Column(Storage:="_MW_ESISettingNextSanadType", DbType:="SmallInt")> _
    Public Property MW_ESISettingNextSanadType() As Nullable(Of Short)
        Get
            Return Me._MW_ESISettingNextSanadType
        End Get
        Set(ByVal value As Nullable(Of Short))
            If Me._MW_ESISettingNextSanadType.Equals(value) = False Then
                ' This throws when MW_ESISettingNextSanadType1 has already been loaded or
                ' assigned, even if the new number matches that entity's ID.
                If Me._MW_ESISettingNextSanadType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_ESISettingNextSanadType = value
                Me.SendPropertyChanged("MW_ESISettingNextSanadType")
            End If
        End Set
    End Property

    'Column attribute is required for an object to be transformed into database row
    <Column(Storage:="_MW_Validation", DbType:="SmallInt")> _
    Public Property MW_Validation() As Nullable(Of Short)
        Get
            Return Me._MW_Validation
        End Get
        Set(ByVal value As Nullable(Of Short))
            If Me._MW_Validation.Equals(value) = False Then
                ' The guard is tied to MW_Validation1; assign a MW_Validation object there to
                ' change this key after loading.
                If Me._MW_Validation1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_Validation = value
                Me.SendPropertyChanged("MW_Validation")
            End If
        End Set
    End Property

    'Column attribute is required for an object to be transformed into database row
    <Column(Storage:="_FromDate", DbType:="NChar(10)")> _
    Public Property FromDate() As String
        Get
            ' NChar(10) is a fixed-length column, so SQL Server pads a shorter value with trailing
            ' spaces. A value read back may differ from the one written.
            Return Me._FromDate
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side and compares ordinally, so
            ' Nothing against "" and "a" against "A" both count as changes.
            If (String.Equals(Me._FromDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._FromDate = value
                Me.SendPropertyChanged("FromDate")
            End If
        End Set
    End Property

    'Column attribute is required for an object to be transformed into database row
    <Column(Storage:="_EndDate", DbType:="NChar(10)")> _
    Public Property EndDate() As String
        Get
            Return Me._EndDate
        End Get
        Set(ByVal value As String)
            ' The comparison is exact, so a value that differs only by padding spaces still raises
            ' both events.
            If (String.Equals(Me._EndDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._EndDate = value
                Me.SendPropertyChanged("EndDate")
            End If
        End Set
    End Property

    'Association attribute is required for a relation between two objects
    <Association(Name:="ESISanadSetting_ESISanadSettingReq", OtherKey:="ESISanadSetting", Storage:="_ESISanadSettingReqs", ThisKey:="ID")> _
    Public Property ESISanadSettingReqs() As EntitySet(Of ESISanadSettingReq)
        Get
            ' Holds the ESISanadSettingReq rows whose ESISanadSetting column equals this row's ID.
            ' By default they are fetched on first use.
            Return Me._ESISanadSettingReqs
        End Get
        Set(ByVal value As EntitySet(Of ESISanadSettingReq))
            ' Assign replaces the contents of the existing set and keeps the same instance. The
            ' attach/detach callbacks wired into the field stay in place and run for the items
            ' moved.
            Me._ESISanadSettingReqs.Assign(value)
        End Set
    End Property

    'Association attribute is required for a relation between two objects
    <Association(Name:="ESISanadSetting_ESISanadSettingSplit", OtherKey:="ESISanadSetting", Storage:="_ESISanadSettingSplits", ThisKey:="ID")> _
    Public Property ESISanadSettingSplits() As EntitySet(Of ESISanadSettingSplit)
        Get
            Return Me._ESISanadSettingSplits
        End Get
        Set(ByVal value As EntitySet(Of ESISanadSettingSplit))
            ' This set is likewise refilled in place, so each split passes through
            ' attach_ESISanadSettingSplits or detach_ESISanadSettingSplits.
            Me._ESISanadSettingSplits.Assign(value)
        End Set
    End Property

    'Association attribute is required for a relation between two objects
    <Association(Name:="MW_TariffGroupProjectType_ESISanadSetting", IsForeignKey:=True, Storage:="_MW_TariffGroupProjectType1", ThisKey:="MW_TariffGroupProjectType", OtherKey:="ID")> _
    Public Property MW_TariffGroupProjectType1() As MW_TariffGroupProjectType
        Get
            Return Me._MW_TariffGroupProjectType1.Entity
        End Get
        Set(ByVal value As MW_TariffGroupProjectType)
            ' The old parent is captured before anything changes, so it can be unlinked below.
            Dim previousValue As MW_TariffGroupProjectType = Me._MW_TariffGroupProjectType1.Entity
            ' The OrElse part lets the first assignment run even when it equals the current
            ' Entity, for example Nothing over Nothing, and that run marks the reference as
            ' assigned.
            If (Object.Equals(previousValue, value) = False) OrElse (Me._MW_TariffGroupProjectType1.HasLoadedOrAssignedValue = False) Then
                Me.SendPropertyChanging()
                'For Oneway master setting
                If previousValue IsNot Nothing Then
                    ' The reference is cleared before Remove. If removing this row from the
                    ' parent's collection calls back into this setter with Nothing, the setter
                    ' finds the reference already empty and equal, and returns without recursing.
                    Me._MW_TariffGroupProjectType1.Entity = Nothing
                    previousValue.ESISanadSettings.Remove(Me)
                End If
                'End ---------------------------------------
                Me._MW_TariffGroupProjectType1.Entity = value
                If value IsNot Nothing Then
                    ' The row is added to the new parent only after Entity is set, so a re-entrant
                    ' assignment of the same parent compares equal and does nothing.
                    value.ESISanadSettings.Add(Me)
                    ' The key field is written directly and not through MW_TariffGroupProjectType,
                    ' whose setter would now throw because the reference holds a value. For
                    ' example, a parent whose ID is 7 leaves the column at 7.
                    Me._MW_TariffGroupProjectType = value.ID
                Else
                    ' A Nothing parent clears both the reference and the key, so the column is
                    ' saved as NULL.
                    Me._MW_TariffGroupProjectType = Nothing
                End If
                ' PropertyChanged names only the reference property; no separate notice is raised
                ' for the key.
                Me.SendPropertyChanged("MW_TariffGroupProjectType1")
            End If
        End Set
    End Property

    'Association attribute is required for a relation between two objects
    <Association(Name:="MW_Validation_ESISanadSetting", IsForeignKey:=True, Storage:="_MW_Validation1", ThisKey:="MW_Validation", OtherKey:="ID")> _
    Public Property MW_Validation1() As MW_Validation
        Get
            Return Me._MW_Validation1.Entity
        End Get
        Set(ByVal value As MW_Validation)
            Dim previousValue As MW_Validation = Me._MW_Validation1.Entity
            ' This follows the same detach-old, attach-new, copy-key sequence as
            ' MW_TariffGroupProjectType1, guarding the _MW_Validation1 reference.
            If (Object.Equals(previousValue, value) = False) OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = False) Then
                Me.SendPropertyChanging()
                'For Oneway master setting
                If previousValue IsNot Nothing Then
                    Me._MW_Validation1.Entity = Nothing
                    previousValue.ESISanadSettings.Remove(Me)
                End If
                'End ---------------------------------------
                Me._MW_Validation1.Entity = value
                If value IsNot Nothing Then
                    value.ESISanadSettings.Add(Me)
                    ' Copying value.ID keeps the MW_Validation column equal to the referenced
                    ' row's key.
                    Me._MW_Validation = value.ID
                Else
                    Me._MW_Validation = Nothing
                End If
                Me.SendPropertyChanged("MW_Validation1")
            End If
        End Set
    End Property

    'Association attribute is required for a relation between two objects
    <Association(Name:="MW_ESISettingCalcType_ESISanadSetting", IsForeignKey:=True, Storage:="_MW_ESISettingCalcType1", ThisKey:="MW_ESISettingCalcType", OtherKey:="ID")> _
    Public Property MW_ESISettingCalcType1() As MW_ESISettingCalcType
        Get
            Return Me._MW_ESISettingCalcType1.Entity
        End Get
        Set(ByVal value As MW_ESISettingCalcType)
            Dim previousValue As MW_ESISettingCalcType = Me._MW_ESISettingCalcType1.Entity
            ' The calc-type reference follows the same rule: a real change, or a first assignment,
            ' updates both parents' ESISanadSettings collections.
            If (Object.Equals(previousValue, value) = False) OrElse (Me._MW_ESISettingCalcType1.HasLoadedOrAssignedValue = False) Then
                Me.SendPropertyChanging()
                'For Oneway master setting
                If previousValue IsNot Nothing Then
                    Me._MW_ESISettingCalcType1.Entity = Nothing
                    previousValue.ESISanadSettings.Remove(Me)
                End If
                'End ---------------------------------------
                Me._MW_ESISettingCalcType1.Entity = value
                If value IsNot Nothing Then
                    value.ESISanadSettings.Add(Me)
                    Me._MW_ESISettingCalcType = value.ID
                Else
                    ' Clearing the calc type also nulls its key.
                    Me._MW_ESISettingCalcType = Nothing
                End If
                Me.SendPropertyChanged("MW_ESISettingCalcType1")
            End If
        End Set
    End Property

    'Association attribute is required for a relation between two objects
    <Association(Name:="MW_ESISettingNextSanadType_ESISanadSetting", IsForeignKey:=True, Storage:="_MW_ESISettingNextSanadType1", ThisKey:="MW_ESISettingNextSanadType", OtherKey:="ID")> _
    Public Property MW_ESISettingNextSanadType1() As MW_ESISettingNextSanadType
        Get
            Return Me._MW_ESISettingNextSanadType1.Entity
        End Get
        Set(ByVal value As MW_ESISettingNextSanadType)
            Dim previousValue As MW_ESISettingNextSanadType = Me._MW_ESISettingNextSanadType1.Entity
            ' The next-sanad-type link uses the same re-entry-safe order of clearing the
            ' reference, removing from the old parent, setting the new reference and then adding
            ' to the new parent.
            If (Object.Equals(previousValue, value) = False) OrElse (Me._MW_ESISettingNextSanadType1.HasLoadedOrAssignedValue = False) Then
                Me.SendPropertyChanging()
                'For Oneway master setting
                If previousValue IsNot Nothing Then
                    Me._MW_ESISettingNextSanadType1.Entity = Nothing
                    previousValue.ESISanadSettings.Remove(Me)
                End If
                'End ---------------------------------------
                Me._MW_ESISettingNextSanadType1.Entity = value
                If value IsNot Nothing Then
                    value.ESISanadSettings.Add(Me)
                    Me._MW_ESISettingNextSanadType = value.ID
                Else
                    Me._MW_ESISettingNextSanadType = Nothing
                End If
                Me.SendPropertyChanged("MW_ESISettingNextSanadType1")
            End If
        End Set
    End Property

    'Association attribute is required for a relation between two objects
    <Association(Name:="MW_ESISettingPayer_ESISanadSetting", IsForeignKey:=True, Storage:="_MW_ESISettingPayer1", ThisKey:="MW_ESISettingPayer", OtherKey:="ID")> _
    Public Property MW_ESISettingPayer1() As MW_ESISettingPayer
        Get
            Return Me._MW_ESISettingPayer1.Entity
        End Get
        Set(ByVal value As MW_ESISettingPayer)
            Dim previousValue As MW_ESISettingPayer = Me._MW_ESISettingPayer1.Entity
            ' The payer reference works the same way, and its key is set from the parent only
            ' here.
            If (Object.Equals(previousValue, value) = False) OrElse (Me._MW_ESISettingPayer1.HasLoadedOrAssignedValue = False) Then
                Me.SendPropertyChanging()
                'For Oneway master setting
                If previousValue IsNot Nothing Then
                    Me._MW_ESISettingPayer1.Entity = Nothing
                    previousValue.ESISanadSettings.Remove(Me)
                End If
                'End ---------------------------------------
                Me._MW_ESISettingPayer1.Entity = value
                If value IsNot Nothing Then
                    value.ESISanadSettings.Add(Me)
                    Me._MW_ESISettingPayer = value.ID
                Else
                    Me._MW_ESISettingPayer = Nothing
                End If
                Me.SendPropertyChanged("MW_ESISettingPayer1")
            End If
        End Set
    End Property

#Region "Change Send Events"

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            ' All callers share the one empty-named args instance declared above.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            ' A new args object is created on each raise and carries the property name passed by
            ' the caller.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

#End Region


    Private _ID As Integer

    Private _MW_TariffGroupProjectType As Nullable(Of Short)

    Private _MW_ESISettingPayer As Nullable(Of Short)

    Private _MW_ESISettingCalcType As Nullable(Of Short)

    Private _MW_ESISettingNextSanadType As Nullable(Of Short)

    Private _MW_Validation As Nullable(Of Short)

    Private _FromDate As String

    Private _EndDate As String

    ''' <summary>
    ''' The attach/detach delegates are wired in the field initializer, so the set is ready during
    ''' construction, before any caller adds a child.
    ''' </summary>
    Private _ESISanadSettingReqs As EntitySet(Of ESISanadSettingReq) = New EntitySet(Of ESISanadSettingReq)(AddressOf Me.attach_ESISanadSettingReqs, AddressOf Me.detach_ESISanadSettingReqs)

    Private _ESISanadSettingSplits As EntitySet(Of ESISanadSettingSplit) = New EntitySet(Of ESISanadSettingSplit)(AddressOf Me.attach_ESISanadSettingSplits, AddressOf Me.detach_ESISanadSettingSplits)

    ''' <summary>
    ''' An EntityRef starts neither loaded nor assigned. Until that changes, the raw
    ''' MW_TariffGroupProjectType key may be set freely.
    ''' </summary>
    Private _MW_TariffGroupProjectType1 As EntityRef(Of MW_TariffGroupProjectType) = New EntityRef(Of MW_TariffGroupProjectType)

    Private _MW_Validation1 As EntityRef(Of MW_Validation) = New EntityRef(Of MW_Validation)

    Private _MW_ESISettingCalcType1 As EntityRef(Of MW_ESISettingCalcType) = New EntityRef(Of MW_ESISettingCalcType)

    Private _MW_ESISettingNextSanadType1 As EntityRef(Of MW_ESISettingNextSanadType) = New EntityRef(Of MW_ESISettingNextSanadType)

    Private _MW_ESISettingPayer1 As EntityRef(Of MW_ESISettingPayer) = New EntityRef(Of MW_ESISettingPayer)

    'Part of code that will be generated automatically.
    Private Sub attach_ESISanadSettingReqs(ByVal entity As ESISanadSettingReq)
        ' This runs when a request is added to the set. Pointing the child's ESISanadSetting1 back
        ' at this object keeps both ends of the link agreeing.
        Me.SendPropertyChanging()
        entity.ESISanadSetting1 = Me
    End Sub

    'Part of code that will be generated automatically.
    Private Sub detach_ESISanadSettingReqs(ByVal entity As ESISanadSettingReq)
        Me.SendPropertyChanging()
        ' This runs when a request leaves the set and clears the child's back-reference.
        entity.ESISanadSetting1 = Nothing
    End Sub

    'Part of code that will be generated automatically.
    Private Sub attach_ESISanadSettingSplits(ByVal entity As ESISanadSettingSplit)
        Me.SendPropertyChanging()
        ' This runs for each split added, including those added through Assign.
        entity.ESISanadSetting1 = Me
    End Sub

    'Part of code that will be generated automatically.
    Private Sub detach_ESISanadSettingSplits(ByVal entity As ESISanadSettingSplit)
        Me.SendPropertyChanging()
        ' This runs for each split removed from the set.
        entity.ESISanadSetting1 = Nothing
    End Sub

End Class
