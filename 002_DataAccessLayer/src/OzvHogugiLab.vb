' Maps rows of the dbo.OzvHogugiLab table to objects through LINQ to SQL attributes, so a
' DataContext can load, track and save them. Every column setter ignores unchanged values and
' wraps each real change in PropertyChanging and PropertyChanged events, which is how the change
' tracker learns what to update. Three key columns (MemberCore, MW_OzvHogugiLabType, Kind) each
' pair with an EntityRef navigation property; the navigation setters write the key themselves and
' keep the parent's OzvHogugiLabs collection in step. Once a navigation has been loaded or
' assigned, its raw key can no longer be set, so relationships must be changed through the
' navigation. Child MemberCoreProperty rows hang off ID through an EntitySet whose attach and
' detach callbacks set each child's back-reference.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel
<Table(Name:="dbo.OzvHogugiLab")>
Partial Public Class OzvHogugiLab
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance serves every PropertyChanging event on all objects of this class, so no
    ''' allocation happens per change; the empty name tells listeners only that something on the
    ''' object is about to change, not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Filled by the database identity on insert; see the ID column mapping.
    ''' </summary>
    Private _ID As Decimal

    ''' <summary>
    ''' Holds the same key that _MemberCore1 refers to; the MemberCore and MemberCore1 setters keep
    ''' the two consistent.
    ''' </summary>
    Private _MemberCore As Decimal

    Private _MW_OzvHogugiLabType As Byte

    Private _Kind As Byte

    Private _MelliCode As String

    Private _Name As String

    Private _Semat As Byte

    Private _Madrak As Byte

    Private _Parvane As String

    Private _Paye As System.Nullable(Of Double)

    Private _MadrakMortabet As Byte

    Private _MadrakGheyreMortabet As Byte

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _MW_Validation As System.Nullable(Of Short)

    Private _UnValidDate As String

    Private _UnValidUserFullName As String

    ''' <summary>
    ''' Child rows whose OzvHogugiLab column equals this row's ID, per the association on
    ''' MemberCoreProperties.
    ''' </summary>
    Private _MemberCoreProperties As EntitySet(Of MemberCoreProperty)

    ''' <summary>
    ''' Navigation holder for the MW_OzvHogugiLabType key; the trailing 1 separates it from the
    ''' scalar key field of the same name.
    ''' </summary>
    Private _MW_OzvHogugiLabType1 As EntityRef(Of MW_OzvHogugiLabType)

    Private _OzvHogugiLabKind As EntityRef(Of OzvHogugiLabKind)

    Private _MemberCore1 As EntityRef(Of MemberCore)

    Public Sub New()
        MyBase.New()
        ' The EntitySet is given this object's attach and detach callbacks, so every add or remove
        ' on the collection also fixes the child's back-reference.
        Me._MemberCoreProperties = New EntitySet(Of MemberCoreProperty)(AddressOf Me.attach_MemberCoreProperties, AddressOf Me.detach_MemberCoreProperties)
        ' CType(Nothing, ...) yields a default EntityRef with no entity and
        ' HasLoadedOrAssignedValue False, which lets the key setters run until a reference is
        ' loaded or assigned.
        Me._MW_OzvHogugiLabType1 = CType(Nothing, EntityRef(Of MW_OzvHogugiLabType))
        Me._OzvHogugiLabKind = CType(Nothing, EntityRef(Of OzvHogugiLabKind))
        Me._MemberCore1 = CType(Nothing, EntityRef(Of MemberCore))
    End Sub

    ''' <summary>
    ''' IsDbGenerated means the value held here is not sent on insert; AutoSync.OnInsert reads the
    ''' new identity back into _ID after the insert is submitted.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Comparing first means reassigning the current value raises no events, so the row is
            ' not marked as changed.
            If ((Me._ID = value) _
                        = False) Then
                ' Changing is raised before the field is written so a tracker can capture the
                ' original value.
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0) NOT NULL")>
    Public Property MemberCore() As Decimal
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As Decimal)
            If ((Me._MemberCore = value) _
                        = False) Then
                ' If MemberCore1 is already loaded or assigned, writing the raw key would leave
                ' the reference pointing at a different row than the key, so this throws; change
                ' MemberCore1 instead. Example: with MemberCore1 loaded as the row with ID 7,
                ' setting MemberCore to 8 throws, while setting it to 7 does nothing because the
                ' equality test stops it first.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_OzvHogugiLabType", DbType:="TinyInt NOT NULL")>
    Public Property MW_OzvHogugiLabType() As Byte
        Get
            Return Me._MW_OzvHogugiLabType
        End Get
        Set(ByVal value As Byte)
            If ((Me._MW_OzvHogugiLabType = value) _
                        = False) Then
                ' Same guard as MemberCore: once MW_OzvHogugiLabType1 is loaded or assigned, only
                ' that navigation may change this key.
                If Me._MW_OzvHogugiLabType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_OzvHogugiLabType = value
                Me.SendPropertyChanged("MW_OzvHogugiLabType")
            End If
        End Set
    End Property

    <Column(Storage:="_Kind", DbType:="TinyInt NOT NULL")>
    Public Property Kind() As Byte
        Get
            Return Me._Kind
        End Get
        Set(ByVal value As Byte)
            If ((Me._Kind = value) _
                        = False) Then
                ' The Kind key is guarded by the OzvHogugiLabKind reference, not by a field named
                ' after Kind.
                If Me._OzvHogugiLabKind.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._Kind = value
                Me.SendPropertyChanged("Kind")
            End If
        End Set
    End Property

    <Column(Storage:="_MelliCode", DbType:="Char(10) NOT NULL", CanBeNull:=False)>
    Public Property MelliCode() As String
        Get
            Return Me._MelliCode
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side, so Nothing replacing
            ' Nothing raises no events.
            If (String.Equals(Me._MelliCode, value) = False) Then
                Me.SendPropertyChanging()
                Me._MelliCode = value
                Me.SendPropertyChanged("MelliCode")
            End If
        End Set
    End Property

    <Column(Storage:="_Name", DbType:="NVarChar(250) NOT NULL", CanBeNull:=False)>
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Name, value) = False) Then
                Me.SendPropertyChanging()
                Me._Name = value
                Me.SendPropertyChanged("Name")
            End If
        End Set
    End Property

    <Column(Storage:="_Semat", DbType:="TinyInt NOT NULL")>
    Public Property Semat() As Byte
        Get
            Return Me._Semat
        End Get
        Set(ByVal value As Byte)
            If ((Me._Semat = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Semat = value
                Me.SendPropertyChanged("Semat")
            End If
        End Set
    End Property

    <Column(Storage:="_Madrak", DbType:="TinyInt NOT NULL")>
    Public Property Madrak() As Byte
        Get
            Return Me._Madrak
        End Get
        Set(ByVal value As Byte)
            If ((Me._Madrak = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Madrak = value
                Me.SendPropertyChanged("Madrak")
            End If
        End Set
    End Property

    <Column(Storage:="_Parvane", DbType:="VarChar(20)")>
    Public Property Parvane() As String
        Get
            Return Me._Parvane
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Parvane, value) = False) Then
                Me.SendPropertyChanging()
                Me._Parvane = value
                Me.SendPropertyChanged("Parvane")
            End If
        End Set
    End Property

    <Column(Storage:="_Paye", DbType:="Float")>
    Public Property Paye() As System.Nullable(Of Double)
        Get
            Return Me._Paye
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            ' Nullable Equals treats two empty values as equal and an empty value as different
            ' from any number, so Nothing to 0.0 counts as a change.
            If (Me._Paye.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Paye = value
                Me.SendPropertyChanged("Paye")
            End If
        End Set
    End Property

    <Column(Storage:="_MadrakMortabet", DbType:="TinyInt NOT NULL")>
    Public Property MadrakMortabet() As Byte
        Get
            Return Me._MadrakMortabet
        End Get
        Set(ByVal value As Byte)
            If ((Me._MadrakMortabet = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._MadrakMortabet = value
                Me.SendPropertyChanged("MadrakMortabet")
            End If
        End Set
    End Property

    <Column(Storage:="_MadrakGheyreMortabet", DbType:="TinyInt NOT NULL")>
    Public Property MadrakGheyreMortabet() As Byte
        Get
            Return Me._MadrakGheyreMortabet
        End Get
        Set(ByVal value As Byte)
            If ((Me._MadrakGheyreMortabet = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._MadrakGheyreMortabet = value
                Me.SendPropertyChanged("MadrakGheyreMortabet")
            End If
        End Set
    End Property

    <Column(Storage:="_Modifier", DbType:="Int")>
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
    ''' Dates are kept as fixed-length text columns; no parsing or validation happens in this class.
    ''' </summary>
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ModifiedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_Creator", DbType:="Int")>
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Creator.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    <Column(Storage:="_CreatedDate", DbType:="NChar(10)")>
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

    <Column(Storage:="_MW_Validation", DbType:="SmallInt")>
    Public Property MW_Validation() As System.Nullable(Of Short)
        Get
            Return Me._MW_Validation
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_Validation.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MW_Validation = value
                Me.SendPropertyChanged("MW_Validation")
            End If
        End Set
    End Property

    <Column(Storage:="_UnValidDate", DbType:="NVarChar(2500)")>
    Public Property UnValidDate() As String
        Get
            Return Me._UnValidDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UnValidDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._UnValidDate = value
                Me.SendPropertyChanged("UnValidDate")
            End If
        End Set
    End Property

    <Column(Storage:="_UnValidUserFullName", DbType:="NVarChar(2500)")>
    Public Property UnValidUserFullName() As String
        Get
            Return Me._UnValidUserFullName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UnValidUserFullName, value) = False) Then
                Me.SendPropertyChanging()
                Me._UnValidUserFullName = value
                Me.SendPropertyChanged("UnValidUserFullName")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Assign replaces the contents of the existing EntitySet rather than the set object, so the
    ''' attach and detach callbacks run for the items added and removed.
    ''' </summary>
    <Association(Name:="OzvHogugiLab_MemberCoreProperty", Storage:="_MemberCoreProperties", ThisKey:="ID", OtherKey:="OzvHogugiLab")>
    Public Property MemberCoreProperties() As EntitySet(Of MemberCoreProperty)
        Get
            Return Me._MemberCoreProperties
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreProperty))
            Me._MemberCoreProperties.Assign(value)
        End Set
    End Property


    ''' <summary>
    ''' Setting this moves the row between parents: it leaves the old type's OzvHogugiLabs, joins
    ''' the new one's, and copies the new ID into the scalar key.
    ''' </summary>
    <Association(Name:="MW_OzvHogugiLabType_OzvHogugiLab", Storage:="_MW_OzvHogugiLabType1", ThisKey:="MW_OzvHogugiLabType", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_OzvHogugiLabType1() As MW_OzvHogugiLabType
        Get
            Return Me._MW_OzvHogugiLabType1.Entity
        End Get
        Set(ByVal value As MW_OzvHogugiLabType)
            Dim previousValue As MW_OzvHogugiLabType = Me._MW_OzvHogugiLabType1.Entity
            ' The OrElse branch lets a first assignment go through even when it equals the current
            ' entity, for example Nothing on a reference that was never loaded, so the reference
            ' becomes marked as assigned.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_OzvHogugiLabType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    ' Entity is cleared before the removal so that, if removing from the old
                    ' parent's collection calls back into this setter, the equality test finds
                    ' Nothing on both sides and stops there.
                    Me._MW_OzvHogugiLabType1.Entity = Nothing
                    previousValue.OzvHogugiLabs.Remove(Me)
                End If
                ' Likewise, Entity is set before Add so a call back from the new parent's
                ' collection sees the value already in place.
                Me._MW_OzvHogugiLabType1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.OzvHogugiLabs.Add(Me)
                    ' The key is written to the field directly, skipping the scalar setter's guard
                    ' and events. Example: assigning a type whose ID is 3 sets
                    ' _MW_OzvHogugiLabType to 3.
                    Me._MW_OzvHogugiLabType = value.ID
                Else
                    ' With no parent the key becomes 0, since the Byte column cannot hold Nothing.
                    Me._MW_OzvHogugiLabType = 0
                End If
                Me.SendPropertyChanged("MW_OzvHogugiLabType1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same steps as MW_OzvHogugiLabType1, applied to the Kind key and the OzvHogugiLabKind parent.
    ''' </summary>
    <Association(Name:="OzvHogugiLabKind_OzvHogugiLab", Storage:="_OzvHogugiLabKind", ThisKey:="Kind", OtherKey:="ID", IsForeignKey:=True)>
    Public Property OzvHogugiLabKind() As OzvHogugiLabKind
        Get
            Return Me._OzvHogugiLabKind.Entity
        End Get
        Set(ByVal value As OzvHogugiLabKind)
            Dim previousValue As OzvHogugiLabKind = Me._OzvHogugiLabKind.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._OzvHogugiLabKind.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._OzvHogugiLabKind.Entity = Nothing
                    previousValue.OzvHogugiLabs.Remove(Me)
                End If
                Me._OzvHogugiLabKind.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.OzvHogugiLabs.Add(Me)
                    ' Kind takes the parent's ID, so choosing a kind with ID 2 stores 2 in _Kind.
                    Me._Kind = value.ID
                Else
                    Me._Kind = 0
                End If
                Me.SendPropertyChanged("OzvHogugiLabKind")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same steps again for the MemberCore key and its MemberCore parent.
    ''' </summary>
    <Association(Name:="MemberCore_OzvHogugiLab", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.OzvHogugiLabs.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.OzvHogugiLabs.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    ' Nothing assigned to a Decimal yields 0, so clearing the reference leaves a
                    ' key of 0, matching the other two navigations.
                    Me._MemberCore = Nothing
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' PropertyChangingEvent is the delegate field Visual Basic creates for the PropertyChanging
    ''' event; testing it skips raising when there are no subscribers.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A new args object is made each time because it carries the property name; navigation setters
    ''' pass the navigation's name, not the key column's.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Called by the EntitySet when a child is added; the child's OzvHogugiLab1 is pointed back at
    ''' this row, whose ID the association links to the child's OzvHogugiLab column.
    ''' </summary>
    Private Sub attach_MemberCoreProperties(ByVal entity As MemberCoreProperty)
        Me.SendPropertyChanging()
        entity.OzvHogugiLab1 = Me
    End Sub

    ''' <summary>
    ''' Called when a child is removed from the set; the child's back-reference is cleared, and this
    ''' row is first reported as changing.
    ''' </summary>
    Private Sub detach_MemberCoreProperties(ByVal entity As MemberCoreProperty)
        Me.SendPropertyChanging()
        entity.OzvHogugiLab1 = Nothing
    End Sub

End Class
