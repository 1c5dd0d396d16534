' Maps one row of dbo.DefaultMemberCapacity to an object for LINQ to SQL. The row holds a
' database-generated key, five nullable foreign-key columns and two plain values, DefaultCapacity
' and DefaultTaskCount. Each foreign key appears twice: as a raw column property and as an
' association property backed by an EntityRef. The association setter writes the raw key and keeps
' the parent's DefaultMemberCapacities collection in step, while the raw key setter throws once
' its association is loaded or assigned. Every setter acts only on a real change, calling
' SendPropertyChanging before the write and SendPropertyChanged after it.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.DefaultMemberCapacity")> _
Public Class DefaultMemberCapacity
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging
    ''' notification, so listeners learn only that this object is about to change, not which member;
    ''' only PropertyChanged carries the name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Identity value produced by the database; on a new object it stays 0 until an insert reads
    ''' the generated value back.
    ''' </summary>
    Private _ID As Integer
    
    ''' <summary>
    ''' Raw key columns hold the IDs of the parents held in the EntityRef fields below; the
    ''' association setters overwrite these fields directly, bypassing the key property setters and
    ''' their guards.
    ''' </summary>
    Private _MW_MemberDegree As System.Nullable(Of Short)
    
    Private _BI_City As System.Nullable(Of Integer)
    
    Private _MW_MemberCourse As System.Nullable(Of Short)
    
    Private _MW_MemberTask As System.Nullable(Of Short)
    
    Private _MW_ESIType As System.Nullable(Of Short)
    
    Private _DefaultCapacity As System.Nullable(Of Integer)
    
    Private _DefaultTaskCount As System.Nullable(Of Double)
    
    ''' <summary>
    ''' References to the parent rows; once one has a loaded or assigned value, the matching raw key
    ''' property refuses direct changes.
    ''' </summary>
    Private _BI_City1 As EntityRef(Of BI_City)
    
    Private _MW_ESIType1 As EntityRef(Of MW_ESIType)
    
    Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
    
    Private _MW_MemberDegree1 As EntityRef(Of MW_MemberDegree)
    
    Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
    
    ''' <summary>
    ''' Starts every reference empty, with no loaded or assigned value, so the raw key properties
    ''' can be set freely until a parent row is loaded or assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._BI_City1 = New EntityRef(Of BI_City)()
        Me._MW_ESIType1 = New EntityRef(Of MW_ESIType)()
        Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)()
        Me._MW_MemberDegree1 = New EntityRef(Of MW_MemberDegree)()
        Me._MW_MemberTask1 = New EntityRef(Of MW_MemberTask)()
    End Sub
    
    ''' <summary>
    ''' The database generates this key on insert and AutoSync copies it back into _ID; setting it
    ''' by hand still raises the change notifications like any other column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set
            ' Plain Integer comparison, so assigning the value already held raises no events.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Compared with Nullable Equals: Nothing equals Nothing, so clearing an already empty key does
    ''' nothing, while Nothing versus 0 counts as a change.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberDegree", DbType:="SmallInt")>  _
    Public Property MW_MemberDegree() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberDegree
        End Get
        Set
            If (Me._MW_MemberDegree.Equals(value) = false) Then
                ' Once MW_MemberDegree1 holds a loaded or assigned entity, the raw key may not be
                ' changed on its own; change the link through MW_MemberDegree1 instead, which
                ' rewrites this field itself.
                If Me._MW_MemberDegree1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                ' Changing is raised before the write and Changed after it, so a listener can
                ' still read the old value when the first event fires.
                Me.SendPropertyChanging
                Me._MW_MemberDegree = value
                Me.SendPropertyChanged("MW_MemberDegree")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_City", DbType:="Int")>  _
    Public Property BI_City() As System.Nullable(Of Integer)
        Get
            Return Me._BI_City
        End Get
        Set
            If (Me._BI_City.Equals(value) = false) Then
                ' Same guard as the other key setters: with BI_City1 loaded or assigned, a direct
                ' change throws ForeignKeyReferenceAlreadyHasValueException.
                If Me._BI_City1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._BI_City = value
                Me.SendPropertyChanged("BI_City")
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
                ' With MW_MemberCourse1 loaded or assigned, change the course link through that
                ' property rather than this key.
                If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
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
                ' With MW_MemberTask1 loaded or assigned, change the task link through that
                ' property rather than this key.
                If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ESIType", DbType:="SmallInt")>  _
    Public Property MW_ESIType() As System.Nullable(Of Short)
        Get
            Return Me._MW_ESIType
        End Get
        Set
            If (Me._MW_ESIType.Equals(value) = false) Then
                ' With MW_ESIType1 loaded or assigned, change the link through that property
                ' rather than this key.
                If Me._MW_ESIType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_ESIType = value
                Me.SendPropertyChanged("MW_ESIType")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Plain column with no association, so no foreign-key guard applies.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DefaultCapacity", DbType:="Int")>  _
    Public Property DefaultCapacity() As System.Nullable(Of Integer)
        Get
            Return Me._DefaultCapacity
        End Get
        Set
            If (Me._DefaultCapacity.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._DefaultCapacity = value
                Me.SendPropertyChanged("DefaultCapacity")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Float column surfaced as a nullable Double; only a value that Equals the current one skips
    ''' the notifications.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DefaultTaskCount", DbType:="Float")>  _
    Public Property DefaultTaskCount() As System.Nullable(Of Double)
        Get
            Return Me._DefaultTaskCount
        End Get
        Set
            If (Me._DefaultTaskCount.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._DefaultTaskCount = value
                Me.SendPropertyChanged("DefaultTaskCount")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Association to the BI_City parent, matching this row's BI_City column to the parent's ID;
    ''' this side holds the foreign key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_DefaultMemberCapacity", Storage:="_BI_City1", ThisKey:="BI_City", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_City1() As BI_City
        Get
            Return Me._BI_City1.Entity
        End Get
        Set
            Dim previousValue As BI_City = Me._BI_City1.Entity
            ' Proceeds when the entity differs, or when the reference was never loaded or
            ' assigned, so even assigning Nothing to an untouched reference marks it assigned and
            ' from then on locks the raw BI_City key.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_City1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' The reference is cleared before the row leaves the old parent's collection,
                    ' so it no longer points at that parent while that collection changes.
                    Me._BI_City1.Entity = Nothing
                    previousValue.DefaultMemberCapacities.Remove(Me)
                End If
                Me._BI_City1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    ' Example: assigning a BI_City whose ID is 7 adds this row to its
                    ' DefaultMemberCapacities and writes 7 straight into _BI_City; no BI_City
                    ' event is raised, only BI_City1.
                    value.DefaultMemberCapacities.Add(Me)
                    Me._BI_City = value.ID
                Else
                    ' Detaching sets the key to Nothing, not 0, so the column holds NULL.
                    Me._BI_City = CType(Nothing,Integer?)
                End If
                Me.SendPropertyChanged("BI_City1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same pattern as BI_City1 for the MW_ESIType link, with a Short? key copied from value.ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ESIType_DefaultMemberCapacity", Storage:="_MW_ESIType1", ThisKey:="MW_ESIType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_ESIType1() As MW_ESIType
        Get
            Return Me._MW_ESIType1.Entity
        End Get
        Set
            Dim previousValue As MW_ESIType = Me._MW_ESIType1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_ESIType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_ESIType1.Entity = Nothing
                    previousValue.DefaultMemberCapacities.Remove(Me)
                End If
                Me._MW_ESIType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.DefaultMemberCapacities.Add(Me)
                    Me._MW_ESIType = value.ID
                Else
                    Me._MW_ESIType = CType(Nothing,Short?)
                End If
                Me.SendPropertyChanged("MW_ESIType1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same pattern for the MW_MemberCourse link; after the setter, _MW_MemberCourse always equals
    ''' the new entity's ID or Nothing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_DefaultMemberCapacity", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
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
                    previousValue.DefaultMemberCapacities.Remove(Me)
                End If
                Me._MW_MemberCourse1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.DefaultMemberCapacities.Add(Me)
                    Me._MW_MemberCourse = value.ID
                Else
                    Me._MW_MemberCourse = CType(Nothing,Short?)
                End If
                Me.SendPropertyChanged("MW_MemberCourse1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same pattern for the MW_MemberDegree link; this is the route to change the degree once the
    ''' reference is loaded, since the raw key setter then throws.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_DefaultMemberCapacity", Storage:="_MW_MemberDegree1", ThisKey:="MW_MemberDegree", OtherKey:="ID", IsForeignKey:=true)>  _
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
                    previousValue.DefaultMemberCapacities.Remove(Me)
                End If
                Me._MW_MemberDegree1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.DefaultMemberCapacities.Add(Me)
                    Me._MW_MemberDegree = value.ID
                Else
                    Me._MW_MemberDegree = CType(Nothing,Short?)
                End If
                Me.SendPropertyChanged("MW_MemberDegree1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same pattern for the MW_MemberTask link; the old parent loses this row from its
    ''' DefaultMemberCapacities before the new parent gains it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_DefaultMemberCapacity", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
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
                    previousValue.DefaultMemberCapacities.Remove(Me)
                End If
                Me._MW_MemberTask1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.DefaultMemberCapacities.Add(Me)
                    Me._MW_MemberTask = value.ID
                Else
                    Me._MW_MemberTask = CType(Nothing,Short?)
                End If
                Me.SendPropertyChanged("MW_MemberTask1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Overridable so a subclass can extend it; nothing is raised when no handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Builds a new PropertyChangedEventArgs naming the property on each call; with no subscriber
    ''' nothing is allocated.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
