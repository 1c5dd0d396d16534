' Maps one row of the table dbo.MemberCoreSpecializationSanadTotal to an object for LINQ to SQL,
' with each column kept in a private field behind a property. Every setter compares the new value
' with the stored one. Only on a real change does it raise PropertyChanging, write the field and
' raise PropertyChanged, so a DataContext that tracks the object sees every edit. Six nullable
' Short key columns each have an EntityRef partner. Setting the partner object updates the key and
' the parent's child collection. Once that partner has been loaded or assigned, setting the key
' directly throws. A child EntitySet of MemberCoreSpecializationSanad rows uses the attach and
' detach callbacks at the end to keep each child's back reference pointing at this object.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Runtime.InteropServices
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data.Common
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreSpecializationSanadTotal")>  _
Public Class MemberCoreSpecializationSanadTotal
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared argument object with an empty property name is reused by every changing
    ''' notification, so no allocation happens per edit. A PropertyChanging listener therefore
    ''' cannot tell which property is about to change; PropertyChanged does carry the name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Backing field for the identity primary key. It stays 0 on a new object until an insert is
    ''' submitted and the database value is read back.
    ''' </summary>
    Private _ID As Decimal
    
    ''' <summary>
    ''' Date and time values are kept as plain text up to 50 characters; nothing in this class
    ''' parses or validates their format.
    ''' </summary>
    Private _SanadDate As String
    
    Private _SanadTime As String
    
    ''' <summary>
    ''' Free condition text up to 4000 characters, stored and returned exactly as given with no
    ''' checking here.
    ''' </summary>
    Private _TsqlCustomeCondition As String
    
    Private _ExpCustomeCondition As String
    
    ''' <summary>
    ''' Key half of the pair with _MW_ExcuteSanad1. The association setter writes this field
    ''' directly so the two stay in step.
    ''' </summary>
    Private _MW_ExcuteSanad As System.Nullable(Of Short)
    
    Private _Description As String
    
    ''' <summary>
    ''' Mapped to NChar(10), a fixed-length column, so a shorter value read back from the database
    ''' arrives padded with trailing spaces and will not equal the unpadded string.
    ''' </summary>
    Private _CreatedDate As String
    
    ''' <summary>
    ''' Nullable so that a missing value maps to database NULL rather than to 0.
    ''' </summary>
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _ExpireDate As String
    
    Private _SourceObjectName As String
    
    Private _MW_MemberCourse As System.Nullable(Of Short)
    
    Private _MW_MemberTask As System.Nullable(Of Short)
    
    Private _SanadCapacity As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Mapped to Decimal(18,2); a value with more than two decimal places is rounded by the
    ''' database when stored, so a value read back can differ from the one assigned.
    ''' </summary>
    Private _SanadTask As System.Nullable(Of Decimal)
    
    Private _MW_MemberSanadValue As System.Nullable(Of Short)
    
    Private _MW_SanadValueType As System.Nullable(Of Short)
    
    Private _MW_MemberCoreSpecializationSanadTotalType As System.Nullable(Of Short)
    
    Private _TsqlCustomeConditionProjectNID As String
    
    Private _ExpCustomeConditionProjectNID As String
    
    ''' <summary>
    ''' Child rows whose MemberCoreSpecializationSanadTotal column holds this row's ID. The set is
    ''' created once in the constructor and never replaced.
    ''' </summary>
    Private _MemberCoreSpecializationSanads As EntitySet(Of MemberCoreSpecializationSanad)
    
    ''' <summary>
    ''' Each EntityRef holds the related object for one key column. Its default value means nothing
    ''' has been loaded or assigned yet, which is what lets the matching key setter accept writes.
    ''' </summary>
    Private _MW_ExcuteSanad1 As EntityRef(Of MW_ExcuteSanad)
    
    Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
    
    Private _MW_MemberSanadValue1 As EntityRef(Of MW_MemberSanadValue)
    
    Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
    
    Private _MW_SanadValueType1 As EntityRef(Of MW_SanadValueType)
    
    Private _MW_MemberCoreSpecializationSanadTotalType1 As EntityRef(Of MW_MemberCoreSpecializationSanadTotalType)
    
    ''' <summary>
    ''' Prepares the association containers before any property is touched. A DataContext
    ''' materializing rows also goes through this constructor, so the callbacks are wired on both
    ''' new and loaded objects.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' The two callbacks run whenever a child is added to or removed from this set, so the
        ' child's back reference follows the collection.
        Me._MemberCoreSpecializationSanads = New EntitySet(Of MemberCoreSpecializationSanad)(AddressOf Me.attach_MemberCoreSpecializationSanads, AddressOf Me.detach_MemberCoreSpecializationSanads)
        ' CType(Nothing, ...) gives the structure's default value, whose HasLoadedOrAssignedValue
        ' is False, so the key setters below do not throw on a fresh object.
        Me._MW_ExcuteSanad1 = CType(Nothing,EntityRef(Of MW_ExcuteSanad))
        Me._MW_MemberCourse1 = CType(Nothing,EntityRef(Of MW_MemberCourse))
        Me._MW_MemberSanadValue1 = CType(Nothing,EntityRef(Of MW_MemberSanadValue))
        Me._MW_MemberTask1 = CType(Nothing,EntityRef(Of MW_MemberTask))
        Me._MW_SanadValueType1 = CType(Nothing,EntityRef(Of MW_SanadValueType))
        Me._MW_MemberCoreSpecializationSanadTotalType1 = CType(Nothing,EntityRef(Of MW_MemberCoreSpecializationSanadTotalType))
        
    End Sub
    
    ''' <summary>
    ''' IsDbGenerated keeps this column out of INSERT statements, and AutoSync.OnInsert copies the
    ''' generated identity back into _ID after the insert is submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' Comparing first means assigning the same value raises no events, so change tracking
            ' does not mark the row as edited.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SanadDate", DbType:="NVarChar(50)")>  _
    Public Property SanadDate() As String
        Get
            Return Me._SanadDate
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side. Nothing equals Nothing, but
            ' Nothing and an empty string differ, so switching between them counts as a change and
            ' is saved.
            If (String.Equals(Me._SanadDate, value) = false) Then
                Me.SendPropertyChanging
                Me._SanadDate = value
                Me.SendPropertyChanged("SanadDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SanadTime", DbType:="NVarChar(50)")>  _
    Public Property SanadTime() As String
        Get
            Return Me._SanadTime
        End Get
        Set
            ' Same compare-then-notify pattern as the other text columns; the order changing,
            ' write, changed lets a tracker capture the old value before it is overwritten.
            If (String.Equals(Me._SanadTime, value) = false) Then
                Me.SendPropertyChanging
                Me._SanadTime = value
                Me.SendPropertyChanged("SanadTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TsqlCustomeCondition", DbType:="NVarChar(4000)")>  _
    Public Property TsqlCustomeCondition() As String
        Get
            Return Me._TsqlCustomeCondition
        End Get
        Set
            ' The text is written unchanged; whatever uses this condition later receives exactly
            ' what was assigned here.
            If (String.Equals(Me._TsqlCustomeCondition, value) = false) Then
                Me.SendPropertyChanging
                Me._TsqlCustomeCondition = value
                Me.SendPropertyChanged("TsqlCustomeCondition")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExpCustomeCondition", DbType:="NVarChar(4000)")>  _
    Public Property ExpCustomeCondition() As String
        Get
            Return Me._ExpCustomeCondition
        End Get
        Set
            If (String.Equals(Me._ExpCustomeCondition, value) = false) Then
                Me.SendPropertyChanging
                Me._ExpCustomeCondition = value
                Me.SendPropertyChanged("ExpCustomeCondition")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Key to the related MW_ExcuteSanad row; its partner object is exposed through
    ''' MW_ExcuteSanad1.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ExcuteSanad", DbType:="SmallInt")>  _
    Public Property MW_ExcuteSanad() As System.Nullable(Of Short)
        Get
            Return Me._MW_ExcuteSanad
        End Get
        Set
            ' Nullable Equals treats two empty values as equal and an empty value as unequal to 0,
            ' so setting 0 over Nothing is a change.
            If (Me._MW_ExcuteSanad.Equals(value) = false) Then
                ' Once the partner object is loaded or assigned, changing the key alone would
                ' leave it pointing at a different row than the object. The throw forces callers
                ' to change MW_ExcuteSanad1 instead, and that setter updates this key itself.
                If Me._MW_ExcuteSanad1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_ExcuteSanad = value
                Me.SendPropertyChanged("MW_ExcuteSanad")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(500)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' Up to 500 characters; a longer value is not trimmed here and is left for the
            ' database to reject on submit.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set
            ' With the NChar padding, reassigning a value just read from the database is a no-op,
            ' but assigning the same date without padding is seen as a change.
            If (String.Equals(Me._CreatedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            ' Plain nullable Integer with no related object, so unlike the MW_ keys it can be set
            ' at any time.
            If (Me._Modifier.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property
    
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
            ' Same rule as Modifier: compared with Nullable Equals and written with no association
            ' check.
            If (Me._Creator.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExpireDate", DbType:="NVarChar(50)")>  _
    Public Property ExpireDate() As String
        Get
            Return Me._ExpireDate
        End Get
        Set
            If (String.Equals(Me._ExpireDate, value) = false) Then
                Me.SendPropertyChanging
                Me._ExpireDate = value
                Me.SendPropertyChanged("ExpireDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SourceObjectName", DbType:="NVarChar(250)")>  _
    Public Property SourceObjectName() As String
        Get
            Return Me._SourceObjectName
        End Get
        Set
            ' Up to 250 characters, stored as given.
            If (String.Equals(Me._SourceObjectName, value) = false) Then
                Me.SendPropertyChanging
                Me._SourceObjectName = value
                Me.SendPropertyChanged("SourceObjectName")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set
            ' Key to the MW_MemberCourse row; same throw-when-loaded rule as MW_ExcuteSanad,
            ' paired with MW_MemberCourse1.
            If (Me._MW_MemberCourse.Equals(value) = false) Then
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
                ' Once MW_MemberTask1 has been read or set, only MW_MemberTask1 can change this
                ' key.
                If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SanadCapacity", DbType:="Int")>  _
    Public Property SanadCapacity() As System.Nullable(Of Integer)
        Get
            Return Me._SanadCapacity
        End Get
        Set
            ' Nullable Integer with no range check, so negative values and Nothing are both
            ' accepted.
            If (Me._SanadCapacity.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._SanadCapacity = value
                Me.SendPropertyChanged("SanadCapacity")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SanadTask", DbType:="Decimal(18,2)")>  _
    Public Property SanadTask() As System.Nullable(Of Decimal)
        Get
            Return Me._SanadTask
        End Get
        Set
            ' Compared as a nullable Decimal, so 1.5 and 1.50 are equal and raise no events.
            If (Me._SanadTask.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._SanadTask = value
                Me.SendPropertyChanged("SanadTask")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberSanadValue", DbType:="SmallInt")>  _
    Public Property MW_MemberSanadValue() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberSanadValue
        End Get
        Set
            If (Me._MW_MemberSanadValue.Equals(value) = false) Then
                ' Guarded by _MW_MemberSanadValue1. Reading MW_MemberSanadValue1 may load the
                ' object and lock this key from then on.
                If Me._MW_MemberSanadValue1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_MemberSanadValue = value
                Me.SendPropertyChanged("MW_MemberSanadValue")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_SanadValueType", DbType:="SmallInt")>  _
    Public Property MW_SanadValueType() As System.Nullable(Of Short)
        Get
            Return Me._MW_SanadValueType
        End Get
        Set
            If (Me._MW_SanadValueType.Equals(value) = false) Then
                ' The key is locked once MW_SanadValueType1 has been loaded or assigned.
                If Me._MW_SanadValueType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_SanadValueType = value
                Me.SendPropertyChanged("MW_SanadValueType")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCoreSpecializationSanadTotalType", DbType:="SmallInt")>  _
    Public Property MW_MemberCoreSpecializationSanadTotalType() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCoreSpecializationSanadTotalType
        End Get
        Set
            If (Me._MW_MemberCoreSpecializationSanadTotalType.Equals(value) = false) Then
                ' Paired with MW_MemberCoreSpecializationSanadTotalType1 in the same way as the
                ' other five key columns.
                If Me._MW_MemberCoreSpecializationSanadTotalType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_MemberCoreSpecializationSanadTotalType = value
                Me.SendPropertyChanged("MW_MemberCoreSpecializationSanadTotalType")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TsqlCustomeConditionProjectNID", DbType:="NVarChar(4000)")>  _
    Public Property TsqlCustomeConditionProjectNID() As String
        Get
            Return Me._TsqlCustomeConditionProjectNID
        End Get
        Set
            ' One of the two 4000-character condition columns stored next to TsqlCustomeCondition
            ' and ExpCustomeCondition, with the same compare-then-notify setter.
            If (String.Equals(Me._TsqlCustomeConditionProjectNID, value) = false) Then
                Me.SendPropertyChanging
                Me._TsqlCustomeConditionProjectNID = value
                Me.SendPropertyChanged("TsqlCustomeConditionProjectNID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExpCustomeConditionProjectNID", DbType:="NVarChar(4000)")>  _
    Public Property ExpCustomeConditionProjectNID() As String
        Get
            Return Me._ExpCustomeConditionProjectNID
        End Get
        Set
            If (String.Equals(Me._ExpCustomeConditionProjectNID, value) = false) Then
                Me.SendPropertyChanging
                Me._ExpCustomeConditionProjectNID = value
                Me.SendPropertyChanged("ExpCustomeConditionProjectNID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' One-to-many link: ThisKey ID on this row matches OtherKey MemberCoreSpecializationSanadTotal
    ''' on each child row.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecializationSanadTotal_MemberCoreSpecializationSanad", Storage:="_MemberCoreSpecializationSanads", ThisKey:="ID", OtherKey:="MemberCoreSpecializationSanadTotal")>  _
    Public Property MemberCoreSpecializationSanads() As EntitySet(Of MemberCoreSpecializationSanad)
        Get
            Return Me._MemberCoreSpecializationSanads
        End Get
        Set
            ' Assign copies the given items into the existing set instead of swapping the
            ' instance, so the attach and detach callbacks set in the constructor stay in effect.
            Me._MemberCoreSpecializationSanads.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' Object side of the MW_ExcuteSanad key; assigning here is the supported way to change that
    ''' key after the reference is in use.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ExcuteSanad_MemberCoreSpecializationSanadTotal", Storage:="_MW_ExcuteSanad1", ThisKey:="MW_ExcuteSanad", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_ExcuteSanad1() As MW_ExcuteSanad
        Get
            Return Me._MW_ExcuteSanad1.Entity
        End Get
        Set
            ' The body runs when the object differs, or when the reference has never been loaded
            ' or assigned. Example: on a new object, setting Nothing finds both sides Nothing but
            ' HasLoadedOrAssignedValue False. It runs once, marks the reference assigned, and from
            ' then on setting MW_ExcuteSanad to 5 throws.
            Dim previousValue As MW_ExcuteSanad = Me._MW_ExcuteSanad1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_ExcuteSanad1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' The reference is cleared before the old parent's collection is edited. Any
                    ' write-back to this property during Remove then finds Nothing on both sides
                    ' with the reference already assigned, and the condition above stops it.
                    Me._MW_ExcuteSanad1.Entity = Nothing
                    previousValue.MemberCoreSpecializationSanadTotals.Remove(Me)
                End If
                ' The new object is stored first, then this row is added to its collection and the
                ' key is copied from it. Example: a parent with ID 7 leaves _MW_ExcuteSanad = 7.
                Me._MW_ExcuteSanad1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreSpecializationSanadTotals.Add(Me)
                    ' The field is written directly because the MW_ExcuteSanad setter would throw
                    ' here, since the reference now counts as assigned, and would also raise a
                    ' second pair of events.
                    Me._MW_ExcuteSanad = value.ID
                Else
                    ' Assigning Nothing also clears the key, so the column is saved as NULL.
                    Me._MW_ExcuteSanad = CType(Nothing, System.Nullable(Of Short))
                End If
                ' Only the object property's name is reported; no PropertyChanged is raised for
                ' the MW_ExcuteSanad key, though its value has changed too.
                Me.SendPropertyChanged("MW_ExcuteSanad1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Object side of MW_MemberCourse, built the same way as MW_ExcuteSanad1: detach from the old
    ''' parent, attach to the new one, copy the key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_MemberCoreSpecializationSanadTotal", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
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
                    previousValue.MemberCoreSpecializationSanadTotals.Remove(Me)
                End If
                ' After this point the MW_MemberCourse setter throws for as long as this object
                ' lives.
                Me._MW_MemberCourse1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreSpecializationSanadTotals.Add(Me)
                    Me._MW_MemberCourse = value.ID
                Else
                    Me._MW_MemberCourse = CType(Nothing, System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberCourse1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Object side of MW_MemberSanadValue; setting Nothing clears the key to NULL after removing
    ''' this row from the old parent's collection.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberSanadValue_MemberCoreSpecializationSanadTotal", Storage:="_MW_MemberSanadValue1", ThisKey:="MW_MemberSanadValue", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberSanadValue1() As MW_MemberSanadValue
        Get
            Return Me._MW_MemberSanadValue1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberSanadValue = Me._MW_MemberSanadValue1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MemberSanadValue1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_MemberSanadValue1.Entity = Nothing
                    previousValue.MemberCoreSpecializationSanadTotals.Remove(Me)
                End If
                Me._MW_MemberSanadValue1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreSpecializationSanadTotals.Add(Me)
                    ' Example: a parent with ID 3 sets _MW_MemberSanadValue to 3 with no separate
                    ' key event.
                    Me._MW_MemberSanadValue = value.ID
                Else
                    Me._MW_MemberSanadValue = CType(Nothing, System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberSanadValue1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Object side of MW_MemberTask; the key field is only written here and through the guarded key
    ''' setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_MemberCoreSpecializationSanadTotal", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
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
                    previousValue.MemberCoreSpecializationSanadTotals.Remove(Me)
                End If
                Me._MW_MemberTask1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreSpecializationSanadTotals.Add(Me)
                    Me._MW_MemberTask = value.ID
                Else
                    Me._MW_MemberTask = CType(Nothing, System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberTask1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Object side of MW_SanadValueType, same order of steps as the other references.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_SanadValueType_MemberCoreSpecializationSanadTotal", Storage:="_MW_SanadValueType1", ThisKey:="MW_SanadValueType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_SanadValueType1() As MW_SanadValueType
        Get
            Return Me._MW_SanadValueType1.Entity
        End Get
        Set
            Dim previousValue As MW_SanadValueType = Me._MW_SanadValueType1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_SanadValueType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_SanadValueType1.Entity = Nothing
                    previousValue.MemberCoreSpecializationSanadTotals.Remove(Me)
                End If
                Me._MW_SanadValueType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreSpecializationSanadTotals.Add(Me)
                    Me._MW_SanadValueType = value.ID
                Else
                    Me._MW_SanadValueType = CType(Nothing, System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_SanadValueType1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Object side of MW_MemberCoreSpecializationSanadTotalType. It follows the same sequence:
    ''' notify, leave the old parent, store the object, join the new parent, copy or clear the key,
    ''' notify.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCoreSpecializationSanadTotalType_MemberCoreSpecializationSanadTotal", Storage:="_MW_MemberCoreSpecializationSanadTotalType1", ThisKey:="MW_MemberCoreSpecializationSanadTotalType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberCoreSpecializationSanadTotalType1() As MW_MemberCoreSpecializationSanadTotalType
        Get
            Return Me._MW_MemberCoreSpecializationSanadTotalType1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberCoreSpecializationSanadTotalType = Me._MW_MemberCoreSpecializationSanadTotalType1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MemberCoreSpecializationSanadTotalType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_MemberCoreSpecializationSanadTotalType1.Entity = Nothing
                    previousValue.MemberCoreSpecializationSanadTotals.Remove(Me)
                End If
                Me._MW_MemberCoreSpecializationSanadTotalType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreSpecializationSanadTotals.Add(Me)
                    Me._MW_MemberCoreSpecializationSanadTotalType = value.ID
                Else
                    Me._MW_MemberCoreSpecializationSanadTotalType = CType(Nothing, System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberCoreSpecializationSanadTotalType1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Raised before a value is overwritten, always with the shared empty-name arguments.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raises the event only when someone has subscribed. It is Overridable, so a subclass can add
    ''' work before every change, including the calls from the attach and detach callbacks.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
        
    End Sub
    
    ''' <summary>
    ''' Unlike the changing event, this builds new arguments on each call so that listeners receive
    ''' the property name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
        
    End Sub
    
    ''' <summary>
    ''' Runs when a child is added to MemberCoreSpecializationSanads. It announces a change on this
    ''' object, then points the child's MemberCoreSpecializationSanadTotal1 at this row.
    ''' </summary>
    Private Sub attach_MemberCoreSpecializationSanads(ByVal entity As MemberCoreSpecializationSanad)
        Me.SendPropertyChanging
        entity.MemberCoreSpecializationSanadTotal1 = Me
    End Sub
    
    ''' <summary>
    ''' Runs when a child is removed from the set. It announces a change, then sets the child's back
    ''' reference to Nothing so the child no longer points at this row.
    ''' </summary>
    Private Sub detach_MemberCoreSpecializationSanads(ByVal entity As MemberCoreSpecializationSanad)
        Me.SendPropertyChanging
        entity.MemberCoreSpecializationSanadTotal1 = Nothing
    End Sub
End Class
