' Maps four database tables to classes for LINQ to SQL, one property per column. Each property
' setter compares the new value with the stored one and, only on a real change, raises
' PropertyChanging before the store and PropertyChanged after it, so a DataContext watching these
' objects can track edits. MW_OwnerProjectIsRecord and MW_TariffGroupLicType each own an EntitySet
' of child rows whose add and remove callbacks set the child's back-reference.
' MemberProfileSanadDetail sits on two foreign keys and keeps each raw key column, its EntityRef
' and the parent's child collection in step. ProjectNIDCoff has no associations and takes its key
' from the database.
Option Strict Off
Option Explicit On

Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System



<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_OwnerProjectIsRecord")> _
Public Class MW_OwnerProjectIsRecord
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Shared, so one instance is built per class and reused by every SendPropertyChanging call;
    ''' its empty property name means the changing notice never says which property is about to
    ''' change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Short

    Private _Description As String

    ''' <summary>
    ''' Holds the OwnerProject rows whose MW_OwnerProjectIsRecord column matches this ID, as the
    ''' association on OwnerProjects declares.
    ''' </summary>
    Private _OwnerProjects As EntitySet(Of OwnerProject)

    Sub New()
        ' Created in the constructor, so the property never returns Nothing. The two callbacks run
        ' when an OwnerProject is added to or removed from this set, so the child's reference to
        ' this parent is maintained without the caller setting it.
        Me._OwnerProjects = New EntitySet(Of OwnerProject)(AddressOf Me.attach_OwnerProjects, AddressOf Me.detach_OwnerProjects)
    End Sub

    ''' <summary>
    ''' Primary key without IsDbGenerated, so the database does not supply it and the caller must
    ''' set it before the row is inserted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Short)
            ' Notifications fire only on a real change; setting 5 over 5 raises nothing, so the
            ' change tracker records no edit.
            If ((Me._ID = value) _
                        = False) Then
                ' Changing is raised before the store so a listener can still read the old value.
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals compares by value and accepts Nothing on either side:
            ' Nothing over Nothing is no change, but "" over Nothing is a change.
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_OwnerProjectIsRecord_OwnerProject", Storage:="_OwnerProjects", ThisKey:="ID", OtherKey:="MW_OwnerProjectIsRecord")> _
    Public Property OwnerProjects() As EntitySet(Of OwnerProject)
        Get
            Return Me._OwnerProjects
        End Get
        Set(ByVal value As EntitySet(Of OwnerProject))
            ' Assign fills the existing set rather than replacing the field, so the callbacks
            ' registered in the constructor stay attached to the set this class uses.
            Me._OwnerProjects.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' PropertyChangingEvent is the backing field VB creates for the PropertyChanging event; it is
    ''' Nothing while no handler is attached, and then nothing is raised.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A new args object is built per call because, unlike the changing notice, it carries the
    ''' property name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Raises this parent's changing notice first, then hands the link to the child through its
    ''' public reference property, so whatever that setter does runs for every add.
    ''' </summary>
    Private Sub attach_OwnerProjects(ByVal entity As OwnerProject)
        Me.SendPropertyChanging()
        entity.MW_OwnerProjectIsRecord1 = Me
    End Sub

    Private Sub detach_OwnerProjects(ByVal entity As OwnerProject)
        Me.SendPropertyChanging()
        ' Removal from the set clears the child's reference, leaving it with no parent of this
        ' type.
        entity.MW_OwnerProjectIsRecord1 = Nothing
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_TariffGroupLicType")> _
Public Class MW_TariffGroupLicType
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Same shared empty-name args pattern as the class above, one instance per class.
    ''' </summary>
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Short

    Private _Description As String

    Private _BI_TariffGroupMembers As EntitySet(Of BI_TariffGroupMember)

    Sub New()
        ' The callbacks keep each BI_TariffGroupMember's MW_TariffGroupLicType1 reference pointing
        ' at this object while it is in the set.
        Me._BI_TariffGroupMembers = New EntitySet(Of BI_TariffGroupMember)(AddressOf Me.attach_BI_TariffGroupMembers, AddressOf Me.detach_BI_TariffGroupMembers)
    End Sub

    ''' <summary>
    ''' Caller-assigned SmallInt key; a Short holds -32768 to 32767, matching the column's range.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Short)
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Children are matched where their MW_TariffGroupLicType member equals this ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_TariffGroupLicType_BI_TariffGroupMember", Storage:="_BI_TariffGroupMembers", ThisKey:="ID", OtherKey:="MW_TariffGroupLicType")> _
    Public Property BI_TariffGroupMembers() As EntitySet(Of BI_TariffGroupMember)
        Get
            Return Me._BI_TariffGroupMembers
        End Get
        Set(ByVal value As EntitySet(Of BI_TariffGroupMember))
            ' Keeps the same set object so the attach and detach callbacks from the constructor
            ' stay in force.
            Me._BI_TariffGroupMembers.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_BI_TariffGroupMembers(ByVal entity As BI_TariffGroupMember)
        Me.SendPropertyChanging()
        ' Sets the child's reference through its property, not a field, so the child's own setter
        ' logic runs.
        entity.MW_TariffGroupLicType1 = Me
    End Sub

    Private Sub detach_BI_TariffGroupMembers(ByVal entity As BI_TariffGroupMember)
        Me.SendPropertyChanging()
        ' Detaching clears the child's reference to this parent.
        entity.MW_TariffGroupLicType1 = Nothing
    End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberProfileSanadDetail")> _
