' Maps each row of dbo.SettingFormBaseLimitation to a LINQ to SQL object. It holds an identity
' key, four nullable foreign keys each paired with a parent reference, and plain columns for
' counts, durations, creator and modifier ids and two date strings. Setters skip equal values and
' surround each write with PropertyChanging and PropertyChanged, so a DataContext can track edits.
' Each foreign key and its reference stay in step: reference setters rewrite the key and move the
' row between the parents' SettingFormBaseLimitations collections. Once a reference is loaded or
' assigned, setting its key directly throws, so callers should change such a link through the
' reference.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.SettingFormBaseLimitation")>  _
Public Class SettingFormBaseLimitation
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A single shared instance with an empty property name is passed on every PropertyChanging
    ''' raise, so listeners learn that the row will change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _BaseFormTemplate As System.Nullable(Of Decimal)
    
    Private _LimitionCount As System.Nullable(Of Short)
    
    Private _MW_MemberTask As System.Nullable(Of Short)
    
    Private _MW_MemberDegree As System.Nullable(Of Short)
    
    Private _BI_City As System.Nullable(Of Integer)
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _LimitionCountDuration As System.Nullable(Of Short)
    
    Private _DurationInDay As System.Nullable(Of Short)
    
    ''' <summary>
    ''' These four references hold the parent objects for the BI_City, MW_MemberDegree,
    ''' MW_MemberTask and BaseFormTemplate keys. Each is kept in step with its key by the
    ''' association setters.
    ''' </summary>
    Private _BI_City1 As System.Data.Linq.EntityRef(Of BI_City)
    
    Private _MW_MemberDegree1 As System.Data.Linq.EntityRef(Of MW_MemberDegree)
    
    Private _MW_MemberTask1 As System.Data.Linq.EntityRef(Of MW_MemberTask)
    
    Private _BaseFormTemplate1 As System.Data.Linq.EntityRef(Of BaseFormTemplate)
    
    ''' <summary>
    ''' Each EntityRef starts as the default structure with no entity and HasLoadedOrAssignedValue
    ''' False. Until a reference is assigned or loaded, its key column can be set freely.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._BI_City1 = CType(Nothing,System.Data.Linq.EntityRef(Of BI_City))
        Me._MW_MemberDegree1 = CType(Nothing,System.Data.Linq.EntityRef(Of MW_MemberDegree))
        Me._MW_MemberTask1 = CType(Nothing,System.Data.Linq.EntityRef(Of MW_MemberTask))
        Me._BaseFormTemplate1 = CType(Nothing,System.Data.Linq.EntityRef(Of BaseFormTemplate))
    End Sub
    
    ''' <summary>
    ''' The database fills this identity on insert, and AutoSync.OnInsert copies it back after
    ''' submit, so an unsaved row shows 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Integer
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
    ''' The column is Decimal(36,0), a whole-number type with zero scale, and the field is Decimal
    ''' to match the mapping rather than Integer like the other keys.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BaseFormTemplate", DbType:="Decimal(36,0)")>  _
    Public Property BaseFormTemplate() As System.Nullable(Of Decimal)
        Get
            Return Me._BaseFormTemplate
        End Get
        Set
            If (Me._BaseFormTemplate.Equals(value) = false) Then
                ' Throws if BaseFormTemplate1 has been loaded or assigned, since a raw change here
                ' would contradict the referenced template. Re-assigning the current value is a
                ' no-op and does not throw.
                If Me._BaseFormTemplate1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BaseFormTemplate = value
                Me.SendPropertyChanged("BaseFormTemplate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LimitionCount", DbType:="SmallInt")>  _
    Public Property LimitionCount() As System.Nullable(Of Short)
        Get
            Return Me._LimitionCount
        End Get
        Set
            ' A plain column with no reference, so any Short or Nothing is stored as given, with
            ' no range check.
            If (Me._LimitionCount.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._LimitionCount = value
                Me.SendPropertyChanged("LimitionCount")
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
                ' Same guard as the other keys: after MW_MemberTask1 is loaded or assigned, only
                ' that reference may change this value.
                If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberDegree", DbType:="SmallInt")>  _
    Public Property MW_MemberDegree() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberDegree
        End Get
        Set
            If (Me._MW_MemberDegree.Equals(value) = false) Then
                If Me._MW_MemberDegree1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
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
                ' Once BI_City1 is set or loaded, assigning a different number here throws
                ' ForeignKeyReferenceAlreadyHasValueException rather than changing the city.
                If Me._BI_City1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_City = value
                Me.SendPropertyChanged("BI_City")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            ' Modifier and Creator have no parent reference in this class, so they never throw and
            ' are not tied to any collection.
            If (Me._Modifier.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NChar(10) is a fixed-width column, and SQL Server pads shorter values with spaces. A value
    ''' read back can therefore carry trailing spaces that a freshly assigned string lacks.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set
            ' String.Equals is an exact ordinal comparison, so "abc" and its space-padded form
            ' count as different. Nothing and an empty string also differ, so either assignment
            ' raises both events.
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
    ''' Like DurationInDay below, this column has no reference and no check, so a negative Short or
    ''' Nothing is stored unchanged.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LimitionCountDuration", DbType:="SmallInt")>  _
    Public Property LimitionCountDuration() As System.Nullable(Of Short)
        Get
            Return Me._LimitionCountDuration
        End Get
        Set
            If (Me._LimitionCountDuration.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._LimitionCountDuration = value
                Me.SendPropertyChanged("LimitionCountDuration")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DurationInDay", DbType:="SmallInt")>  _
    Public Property DurationInDay() As System.Nullable(Of Short)
        Get
            Return Me._DurationInDay
        End Get
        Set
            If (Me._DurationInDay.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._DurationInDay = value
                Me.SendPropertyChanged("DurationInDay")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ThisKey and OtherKey link the BI_City column to the city's ID; this row is the child side,
    ''' listed in the city's SettingFormBaseLimitations.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_SettingFormBaseLimitation", Storage:="_BI_City1", ThisKey:="BI_City", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_City1() As BI_City
        Get
            Return Me._BI_City1.Entity
        End Get
        Set
            Dim previousValue As BI_City = Me._BI_City1.Entity
            ' The setter also runs when the value is unchanged but the reference has never been
            ' loaded or assigned. Example: on a new row with BI_City = 4, assigning Nothing here
            ' clears BI_City to null and marks the reference assigned, so setting BI_City
            ' afterwards throws.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_City1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                ' The old city drops this row before the new one adds it, so the row is never in
                ' two cities' collections at once.
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._BI_City1.Entity = Nothing
                    previousValue.SettingFormBaseLimitations.Remove(Me)
                End If
                Me._BI_City1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.SettingFormBaseLimitations.Add(Me)
                    ' The key is written to the field directly, skipping the BI_City setter's
                    ' guard and events. Example: assigning a city whose ID is 9 makes BI_City 9,
                    ' and assigning Nothing sets it to null.
                    Me._BI_City = value.ID
                Else
                    Me._BI_City = CType(Nothing,System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("BI_City1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_SettingFormBaseLimitation", Storage:="_MW_MemberDegree1", ThisKey:="MW_MemberDegree", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberDegree1() As MW_MemberDegree
        Get
            Return Me._MW_MemberDegree1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberDegree = Me._MW_MemberDegree1.Entity
            ' Same steps as BI_City1: detach from the old degree's SettingFormBaseLimitations,
            ' attach to the new one, then copy its ID into MW_MemberDegree or clear it.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MemberDegree1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_MemberDegree1.Entity = Nothing
                    previousValue.SettingFormBaseLimitations.Remove(Me)
                End If
                Me._MW_MemberDegree1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.SettingFormBaseLimitations.Add(Me)
                    Me._MW_MemberDegree = value.ID
                Else
                    Me._MW_MemberDegree = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberDegree1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_SettingFormBaseLimitation", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberTask1() As MW_MemberTask
        Get
            Return Me._MW_MemberTask1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
            ' Runs when the task changes, or on first assignment even if the value is Nothing,
            ' which fixes MW_MemberTask to match.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_MemberTask1.Entity = Nothing
                    previousValue.SettingFormBaseLimitations.Remove(Me)
                End If
                Me._MW_MemberTask1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.SettingFormBaseLimitations.Add(Me)
                    Me._MW_MemberTask = value.ID
                Else
                    Me._MW_MemberTask = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberTask1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseFormTemplate_SettingFormBaseLimitation", Storage:="_BaseFormTemplate1", ThisKey:="BaseFormTemplate", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BaseFormTemplate1() As BaseFormTemplate
        Get
            Return Me._BaseFormTemplate1.Entity
        End Get
        Set
            Dim previousValue As BaseFormTemplate = Me._BaseFormTemplate1.Entity
            ' Keeps BaseFormTemplate in step with the referenced template: assigning a template
            ' whose ID is 12 makes BaseFormTemplate 12, and Nothing clears it to null.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BaseFormTemplate1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._BaseFormTemplate1.Entity = Nothing
                    previousValue.SettingFormBaseLimitations.Remove(Me)
                End If
                Me._BaseFormTemplate1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.SettingFormBaseLimitations.Add(Me)
                    Me._BaseFormTemplate = value.ID
                Else
                    Me._BaseFormTemplate = CType(Nothing,System.Nullable(Of Decimal))
                End If
                ' Only BaseFormTemplate1 is announced here, although the BaseFormTemplate key
                ' changed too.
                Me.SendPropertyChanged("BaseFormTemplate1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raised before each write so a listener can capture the row's old state; it is skipped when
    ''' no handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Raised after the write with the changed property's name, so listeners can tell which value
    ''' moved, unlike the changing event.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
