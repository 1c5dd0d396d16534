' Maps two database tables to LINQ to SQL entity classes: GasConstParamValue for
' dbo.GasConstParamValue and GasTariff for dbo.GasTariff. Every mapped property setter follows one
' pattern: compare with the stored value, raise PropertyChanging, store, then raise
' PropertyChanged with the property name, so a DataContext can track changes. Each foreign key is
' held twice, once as a scalar column and once as an EntityRef. Assigning the reference property
' rewrites the scalar and moves the entity between the parents' collections, and writing the
' scalar directly throws once the reference has been loaded or assigned. GasTariff's child
' EntitySets are built with attach and detach callbacks that set the back reference on each added
' or removed child.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Runtime.CompilerServices


''' <summary>
''' Entity for dbo.GasConstParamValue, holding three required and two optional Float values plus a
''' required link to a GasCourse row.
''' </summary>
<Table(Name:="dbo.GasConstParamValue")> _
Public Class GasConstParamValue
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One instance is shared by every PropertyChanging event of this class, so raising it
    ''' allocates nothing; the event carries an empty property name, so handlers cannot tell which
    ''' member is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _ParamE As Double

    Private _ParamF As Double

    Private _ParamG As Double

    Private _Gama As System.Nullable(Of Double)

    Private _GasCourse As Integer

    Private _ParamM As System.Nullable(Of Double)

    ''' <summary>
    ''' Holds the GasCourse entity, loaded lazily or assigned, paired with the scalar key
    ''' _GasCourse; the GasCourse1 setter keeps the two in step.
    ''' </summary>
    Private _GasCourse1 As EntityRef(Of GasCourse)

    Public Sub New()
        MyBase.New()
        ' EntityRef is a structure, so this gives its default state, with nothing loaded or
        ' assigned and HasLoadedOrAssignedValue False.
        Me._GasCourse1 = CType(Nothing, EntityRef(Of GasCourse))
    End Sub

    ''' <summary>
    ''' Identity primary key filled in by the database; AutoSync OnInsert copies the generated value
    ''' back into _ID after an insert, so a new object reads 0 until it is submitted.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' An equal value raises no events, so reassigning the current number leaves the entity
            ' unmodified.
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_ParamE", DbType:="Float NOT NULL")> _
    Public Property ParamE() As Double
        Get
            Return Me._ParamE
        End Get
        Set(ByVal value As Double)
            ' Double comparison uses =, so NaN never equals itself; assigning NaN raises both
            ' events every time, even when the field already holds NaN.
            If ((Me._ParamE = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ParamE = value
                Me.SendPropertyChanged("ParamE")
            End If
        End Set
    End Property

    <Column(Storage:="_ParamF", DbType:="Float NOT NULL")> _
    Public Property ParamF() As Double
        Get
            Return Me._ParamF
        End Get
        Set(ByVal value As Double)
            If ((Me._ParamF = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ParamF = value
                Me.SendPropertyChanged("ParamF")
            End If
        End Set
    End Property

    <Column(Storage:="_ParamG", DbType:="Float NOT NULL")> _
    Public Property ParamG() As Double
        Get
            Return Me._ParamG
        End Get
        Set(ByVal value As Double)
            If ((Me._ParamG = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ParamG = value
                Me.SendPropertyChanged("ParamG")
            End If
        End Set
    End Property

    <Column(Storage:="_Gama", DbType:="Float")> _
    Public Property Gama() As System.Nullable(Of Double)
        Get
            Return Me._Gama
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            ' Nullable Equals treats two empty values as equal, so clearing an already empty Gama
            ' raises nothing, while 1.5 against Nothing counts as a change.
            If (Me._Gama.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Gama = value
                Me.SendPropertyChanged("Gama")
            End If
        End Set
    End Property

    <Column(Storage:="_GasCourse", DbType:="Int NOT NULL")> _
    Public Property GasCourse() As Integer
        Get
            Return Me._GasCourse
        End Get
        Set(ByVal value As Integer)
            If ((Me._GasCourse = value) _
                        = False) Then
                ' Once the GasCourse1 reference has been loaded or assigned, changing the raw key
                ' throws ForeignKeyReferenceAlreadyHasValueException; after that point the link
                ' must be changed through GasCourse1.
                If Me._GasCourse1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._GasCourse = value
                Me.SendPropertyChanged("GasCourse")
            End If
        End Set
    End Property

    <Column(Storage:="_ParamM", DbType:="Float")> _
    Public Property ParamM() As System.Nullable(Of Double)
        Get
            Return Me._ParamM
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._ParamM.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ParamM = value
                Me.SendPropertyChanged("ParamM")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Foreign key side of the link: ThisKey GasCourse matches GasCourse.ID, and the parent lists
    ''' this row in its GasConstParamValues collection.
    ''' </summary>
    <Association(Name:="GasCourse_GasConstParamValue", Storage:="_GasCourse1", ThisKey:="GasCourse", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property GasCourse1() As GasCourse
        Get
            Return Me._GasCourse1.Entity
        End Get
        Set(ByVal value As GasCourse)
            Dim previousValue As GasCourse = Me._GasCourse1.Entity
            ' Runs when the entity differs, or when nothing has been loaded or assigned yet, so
            ' even assigning Nothing to a fresh object goes through and marks the reference as
            ' assigned.
            If ((Object.Equals(previousValue, value) _
                        = False) _
                        OrElse (Me._GasCourse1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before the old parent's collection is touched, so
                    ' if that removal re-enters this setter with Nothing, the previous and new
                    ' values are both Nothing and the call does nothing.
                    Me._GasCourse1.Entity = Nothing
                    previousValue.GasConstParamValues.Remove(Me)
                End If
                ' The reference is set before Add, so a re-entrant call from the parent's
                ' collection finds the same entity already assigned and stops at the equality
                ' check.
                Me._GasCourse1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasConstParamValues.Add(Me)
                    ' Writes the field directly rather than through the GasCourse property, whose
                    ' setter would throw now that the reference is assigned.
                    Me._GasCourse = value.ID
                Else
                    ' Nothing converted to Integer is 0, so detaching leaves key 0 rather than a
                    ' NULL column.
                    Me._GasCourse = Nothing
                End If
                Me.SendPropertyChanged("GasCourse1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the backing delegate that VB creates for the event; it is
        ' Nothing while no handler is attached, and then nothing is raised.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' Unlike PropertyChanging, each call allocates new arguments that carry the property
            ' name.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Entity for dbo.GasTariff: a module capacity, a metraj range, a floor range, three integer
''' values, audit fields, three lookup links and four child collections. The setters accept any
''' numbers and do not check that a From value is not above its End value.
''' </summary>
<Table(Name:="dbo.GasTariff")> _
Public Class GasTariff
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _ModuleCapacity As Double

    Private _BI_GasModuleType As Short

    Private _FromMetraj As Double

    Private _EndMetraj As Double

    Private _FromFloor As Integer

    Private _EndFloor As Integer

    Private _StepOneValue As Integer

    Private _StepTwoValue As Integer

    Private _ExtraValue As Integer

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As Integer

    Private _CreatedDate As String

    Private _EffectiveDate As String

    Private _BI_City As System.Nullable(Of Integer)

    Private _MW_GasTariffType As System.Nullable(Of Short)

    ''' <summary>
    ''' The four EntitySets are built in the constructor with callbacks, so adding a child to one of
    ''' them sets that child's back reference to this tariff.
    ''' </summary>
    Private _UserApplicationGasModules As EntitySet(Of UserApplicationGasModule)

    Private _GasModuleLogs As EntitySet(Of GasModuleLog)

    Private _GasModules As EntitySet(Of GasModule)

    ''' <summary>
    ''' Declares the same OtherKey, GasTariff, as _GasModules, but its callbacks set GasTariff2 on
    ''' the child instead of GasTariff1.
    ''' </summary>
    Private _GasModules1 As EntitySet(Of GasModule)

    Private _BI_City1 As EntityRef(Of BI_City)

    Private _BI_GasModuleType1 As EntityRef(Of BI_GasModuleType)

    Private _MW_GasTariffType1 As EntityRef(Of MW_GasTariffType)

    Public Sub New()
        MyBase.New()
        ' The first delegate runs when an entity is added to the set and the second when one is
        ' removed; these callbacks are how the collection side updates the child side.
        Me._UserApplicationGasModules = New EntitySet(Of UserApplicationGasModule)(AddressOf Me.attach_UserApplicationGasModules, AddressOf Me.detach_UserApplicationGasModules)
        Me._GasModuleLogs = New EntitySet(Of GasModuleLog)(AddressOf Me.attach_GasModuleLogs, AddressOf Me.detach_GasModuleLogs)
        Me._GasModules = New EntitySet(Of GasModule)(AddressOf Me.attach_GasModules, AddressOf Me.detach_GasModules)
        Me._GasModules1 = New EntitySet(Of GasModule)(AddressOf Me.attach_GasModules1, AddressOf Me.detach_GasModules1)
        ' These three start in the default EntityRef state, empty and not loaded, just as in
        ' GasConstParamValue.
        Me._BI_City1 = CType(Nothing, EntityRef(Of BI_City))
        Me._BI_GasModuleType1 = CType(Nothing, EntityRef(Of BI_GasModuleType))
        Me._MW_GasTariffType1 = CType(Nothing, EntityRef(Of MW_GasTariffType))
    End Sub

    ''' <summary>
    ''' Identity key of type Decimal(36,0), synced back after insert like the ID in
    ''' GasConstParamValue.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_ModuleCapacity", DbType:="Float NOT NULL")> _
    Public Property ModuleCapacity() As Double
        Get
            Return Me._ModuleCapacity
        End Get
        Set(ByVal value As Double)
            If ((Me._ModuleCapacity = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ModuleCapacity = value
                Me.SendPropertyChanged("ModuleCapacity")
            End If
        End Set
    End Property

    <Column(Storage:="_BI_GasModuleType", DbType:="SmallInt NOT NULL")> _
    Public Property BI_GasModuleType() As Short
        Get
            Return Me._BI_GasModuleType
        End Get
        Set(ByVal value As Short)
            If ((Me._BI_GasModuleType = value) _
                        = False) Then
                ' Required SmallInt key: if BI_GasModuleType1 is already loaded or assigned,
                ' assigning a different number throws instead of changing the link.
                If Me._BI_GasModuleType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._BI_GasModuleType = value
                Me.SendPropertyChanged("BI_GasModuleType")
            End If
        End Set
    End Property

    <Column(Storage:="_FromMetraj", DbType:="Float NOT NULL")> _
    Public Property FromMetraj() As Double
        Get
            Return Me._FromMetraj
        End Get
        Set(ByVal value As Double)
            If ((Me._FromMetraj = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._FromMetraj = value
                Me.SendPropertyChanged("FromMetraj")
            End If
        End Set
    End Property

    <Column(Storage:="_EndMetraj", DbType:="Float NOT NULL")> _
    Public Property EndMetraj() As Double
        Get
            Return Me._EndMetraj
        End Get
        Set(ByVal value As Double)
            If ((Me._EndMetraj = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._EndMetraj = value
                Me.SendPropertyChanged("EndMetraj")
            End If
        End Set
    End Property

    <Column(Storage:="_FromFloor", DbType:="Int NOT NULL")> _
    Public Property FromFloor() As Integer
        Get
            Return Me._FromFloor
        End Get
        Set(ByVal value As Integer)
            If ((Me._FromFloor = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._FromFloor = value
                Me.SendPropertyChanged("FromFloor")
            End If
        End Set
    End Property

    <Column(Storage:="_EndFloor", DbType:="Int NOT NULL")> _
    Public Property EndFloor() As Integer
        Get
            Return Me._EndFloor
        End Get
        Set(ByVal value As Integer)
            If ((Me._EndFloor = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._EndFloor = value
                Me.SendPropertyChanged("EndFloor")
            End If
        End Set
    End Property

    <Column(Storage:="_StepOneValue", DbType:="Int NOT NULL")> _
    Public Property StepOneValue() As Integer
        Get
            Return Me._StepOneValue
        End Get
        Set(ByVal value As Integer)
            If ((Me._StepOneValue = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._StepOneValue = value
                Me.SendPropertyChanged("StepOneValue")
            End If
        End Set
    End Property

    <Column(Storage:="_StepTwoValue", DbType:="Int NOT NULL")> _
    Public Property StepTwoValue() As Integer
        Get
            Return Me._StepTwoValue
        End Get
        Set(ByVal value As Integer)
            If ((Me._StepTwoValue = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._StepTwoValue = value
                Me.SendPropertyChanged("StepTwoValue")
            End If
        End Set
    End Property

    <Column(Storage:="_ExtraValue", DbType:="Int NOT NULL")> _
    Public Property ExtraValue() As Integer
        Get
            Return Me._ExtraValue
        End Get
        Set(ByVal value As Integer)
            If ((Me._ExtraValue = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ExtraValue = value
                Me.SendPropertyChanged("ExtraValue")
            End If
        End Set
    End Property

    <Column(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is fixed-length, so SQL Server pads shorter strings with spaces; after a reload
    ''' "abc" comes back as "abc" followed by seven spaces.
    ''' </summary>
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals treats two Nothing values as equal and compares ordinally
            ' with case, so a padded value read back and an unpadded one assigned count as
            ' different and raise events.
            If (String.Equals(Me._ModifiedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_Creator", DbType:="Int NOT NULL")> _
    Public Property Creator() As Integer
        Get
            Return Me._Creator
        End Get
        Set(ByVal value As Integer)
            If ((Me._Creator = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull False means LINQ to SQL expects a value here; the setter still stores Nothing
    ''' without complaint.
    ''' </summary>
    <Column(Storage:="_CreatedDate", DbType:="NChar(10) NOT NULL", CanBeNull:=False)> _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_EffectiveDate", DbType:="NChar(10) NOT NULL", CanBeNull:=False)> _
    Public Property EffectiveDate() As String
        Get
            Return Me._EffectiveDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._EffectiveDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._EffectiveDate = value
                Me.SendPropertyChanged("EffectiveDate")
            End If
        End Set
    End Property

    <Column(Storage:="_BI_City", DbType:="Int")> _
    Public Property BI_City() As System.Nullable(Of Integer)
        Get
            Return Me._BI_City
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable key: as with the other foreign keys, a change is refused once BI_City1 has
            ' been loaded or assigned.
            If (Me._BI_City.Equals(value) = False) Then
                If Me._BI_City1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._BI_City = value
                Me.SendPropertyChanged("BI_City")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_GasTariffType", DbType:="SmallInt")> _
    Public Property MW_GasTariffType() As System.Nullable(Of Short)
        Get
            Return Me._MW_GasTariffType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_GasTariffType.Equals(value) = False) Then
                If Me._MW_GasTariffType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_GasTariffType = value
                Me.SendPropertyChanged("MW_GasTariffType")
            End If
        End Set
    End Property

    <Association(Name:="GasTariff_UserApplicationGasModule", Storage:="_UserApplicationGasModules", ThisKey:="ID", OtherKey:="GasTariff")> _
    Public Property UserApplicationGasModules() As EntitySet(Of UserApplicationGasModule)
        Get
            Return Me._UserApplicationGasModules
        End Get
        Set(ByVal value As EntitySet(Of UserApplicationGasModule))
            ' Assign replaces the contents of the existing set instead of swapping the instance,
            ' so the attach and detach callbacks stay wired; each item removed or added passes
            ' through them.
            Me._UserApplicationGasModules.Assign(value)
        End Set
    End Property

    <Association(Name:="GasTariff_GasModuleLog", Storage:="_GasModuleLogs", ThisKey:="ID", OtherKey:="GasTariff")> _
    Public Property GasModuleLogs() As EntitySet(Of GasModuleLog)
        Get
            Return Me._GasModuleLogs
        End Get
        Set(ByVal value As EntitySet(Of GasModuleLog))
            Me._GasModuleLogs.Assign(value)
        End Set
    End Property

    <Association(Name:="GasTariff_GasModule", Storage:="_GasModules", ThisKey:="ID", OtherKey:="GasTariff")> _
    Public Property GasModules() As EntitySet(Of GasModule)
        Get
            Return Me._GasModules
        End Get
        Set(ByVal value As EntitySet(Of GasModule))
            Me._GasModules.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Second GasModule collection, declared with the same keys as GasModules; items added here get
    ''' their GasTariff2 reference set.
    ''' </summary>
    <Association(Name:="GasTariff_GasModule1", Storage:="_GasModules1", ThisKey:="ID", OtherKey:="GasTariff")> _
    Public Property GasModules1() As EntitySet(Of GasModule)
        Get
            Return Me._GasModules1
        End Get
        Set(ByVal value As EntitySet(Of GasModule))
            Me._GasModules1.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_City_GasTariff", Storage:="_BI_City1", ThisKey:="BI_City", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_City1() As BI_City
        Get
            Return Me._BI_City1.Entity
        End Get
        Set(ByVal value As BI_City)
            Dim previousValue As BI_City = Me._BI_City1.Entity
            ' Same re-entrancy rules as GasCourse1 in GasConstParamValue: the entity is cleared
            ' before the old parent's GasTariffs.Remove, and set before the new parent's Add.
            If ((Object.Equals(previousValue, value) _
                        = False) _
                        OrElse (Me._BI_City1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_City1.Entity = Nothing
                    previousValue.GasTariffs.Remove(Me)
                End If
                Me._BI_City1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasTariffs.Add(Me)
                    ' The key is copied from the city's ID straight into the field, bypassing the
                    ' BI_City setter, which would throw because the reference is now assigned.
                    Me._BI_City = value.ID
                Else
                    ' Nothing assigned to Nullable(Of Integer) leaves it without a value, so a
                    ' detached tariff stores NULL in BI_City.
                    Me._BI_City = Nothing
                End If
                Me.SendPropertyChanged("BI_City1")
            End If
        End Set
    End Property

    <Association(Name:="BI_GasModuleType_GasTariff", Storage:="_BI_GasModuleType1", ThisKey:="BI_GasModuleType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_GasModuleType1() As BI_GasModuleType
        Get
            Return Me._BI_GasModuleType1.Entity
        End Get
        Set(ByVal value As BI_GasModuleType)
            Dim previousValue As BI_GasModuleType = Me._BI_GasModuleType1.Entity
            If ((Object.Equals(previousValue, value) _
                        = False) _
                        OrElse (Me._BI_GasModuleType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_GasModuleType1.Entity = Nothing
                    previousValue.GasTariffs.Remove(Me)
                End If
                Me._BI_GasModuleType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasTariffs.Add(Me)
                    Me._BI_GasModuleType = value.ID
                Else
                    ' BI_GasModuleType is a plain Short, so Nothing becomes 0; detaching writes
                    ' key 0 instead of NULL.
                    Me._BI_GasModuleType = Nothing
                End If
                Me.SendPropertyChanged("BI_GasModuleType1")
            End If
        End Set
    End Property

    <Association(Name:="MW_GasTariffType_GasTariff", Storage:="_MW_GasTariffType1", ThisKey:="MW_GasTariffType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_GasTariffType1() As MW_GasTariffType
        Get
            Return Me._MW_GasTariffType1.Entity
        End Get
        Set(ByVal value As MW_GasTariffType)
            Dim previousValue As MW_GasTariffType = Me._MW_GasTariffType1.Entity
            If ((Object.Equals(previousValue, value) _
                        = False) _
                        OrElse (Me._MW_GasTariffType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_GasTariffType1.Entity = Nothing
                    previousValue.GasTariffs.Remove(Me)
                End If
                Me._MW_GasTariffType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasTariffs.Add(Me)
                    Me._MW_GasTariffType = value.ID
                Else
                    ' Nullable(Of Short) takes Nothing as no value, so the column becomes NULL.
                    Me._MW_GasTariffType = Nothing
                End If
                Me.SendPropertyChanged("MW_GasTariffType1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Public field with no Column attribute, so LINQ to SQL neither loads nor saves it. It raises
    ''' no change events, and its value is lost whenever the tariff is read again from the database.
    ''' </summary>
    Public Extra_TotalValue As Integer


    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' Fires with the shared empty arguments and only when at least one handler is attached.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Raises PropertyChanging on the tariff first, then points the added child's GasTariff1 at
    ''' this tariff; no PropertyChanged follows for the collection.
    ''' </summary>
    Private Sub attach_UserApplicationGasModules(ByVal entity As UserApplicationGasModule)
        Me.SendPropertyChanging()
        entity.GasTariff1 = Me
    End Sub

    ''' <summary>
    ''' Clears the removed child's GasTariff1 reference; what that does to the child's key depends
    ''' on the child's own setter.
    ''' </summary>
    Private Sub detach_UserApplicationGasModules(ByVal entity As UserApplicationGasModule)
        Me.SendPropertyChanging()
        entity.GasTariff1 = Nothing
    End Sub

    Private Sub attach_GasModuleLogs(ByVal entity As GasModuleLog)
        Me.SendPropertyChanging()
        entity.GasTariff1 = Me
    End Sub

    Private Sub detach_GasModuleLogs(ByVal entity As GasModuleLog)
        Me.SendPropertyChanging()
        entity.GasTariff1 = Nothing
    End Sub

    Private Sub attach_GasModules(ByVal entity As GasModule)
        Me.SendPropertyChanging()
        entity.GasTariff1 = Me
    End Sub

    Private Sub detach_GasModules(ByVal entity As GasModule)
        Me.SendPropertyChanging()
        entity.GasTariff1 = Nothing
    End Sub

    ''' <summary>
    ''' Callbacks for GasModules1 set GasTariff2 rather than GasTariff1, which is what keeps the two
    ''' GasModule collections apart on the child side.
    ''' </summary>
    Private Sub attach_GasModules1(ByVal entity As GasModule)
        Me.SendPropertyChanging()
        entity.GasTariff2 = Me
    End Sub

    ''' <summary>
    ''' Clears only GasTariff2, leaving any GasTariff1 link on the same GasModule unchanged.
    ''' </summary>
    Private Sub detach_GasModules1(ByVal entity As GasModule)
        Me.SendPropertyChanging()
        entity.GasTariff2 = Nothing
    End Sub
End Class
