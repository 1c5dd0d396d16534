' Maps two database tables, dbo.MemberCoreConfirmNID and dbo.MemberCoreElection, to LINQ to SQL
' entity classes, each keyed by a database-generated identity. Every scalar setter compares the
' new value with the stored one. Only on a real change does it raise PropertyChanging, write the
' field and then raise PropertyChanged with the property name, which is how a DataContext change
' tracker learns of edits. Each nullable foreign-key column is paired with an EntityRef-backed
' association property. Assigning the related object updates the key field and both parents' child
' collections together, while assigning the raw key is refused once that reference has been loaded
' or assigned.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' Mapped to dbo.MemberCoreConfirmNID. Links one MemberCore, one ProjectNID and one
''' MW_MemberCoreConfirmType row through three nullable keys, alongside confirmation and audit
''' columns stored as strings and integers.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreConfirmNID")>  _
Public Class MemberCoreConfirmNID
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One instance is shared by every object and every setter of this class, so PropertyChanging
    ''' listeners receive an empty property name and cannot tell which property is about to change;
    ''' only PropertyChanged carries the name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Backing field for the identity key. It stays 0 on a new object, because the constructor
    ''' never sets it, until an insert is submitted and AutoSync.OnInsert copies the generated value
    ''' back.
    ''' </summary>
    Private _ID As Decimal
    
    ''' <summary>
    ''' Raw key for the related MemberCore; MemberCore1's setter keeps it equal to the assigned
    ''' entity's ID, or Nothing when the entity is cleared.
    ''' </summary>
    Private _MemberCore As System.Nullable(Of Decimal)
    
    Private _ProjectNID As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Date and time are free-form strings; nothing in this class parses or checks their format,
    ''' and the NVarChar(20) limit exists only in the mapped column type.
    ''' </summary>
    Private _ConfirmDate As String
    
    Private _ConfirmTime As String
    
    Private _ConfirmUser As String
    
    Private _CreatedDate As String
    
    ''' <summary>
    ''' Modifier and Creator have no association behind them, so unlike the three key properties
    ''' their setters never throw.
    ''' </summary>
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _UserComment As String
    
    Private _MW_MemberCoreConfirmType As System.Nullable(Of Short)
    
    ''' <summary>
    ''' The trailing 1 separates each reference holder from the key field of the same name; the
    ''' association attributes tie each pair together through ThisKey.
    ''' </summary>
    Private _MW_MemberCoreConfirmType1 As EntityRef(Of MW_MemberCoreConfirmType)
    
    Private _ProjectNID1 As EntityRef(Of ProjectNID)
    
    Private _MemberCore1 As EntityRef(Of MemberCore)
    
    ''' <summary>
    ''' Each EntityRef starts empty, so HasLoadedOrAssignedValue is False and the raw key properties
    ''' can be set freely on a fresh object until a related entity is loaded or assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._MW_MemberCoreConfirmType1 = New EntityRef(Of MW_MemberCoreConfirmType)
        Me._ProjectNID1 = New EntityRef(Of ProjectNID)
        Me._MemberCore1 = New EntityRef(Of MemberCore)
    End Sub
    
    ''' <summary>
    ''' IsDbGenerated keeps this column out of the INSERT that LINQ to SQL builds, and
    ''' AutoSync.OnInsert reads the generated value back into _ID after the insert runs.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' Decimal equality ignores scale, so assigning 5.0 over 5 counts as no change: no
            ' events fire and the tracker sees nothing modified.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set
            ' Nullable.Equals treats two Nothings as equal and Nothing against a number as
            ' unequal; e.g. Nothing over Nothing is ignored, while 4 over Nothing proceeds.
            If (Me._MemberCore.Equals(value) = false) Then
                ' Once MemberCore1 holds a loaded or assigned entity, the key may only change
                ' through MemberCore1. Changing the number here would make key and object
                ' disagree, so the library exception is thrown before any event fires or the field
                ' changes.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                ' Changing is raised before the write so a listener such as the change tracker can
                ' capture the entity while it still holds the old value.
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
    Public Property ProjectNID() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set
            ' Same rule as MemberCore: once ProjectNID1 has a loaded or assigned value, a
            ' different number here throws instead of being stored.
            If (Me._ProjectNID.Equals(value) = false) Then
                If Me._ProjectNID1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ConfirmDate", DbType:="NVarChar(20)")>  _
    Public Property ConfirmDate() As String
        Get
            Return Me._ConfirmDate
        End Get
        Set
            ' String.Equals is ordinal and case-sensitive and accepts Nothing on either side:
            ' "abc" over "ABC" is a change, Nothing over Nothing is not, and "" over Nothing is.
            If (String.Equals(Me._ConfirmDate, value) = false) Then
                Me.SendPropertyChanging
                Me._ConfirmDate = value
                Me.SendPropertyChanged("ConfirmDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ConfirmTime", DbType:="NVarChar(20)")>  _
    Public Property ConfirmTime() As String
        Get
            Return Me._ConfirmTime
        End Get
        Set
            If (String.Equals(Me._ConfirmTime, value) = false) Then
                Me.SendPropertyChanging
                Me._ConfirmTime = value
                Me.SendPropertyChanged("ConfirmTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ConfirmUser", DbType:="NVarChar(250)")>  _
    Public Property ConfirmUser() As String
        Get
            Return Me._ConfirmUser
        End Get
        Set
            If (String.Equals(Me._ConfirmUser, value) = false) Then
                Me.SendPropertyChanging
                Me._ConfirmUser = value
                Me.SendPropertyChanged("ConfirmUser")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NChar(10) is fixed width, so a shorter value read from the database comes back padded with
    ''' trailing spaces; setting the unpadded text afterwards fails the ordinal comparison and marks
    ''' the entity changed.
    ''' </summary>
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
    
    ''' <summary>
    ''' The column allows up to 2500 characters, but the setter accepts any length; an oversized
    ''' value is only met at the database on submit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserComment", DbType:="NVarChar(2500)")>  _
    Public Property UserComment() As String
        Get
            Return Me._UserComment
        End Get
        Set
            If (String.Equals(Me._UserComment, value) = false) Then
                Me.SendPropertyChanging
                Me._UserComment = value
                Me.SendPropertyChanged("UserComment")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCoreConfirmType", DbType:="SmallInt")>  _
    Public Property MW_MemberCoreConfirmType() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCoreConfirmType
        End Get
        Set
            If (Me._MW_MemberCoreConfirmType.Equals(value) = false) Then
                ' The confirmation type key follows the same lock as the other two keys: it can
                ' change only while MW_MemberCoreConfirmType1 is neither loaded nor assigned.
                If Me._MW_MemberCoreConfirmType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MemberCoreConfirmType = value
                Me.SendPropertyChanged("MW_MemberCoreConfirmType")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ThisKey names the local key property and OtherKey the related type's ID; IsForeignKey marks
    ''' this class as the side holding the key value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCoreConfirmType_MemberCoreConfirmNID", Storage:="_MW_MemberCoreConfirmType1", ThisKey:="MW_MemberCoreConfirmType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberCoreConfirmType1() As MW_MemberCoreConfirmType
        Get
            Return Me._MW_MemberCoreConfirmType1.Entity
        End Get
        Set
            ' The old entity is captured first because the reference is overwritten below, and the
            ' old parent's collection still has to be told to drop this record.
            Dim previousValue As MW_MemberCoreConfirmType = Me._MW_MemberCoreConfirmType1.Entity
            ' The body also runs when the values match but the reference was never loaded or
            ' assigned. For example, assigning Nothing on a fresh object still assigns the
            ' reference and sets the key to Nothing, after which the raw key setter is locked.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MemberCoreConfirmType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' The reference is cleared before the old parent's collection removes this
                    ' record, so during that Remove call this side already reports no parent.
                    Me._MW_MemberCoreConfirmType1.Entity = Nothing
                    previousValue.MemberCoreConfirmNIDs.Remove(Me)
                End If
                Me._MW_MemberCoreConfirmType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    ' Updating the new parent's collection keeps both sides in step. Moving from a
                    ' type with ID 2 to one with ID 5 removes this record from the first one's
                    ' MemberCoreConfirmNIDs, adds it to the second's and sets the key to 5.
                    value.MemberCoreConfirmNIDs.Add(Me)
                    ' The key field is written directly rather than through
                    ' MW_MemberCoreConfirmType, whose setter would now throw because the reference
                    ' has just been assigned. As a result, no separate change event is raised for
                    ' the key property.
                    Me._MW_MemberCoreConfirmType = value.ID
                Else
                    ' Clearing the parent leaves the key as Nothing, which maps to NULL in the
                    ' SmallInt column.
                    Me._MW_MemberCoreConfirmType = CType(Nothing,Short?)
                End If
                ' Only the association property's name is reported, even though the key field
                ' changed as well.
                Me.SendPropertyChanged("MW_MemberCoreConfirmType1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_MemberCoreConfirmNID", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set
            ' Same detach, attach and key-copy order as MW_MemberCoreConfirmType1, with a Decimal
            ' key copied from ProjectNID.ID.
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._ProjectNID1.Entity = Nothing
                    ' The old project's MemberCoreConfirmNIDs collection loses this record before
                    ' the new project's collection gains it.
                    previousValue.MemberCoreConfirmNIDs.Remove(Me)
                End If
                Me._ProjectNID1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreConfirmNIDs.Add(Me)
                    Me._ProjectNID = value.ID
                Else
                    Me._ProjectNID = CType(Nothing,Decimal?)
                End If
                Me.SendPropertyChanged("ProjectNID1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreConfirmNID", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set
            ' Same sequence for the member link: the old MemberCore loses this record, the new one
            ' gains it, and _MemberCore takes its ID or Nothing.
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreConfirmNIDs.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreConfirmNIDs.Add(Me)
                    ' Written past the MemberCore setter for the same reason as the other keys:
                    ' that setter would throw now that _MemberCore1 is assigned.
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = CType(Nothing,Decimal?)
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Raised with the shared empty-name arguments, so handlers learn only that some property of
    ''' this object is about to change.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Overridable so a subclass can intercept notifications; the check on the event's backing
    ''' field skips raising when no handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging() 
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Fresh arguments are created on each call because each one carries the property name, unlike
    ''' the single shared instance used for PropertyChanging.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String]) 
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Mapped to dbo.MemberCoreElection. Ties an election record to a MemberCore, a BI_City and a
''' BI_ElectionCourse through three nullable keys, and holds election user, date, time and serial as
''' strings.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreElection")>  _
Public Class MemberCoreElection
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A separate shared instance per class, used the same way: PropertyChanging never names the
    ''' property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Decimal
    
    ''' <summary>
    ''' Integer key, unlike MemberCore's Decimal; BI_ElectionCourse1's setter fills it from the
    ''' related course's ID.
    ''' </summary>
    Private _BI_ElectionCourse As System.Nullable(Of Integer)
    
    Private _MemberCore As System.Nullable(Of Decimal)
    
    Private _CreatedDate As String
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _ElectionUser As String
    
    Private _ElectionDate As String
    
    Private _ElectionTime As String
    
    ''' <summary>
    ''' BI_City is also an Integer key, kept in step with BI_City1 the same way the course key
    ''' follows its reference.
    ''' </summary>
    Private _BI_City As System.Nullable(Of Integer)
    
    Private _ElectionSerial As String
    
    Private _BI_City1 As EntityRef(Of BI_City)
    
    Private _BI_ElectionCourse1 As EntityRef(Of BI_ElectionCourse)
    
    Private _MemberCore1 As EntityRef(Of MemberCore)
    
    Public Sub New()
        MyBase.New
        Me._BI_City1 = New EntityRef(Of BI_City)
        Me._BI_ElectionCourse1 = New EntityRef(Of BI_ElectionCourse)
        Me._MemberCore1 = New EntityRef(Of MemberCore)
    End Sub
    
    ''' <summary>
    ''' Identity key, generated on insert and synced back exactly as in MemberCoreConfirmNID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ElectionCourse", DbType:="Int")>  _
    Public Property BI_ElectionCourse() As System.Nullable(Of Integer)
        Get
            Return Me._BI_ElectionCourse
        End Get
        Set
            If (Me._BI_ElectionCourse.Equals(value) = false) Then
                ' While BI_ElectionCourse1 holds a loaded or assigned course, a different number
                ' here throws rather than leaving key and object out of step.
                If Me._BI_ElectionCourse1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_ElectionCourse = value
                Me.SendPropertyChanged("BI_ElectionCourse")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set
            If (Me._MemberCore.Equals(value) = false) Then
                ' Same lock on the member key as in the confirmation class, tied to this class's
                ' own _MemberCore1.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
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
    
    ''' <summary>
    ''' NVarChar(50) here, narrower than ConfirmUser's 250 in the confirmation class; neither setter
    ''' checks length.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ElectionUser", DbType:="NVarChar(50)")>  _
    Public Property ElectionUser() As String
        Get
            Return Me._ElectionUser
        End Get
        Set
            If (String.Equals(Me._ElectionUser, value) = false) Then
                Me.SendPropertyChanging
                Me._ElectionUser = value
                Me.SendPropertyChanged("ElectionUser")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ElectionDate and ElectionTime are separate strings; nothing here combines, parses or
    ''' validates them.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ElectionDate", DbType:="NVarChar(50)")>  _
    Public Property ElectionDate() As String
        Get
            Return Me._ElectionDate
        End Get
        Set
            If (String.Equals(Me._ElectionDate, value) = false) Then
                Me.SendPropertyChanging
                Me._ElectionDate = value
                Me.SendPropertyChanged("ElectionDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ElectionTime", DbType:="NVarChar(50)")>  _
    Public Property ElectionTime() As String
        Get
            Return Me._ElectionTime
        End Get
        Set
            If (String.Equals(Me._ElectionTime, value) = false) Then
                Me.SendPropertyChanging
                Me._ElectionTime = value
                Me.SendPropertyChanged("ElectionTime")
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
                ' The city key is locked once BI_City1 holds a loaded or assigned city; change the
                ' city through BI_City1 instead.
                If Me._BI_City1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_City = value
                Me.SendPropertyChanged("BI_City")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Plain string column; no uniqueness or format rule is applied in this class.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ElectionSerial", DbType:="NVarChar(250)")>  _
    Public Property ElectionSerial() As String
        Get
            Return Me._ElectionSerial
        End Get
        Set
            If (String.Equals(Me._ElectionSerial, value) = false) Then
                Me.SendPropertyChanging
                Me._ElectionSerial = value
                Me.SendPropertyChanged("ElectionSerial")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Links through BI_City to BI_City.ID; this side holds the key, and the city side exposes a
    ''' MemberCoreElections collection.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_MemberCoreElection", Storage:="_BI_City1", ThisKey:="BI_City", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_City1() As BI_City
        Get
            Return Me._BI_City1.Entity
        End Get
        Set
            Dim previousValue As BI_City = Me._BI_City1.Entity
            ' Runs on a real change or on the first assignment, so setting Nothing on a fresh
            ' record still locks the BI_City key at Nothing.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_City1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._BI_City1.Entity = Nothing
                    ' The old city's MemberCoreElections collection drops this record after the
                    ' reference has been cleared, mirroring the confirmation class.
                    previousValue.MemberCoreElections.Remove(Me)
                End If
                Me._BI_City1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreElections.Add(Me)
                    ' Copied straight into the field: the BI_City setter would throw here because
                    ' BI_City1 is now assigned.
                    Me._BI_City = value.ID
                Else
                    Me._BI_City = CType(Nothing,Integer?)
                End If
                Me.SendPropertyChanged("BI_City1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ElectionCourse_MemberCoreElection", Storage:="_BI_ElectionCourse1", ThisKey:="BI_ElectionCourse", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_ElectionCourse1() As BI_ElectionCourse
        Get
            Return Me._BI_ElectionCourse1.Entity
        End Get
        Set
            Dim previousValue As BI_ElectionCourse = Me._BI_ElectionCourse1.Entity
            ' Same first-assignment rule as BI_City1, applied to the course reference.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_ElectionCourse1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._BI_ElectionCourse1.Entity = Nothing
                    previousValue.MemberCoreElections.Remove(Me)
                End If
                Me._BI_ElectionCourse1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreElections.Add(Me)
                    ' A course with ID 12 leaves _BI_ElectionCourse at 12; a later assignment of
                    ' Nothing resets it to Nothing and removes this record from that course's
                    ' MemberCoreElections.
                    Me._BI_ElectionCourse = value.ID
                Else
                    Me._BI_ElectionCourse = CType(Nothing,Integer?)
                End If
                Me.SendPropertyChanged("BI_ElectionCourse1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreElection", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            ' Same sequence for the member link, updating each MemberCore's MemberCoreElections
            ' collection rather than MemberCoreConfirmNIDs.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreElections.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreElections.Add(Me)
                    ' Bypasses the MemberCore setter, which would throw now that the reference
                    ' holds a value.
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = CType(Nothing,Decimal?)
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Shares the empty-name behaviour of the confirmation class, since every setter here passes
    ''' through SendPropertyChanging.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Every setter in this class calls this before writing a field, so a subclass override sees
    ''' each pending change first.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging() 
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Called after the field is written, so handlers reading the property get the new value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String]) 
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