Public Class MemberProfileSanadDetail
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Decimal because the column is Decimal(36,0), wider than a Long can hold.
    ''' </summary>
    Private _ID As Decimal

    ''' <summary>
    ''' Raw foreign key to MemberProfile.ID; Nothing means the row has no profile. It is kept in
    ''' step with _MemberProfile1.
    ''' </summary>
    Private _MemberProfile As Global.System.Nullable(Of Decimal)

    ''' <summary>
    ''' Raw Int foreign key to BI_TariffGroupMember.ID, kept in step with _BI_TariffGroupMember1.
    ''' </summary>
    Private _BI_TariffGroupMember As Global.System.Nullable(Of Integer)

    Private _Comment As String

    Private _SanadValue As Global.System.Nullable(Of Long)

    Private _Modifier As Global.System.Nullable(Of Integer)

    ''' <summary>
    ''' Stored as a ten-character NChar string, not a DateTime; nothing here parses or checks the
    ''' format, and the database pads shorter values with spaces.
    ''' </summary>
    Private _ModifiedDate As String

    Private _Creator As Global.System.Nullable(Of Integer)

    Private _CreatedDate As String

    ''' <summary>
    ''' Holds the referenced parent object; starts empty and is filled when loaded or when
    ''' BI_TariffGroupMember1 is assigned.
    ''' </summary>
    Private _BI_TariffGroupMember1 As EntityRef(Of BI_TariffGroupMember)

    Private _MemberProfile1 As EntityRef(Of MemberProfile)

    Sub New()
        Me._BI_TariffGroupMember1 = New EntityRef(Of BI_TariffGroupMember)
        Me._MemberProfile1 = New EntityRef(Of MemberProfile)
    End Sub

    ''' <summary>
    ''' The database assigns this identity value; with AutoSync.OnInsert the new value is read back
    ''' into _ID after the row is inserted, so a value set beforehand is not what gets stored.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            If (Me._ID <> value) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberProfile", DbType:="Decimal(36,0)")> _
    Public Property MemberProfile() As Global.System.Nullable(Of Decimal)
        Get
            Return Me._MemberProfile
        End Get
        Set(ByVal value As Global.System.Nullable(Of Decimal))
            ' Nullable.Equals counts two Nothings as equal and otherwise compares the values.
            If (Me._MemberProfile.Equals(value) = False) Then
                ' Once the MemberProfile1 reference is loaded or assigned, changing the raw key
                ' would leave key and object disagreeing, so this throws instead; assign
                ' MemberProfile1 to change the link. Rewriting the same key never reaches this
                ' check.
                If Me._MemberProfile1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberProfile = value
                Me.SendPropertyChanged("MemberProfile")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_TariffGroupMember", DbType:="Int")> _
    Public Property BI_TariffGroupMember() As Global.System.Nullable(Of Integer)
        Get
            Return Me._BI_TariffGroupMember
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            If (Me._BI_TariffGroupMember.Equals(value) = False) Then
                ' Same rule as MemberProfile: after BI_TariffGroupMember1 is loaded or assigned,
                ' change the link through that reference, not this key.
                If Me._BI_TariffGroupMember1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BI_TariffGroupMember = value
                Me.SendPropertyChanged("BI_TariffGroupMember")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Comment", DbType:="NVarChar(2500)")> _
    Public Property Comment() As String
        Get
            Return Me._Comment
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Comment, value) = False) Then
                Me.SendPropertyChanging()
                Me._Comment = value
                Me.SendPropertyChanged("Comment")
            End If
        End Set
    End Property

    ''' <summary>
    ''' BigInt maps to Long; Nothing stands for a database NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SanadValue", DbType:="BigInt")> _
    Public Property SanadValue() As Global.System.Nullable(Of Long)
        Get
            Return Me._SanadValue
        End Get
        Set(ByVal value As Global.System.Nullable(Of Long))
            If (Me._SanadValue.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._SanadValue = value
                Me.SendPropertyChanged("SanadValue")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As Global.System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")> _
    Public Property Creator() As Global.System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            If (Me._Creator.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")> _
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

    ''' <summary>
    ''' The setter keeps three things in step: this EntityRef, the raw BI_TariffGroupMember key, and
    ''' the old and new parents' MemberProfileSanadDetails collections.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_TariffGroupMember_MemberProfileSanadDetail", Storage:="_BI_TariffGroupMember1", ThisKey:="BI_TariffGroupMember", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_TariffGroupMember1() As BI_TariffGroupMember
        Get
            Return Me._BI_TariffGroupMember1.Entity
        End Get
        Set(ByVal value As BI_TariffGroupMember)
            Dim previousValue As BI_TariffGroupMember = Me._BI_TariffGroupMember1.Entity
            ' Also runs when the value equals the current one but nothing was ever loaded:
            ' assigning Nothing to an untouched reference still marks it assigned and clears the
            ' key.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_TariffGroupMember1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    ' The reference is cleared before Remove, so if removing from the old parent's
                    ' collection leads back into this setter, the reference already reads Nothing
                    ' and that nested call finds nothing to change.
                    Me._BI_TariffGroupMember1.Entity = Nothing
                    previousValue.MemberProfileSanadDetails.Remove(Me)
                End If
                ' Stored before Add for the same reason: a nested assignment of the same parent
                ' arriving through Add sees it already in place.
                Me._BI_TariffGroupMember1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.MemberProfileSanadDetails.Add(Me)
                    ' The key is copied from the parent's current ID straight into the field,
                    ' bypassing the BI_TariffGroupMember setter and its exception check.
                    Me._BI_TariffGroupMember = value.ID
                Else
                    ' Clearing the reference also clears the key, so the row is saved with a NULL
                    ' foreign key.
                    Me._BI_TariffGroupMember = CType(Nothing, Global.System.Nullable(Of Integer))
                End If
                ' Only the reference name is announced, though the key field changed as well.
                Me.SendPropertyChanged("BI_TariffGroupMember1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberProfile_MemberProfileSanadDetail", Storage:="_MemberProfile1", ThisKey:="MemberProfile", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberProfile1() As MemberProfile
        Get
            Return Me._MemberProfile1.Entity
        End Get
        Set(ByVal value As MemberProfile)
            ' Same three-way bookkeeping as BI_TariffGroupMember1, here for the MemberProfile link
            ' and its Decimal key.
            Dim previousValue As MemberProfile = Me._MemberProfile1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberProfile1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    ' Cleared before removal so a nested call back into this setter sees Nothing
                    ' already stored.
                    Me._MemberProfile1.Entity = Nothing
                    previousValue.MemberProfileSanadDetails.Remove(Me)
                End If
                Me._MemberProfile1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.MemberProfileSanadDetails.Add(Me)
                    ' Copies the parent's Decimal ID into the nullable key field directly,
                    ' skipping the MemberProfile setter's check.
                    Me._MemberProfile = value.ID
                Else
                    Me._MemberProfile = CType(Nothing, Global.System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberProfile1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable, so a subclass can change or suppress the notice; skipped when no handler is
    ''' attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Stands alone with no associations; every column except the identity key is nullable.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ProjectNIDCoff")> _
Public Class ProjectNIDCoff
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Integer

    Private _CoffCount As Global.System.Nullable(Of Integer)

    Private _CoffValue As Global.System.Nullable(Of Decimal)

    Private _Modifier As Global.System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As Global.System.Nullable(Of Integer)

    Private _CreatedDate As String

    ''' <summary>
    ''' Int identity filled in by the database; AutoSync.OnInsert copies the new value back into _ID
    ''' after insert.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Integer)
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable, so a row may have no count; Nothing and 0 count as different values in the setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CoffCount", DbType:="Int")> _
    Public Property CoffCount() As Global.System.Nullable(Of Integer)
        Get
            Return Me._CoffCount
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            If (Me._CoffCount.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CoffCount = value
                Me.SendPropertyChanged("CoffCount")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(10,2) keeps two fractional digits and eight integer digits, so the largest value the
    ''' column holds is 99999999.99.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CoffValue", DbType:="Decimal(10,2)")> _
    Public Property CoffValue() As Global.System.Nullable(Of Decimal)
        Get
            Return Me._CoffValue
        End Get
        Set(ByVal value As Global.System.Nullable(Of Decimal))
            If (Me._CoffValue.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CoffValue = value
                Me.SendPropertyChanged("CoffValue")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As Global.System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Kept as an unparsed ten-character string, like CreatedDate.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")> _
    Public Property Creator() As Global.System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            If (Me._Creator.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")> _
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

    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raised before every store so a listener can record the original value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Builds the event args with the property name passed by each setter.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
