' Maps each row of the dbo.BI_MemberCoreToPay table to an object that a LINQ to SQL DataContext
' can load, track and save. Every scalar setter compares the new value with the stored one; only a
' real change raises PropertyChanging before the field write and PropertyChanged after it, so that
' tracking sees the edit. Three foreign key columns each have a matching EntityRef. The reference
' setters keep the key field, the reference and the parent's child collection in step. Four
' EntitySets of child rows call attach and detach callbacks that point each child back at this
' object.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.BI_MemberCoreToPay")>  _
Public Class BI_MemberCoreToPay
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty property name serves every PropertyChanging raise, so
    ''' listeners learn that something is about to change but not which property, and no new object
    ''' is made per change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Primary key filled by the database identity column; see the ID property for how it comes
    ''' back after an insert.
    ''' </summary>
    Private _ID As Integer
    
    Private _Description As String
    
    ''' <summary>
    ''' This key field and the two below (_MW_MemberCourse, _ESICourseDate) pair with the EntityRef
    ''' fields further down, and the reference setters write them directly.
    ''' </summary>
    Private _MW_BaseGroupProjectType As System.Nullable(Of Short)
    
    Private _MW_MemberCourse As System.Nullable(Of Short)
    
    Private _BI_ArchiveFileType As System.Nullable(Of Short)
    
    Private _PercentValue As System.Nullable(Of Double)
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _ESICourseDate As System.Nullable(Of Integer)
    
    Private _CountOfDay As System.Nullable(Of Integer)
    
    Private _SeqOrdrIndex As System.Nullable(Of Integer)
    
    Private _FromDate As String
    
    Private _EndDate As String
    
    ''' <summary>
    ''' Child collections whose rows hold this object's ID in their BI_MemberCoreToPay column, as
    ''' the Association attributes on the matching properties declare.
    ''' </summary>
    Private _MemberCoreActivityRequestTotalListToPays As EntitySet(Of MemberCoreActivityRequestTotalListToPay)
    
    Private _ForcedPayToMembers As EntitySet(Of ForcedPayToMember)
    
    Private _MemberCoreActivityRequestToPays As EntitySet(Of MemberCoreActivityRequestToPay)
    
    Private _MemberCoreActivityRequestConfirmToPays As EntitySet(Of MemberCoreActivityRequestConfirmToPay)
    
    ''' <summary>
    ''' Holds the loaded or assigned ESICourseDate parent; its HasLoadedOrAssignedValue flag decides
    ''' whether the scalar ESICourseDate setter may still run.
    ''' </summary>
    Private _ESICourseDate1 As EntityRef(Of ESICourseDate)
    
    Private _MW_BaseGroupProjectType1 As EntityRef(Of MW_BaseGroupProjectType)
    
    Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
    
    ''' <summary>
    ''' Each EntitySet gets the attach and detach callbacks defined at the end of the class, so
    ''' adding or removing a child fixes up that child's back-reference. The EntityRefs start with
    ''' no loaded or assigned value, which leaves the foreign key setters usable on a new object.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._MemberCoreActivityRequestTotalListToPays = New EntitySet(Of MemberCoreActivityRequestTotalListToPay)(AddressOf Me.attach_MemberCoreActivityRequestTotalListToPays, AddressOf Me.detach_MemberCoreActivityRequestTotalListToPays)
        Me._ForcedPayToMembers = New EntitySet(Of ForcedPayToMember)(AddressOf Me.attach_ForcedPayToMembers, AddressOf Me.detach_ForcedPayToMembers)
        Me._MemberCoreActivityRequestToPays = New EntitySet(Of MemberCoreActivityRequestToPay)(AddressOf Me.attach_MemberCoreActivityRequestToPays, AddressOf Me.detach_MemberCoreActivityRequestToPays)
        Me._MemberCoreActivityRequestConfirmToPays = New EntitySet(Of MemberCoreActivityRequestConfirmToPay)(AddressOf Me.attach_MemberCoreActivityRequestConfirmToPays, AddressOf Me.detach_MemberCoreActivityRequestConfirmToPays)
        Me._ESICourseDate1 = New EntityRef(Of ESICourseDate)()
        Me._MW_BaseGroupProjectType1 = New EntityRef(Of MW_BaseGroupProjectType)()
        Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)()
    End Sub
    
    ''' <summary>
    ''' IsDbGenerated with AutoSync.OnInsert makes the database assign the value and has LINQ to SQL
    ''' read it back into _ID after the insert, so a new object shows its real key only once changes
    ''' are submitted.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set
            ' Equal values skip both events, so assigning the current value does not mark the
            ' entity as modified.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side: Nothing to Nothing counts
            ' as no change, and Nothing to "" counts as a change.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MW_BaseGroupProjectType", DbType:="SmallInt")>  _
    Public Property MW_BaseGroupProjectType() As System.Nullable(Of Short)
        Get
            Return Me._MW_BaseGroupProjectType
        End Get
        Set
            ' Nullable.Equals treats two empty values as equal, so Nothing to Nothing is no
            ' change, while Nothing to 3 is one.
            If (Me._MW_BaseGroupProjectType.Equals(value) = false) Then
                ' Once MW_BaseGroupProjectType1 has been loaded (for example by reading it) or
                ' assigned, the raw key can no longer be changed here, and this throws. Change the
                ' parent through MW_BaseGroupProjectType1 instead, which updates the key itself.
                If Me._MW_BaseGroupProjectType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_BaseGroupProjectType = value
                Me.SendPropertyChanged("MW_BaseGroupProjectType")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set
            If (Me._MW_MemberCourse.Equals(value) = false) Then
                If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This column has no EntityRef in this class, so unlike the three key columns its setter has
    ''' no reference guard.
    ''' </summary>
    <Column(Storage:="_BI_ArchiveFileType", DbType:="SmallInt")>  _
    Public Property BI_ArchiveFileType() As System.Nullable(Of Short)
        Get
            Return Me._BI_ArchiveFileType
        End Get
        Set
            If (Me._BI_ArchiveFileType.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._BI_ArchiveFileType = value
                Me.SendPropertyChanged("BI_ArchiveFileType")
            End If
        End Set
    End Property
    
    <Column(Storage:="_PercentValue", DbType:="Float")>  _
    Public Property PercentValue() As System.Nullable(Of Double)
        Get
            Return Me._PercentValue
        End Get
        Set
            If (Me._PercentValue.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._PercentValue = value
                Me.SendPropertyChanged("PercentValue")
            End If
        End Set
    End Property
    
    <Column(Storage:="_Modifier", DbType:="Int")>  _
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
    
    ''' <summary>
    ''' NChar(10) is a fixed-length column, so SQL Server pads a shorter string with spaces to 10
    ''' characters, and a value read back may differ from the one written. The same applies to
    ''' CreatedDate, FromDate and EndDate.
    ''' </summary>
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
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
    
    <Column(Storage:="_Creator", DbType:="Int")>  _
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
    
    <Column(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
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
    
    <Column(Storage:="_ESICourseDate", DbType:="Int")>  _
    Public Property ESICourseDate() As System.Nullable(Of Integer)
        Get
            Return Me._ESICourseDate
        End Get
        Set
            ' Same guard as MW_BaseGroupProjectType: once ESICourseDate1 is loaded or assigned,
            ' changing this key directly throws.
            If (Me._ESICourseDate.Equals(value) = false) Then
                If Me._ESICourseDate1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._ESICourseDate = value
                Me.SendPropertyChanged("ESICourseDate")
            End If
        End Set
    End Property
    
    <Column(Storage:="_CountOfDay", DbType:="Int")>  _
    Public Property CountOfDay() As System.Nullable(Of Integer)
        Get
            Return Me._CountOfDay
        End Get
        Set
            If (Me._CountOfDay.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._CountOfDay = value
                Me.SendPropertyChanged("CountOfDay")
            End If
        End Set
    End Property
    
    <Column(Storage:="_SeqOrdrIndex", DbType:="Int")>  _
    Public Property SeqOrdrIndex() As System.Nullable(Of Integer)
        Get
            Return Me._SeqOrdrIndex
        End Get
        Set
            If (Me._SeqOrdrIndex.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._SeqOrdrIndex = value
                Me.SendPropertyChanged("SeqOrdrIndex")
            End If
        End Set
    End Property
    
    <Column(Storage:="_FromDate", DbType:="NChar(10)")>  _
    Public Property FromDate() As String
        Get
            Return Me._FromDate
        End Get
        Set
            If (String.Equals(Me._FromDate, value) = false) Then
                Me.SendPropertyChanging
                Me._FromDate = value
                Me.SendPropertyChanged("FromDate")
            End If
        End Set
    End Property
    
    <Column(Storage:="_EndDate", DbType:="NChar(10)")>  _
    Public Property EndDate() As String
        Get
            Return Me._EndDate
        End Get
        Set
            If (String.Equals(Me._EndDate, value) = false) Then
                Me.SendPropertyChanging
                Me._EndDate = value
                Me.SendPropertyChanged("EndDate")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The setter does not replace the EntitySet object. Assign swaps in the contents of value, so
    ''' the constructor's callbacks run for the children added and removed. The same holds for the
    ''' three collections below.
    ''' </summary>
    <Association(Name:="BI_MemberCoreToPay_MemberCoreActivityRequestTotalListToPay", Storage:="_MemberCoreActivityRequestTotalListToPays", ThisKey:="ID", OtherKey:="BI_MemberCoreToPay")>  _
    Public Property MemberCoreActivityRequestTotalListToPays() As EntitySet(Of MemberCoreActivityRequestTotalListToPay)
        Get
            Return Me._MemberCoreActivityRequestTotalListToPays
        End Get
        Set
            Me._MemberCoreActivityRequestTotalListToPays.Assign(value)
        End Set
    End Property
    
    <Association(Name:="BI_MemberCoreToPay_ForcedPayToMember", Storage:="_ForcedPayToMembers", ThisKey:="ID", OtherKey:="BI_MemberCoreToPay")>  _
    Public Property ForcedPayToMembers() As EntitySet(Of ForcedPayToMember)
        Get
            Return Me._ForcedPayToMembers
        End Get
        Set
            Me._ForcedPayToMembers.Assign(value)
        End Set
    End Property
    
    <Association(Name:="BI_MemberCoreToPay_MemberCoreActivityRequestToPay", Storage:="_MemberCoreActivityRequestToPays", ThisKey:="ID", OtherKey:="BI_MemberCoreToPay")>  _
    Public Property MemberCoreActivityRequestToPays() As EntitySet(Of MemberCoreActivityRequestToPay)
        Get
            Return Me._MemberCoreActivityRequestToPays
        End Get
        Set
            Me._MemberCoreActivityRequestToPays.Assign(value)
        End Set
    End Property
    
    <Association(Name:="BI_MemberCoreToPay_MemberCoreActivityRequestConfirmToPay", Storage:="_MemberCoreActivityRequestConfirmToPays", ThisKey:="ID", OtherKey:="BI_MemberCoreToPay")>  _
    Public Property MemberCoreActivityRequestConfirmToPays() As EntitySet(Of MemberCoreActivityRequestConfirmToPay)
        Get
            Return Me._MemberCoreActivityRequestConfirmToPays
        End Get
        Set
            Me._MemberCoreActivityRequestConfirmToPays.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' Setting this reference also updates the ESICourseDate key field and moves this object
    ''' between the parents' BI_MemberCoreToPays collections.
    ''' </summary>
    <Association(Name:="ESICourseDate_BI_MemberCoreToPay", Storage:="_ESICourseDate1", ThisKey:="ESICourseDate", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property ESICourseDate1() As ESICourseDate
        Get
            Return Me._ESICourseDate1.Entity
        End Get
        Set
            Dim previousValue As ESICourseDate = Me._ESICourseDate1.Entity
            ' The second test lets the very first assignment run even when the value equals the
            ' current empty reference. Assigning Nothing to a fresh object therefore still marks
            ' the reference as assigned.
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._ESICourseDate1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' The reference is cleared before the old parent's collection is touched. If
                    ' that collection's removal handler sets this reference back to Nothing, the
                    ' re-entered setter finds an equal, already assigned value and does nothing.
                    Me._ESICourseDate1.Entity = Nothing
                    previousValue.BI_MemberCoreToPays.Remove(Me)
                End If
                Me._ESICourseDate1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.BI_MemberCoreToPays.Add(Me)
                    ' The key is written to the field, not through the ESICourseDate property,
                    ' because the reference now counts as assigned and that property would throw.
                    ' For example, assigning a parent whose ID is 7 leaves ESICourseDate at 7.
                    Me._ESICourseDate = value.ID
                Else
                    ' An empty Nullable stores a database NULL, so clearing the reference also
                    ' clears the key column.
                    Me._ESICourseDate = New Nullable(Of Integer)()
                End If
                Me.SendPropertyChanged("ESICourseDate1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same sequence as ESICourseDate1, for the SmallInt key MW_BaseGroupProjectType: unlink the
    ''' old parent, link the new one, then copy its ID into the Short key field, or clear that field
    ''' for Nothing.
    ''' </summary>
    <Association(Name:="MW_BaseGroupProjectType_BI_MemberCoreToPay", Storage:="_MW_BaseGroupProjectType1", ThisKey:="MW_BaseGroupProjectType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_BaseGroupProjectType1() As MW_BaseGroupProjectType
        Get
            Return Me._MW_BaseGroupProjectType1.Entity
        End Get
        Set
            Dim previousValue As MW_BaseGroupProjectType = Me._MW_BaseGroupProjectType1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MW_BaseGroupProjectType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_BaseGroupProjectType1.Entity = Nothing
                    previousValue.BI_MemberCoreToPays.Remove(Me)
                End If
                Me._MW_BaseGroupProjectType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.BI_MemberCoreToPays.Add(Me)
                    Me._MW_BaseGroupProjectType = value.ID
                Else
                    Me._MW_BaseGroupProjectType = New Nullable(Of Short)()
                End If
                Me.SendPropertyChanged("MW_BaseGroupProjectType1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same sequence again for the MW_MemberCourse key and its parent's BI_MemberCoreToPays
    ''' collection.
    ''' </summary>
    <Association(Name:="MW_MemberCourse_BI_MemberCoreToPay", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberCourse1() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_MemberCourse1.Entity = Nothing
                    previousValue.BI_MemberCoreToPays.Remove(Me)
                End If
                Me._MW_MemberCourse1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.BI_MemberCoreToPays.Add(Me)
                    Me._MW_MemberCourse = value.ID
                Else
                    Me._MW_MemberCourse = New Nullable(Of Short)()
                End If
                Me.SendPropertyChanged("MW_MemberCourse1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' PropertyChangingEvent is the backing delegate that Visual Basic creates for the
    ''' PropertyChanging event. When no handler is attached nothing is raised; otherwise every
    ''' handler receives the shared empty-name arguments.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Unlike SendPropertyChanging, each call builds fresh arguments that carry the name of the
    ''' property that changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' EntitySet calls this when a child is added. It raises PropertyChanging on this object, then
    ''' points the child's BI_MemberCoreToPay1 at this object so that the child side agrees with the
    ''' set.
    ''' </summary>
    Private Sub attach_MemberCoreActivityRequestTotalListToPays(ByVal entity As MemberCoreActivityRequestTotalListToPay)
        Me.SendPropertyChanging
        entity.BI_MemberCoreToPay1 = Me
    End Sub
    
    ''' <summary>
    ''' EntitySet calls this when a child is removed, and it clears the child's BI_MemberCoreToPay1
    ''' reference.
    ''' </summary>
    Private Sub detach_MemberCoreActivityRequestTotalListToPays(ByVal entity As MemberCoreActivityRequestTotalListToPay)
        Me.SendPropertyChanging
        entity.BI_MemberCoreToPay1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Same attach pattern for ForcedPayToMember children.
    ''' </summary>
    Private Sub attach_ForcedPayToMembers(ByVal entity As ForcedPayToMember)
        Me.SendPropertyChanging
        entity.BI_MemberCoreToPay1 = Me
    End Sub
    
    Private Sub detach_ForcedPayToMembers(ByVal entity As ForcedPayToMember)
        Me.SendPropertyChanging
        entity.BI_MemberCoreToPay1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Same attach pattern for MemberCoreActivityRequestToPay children.
    ''' </summary>
    Private Sub attach_MemberCoreActivityRequestToPays(ByVal entity As MemberCoreActivityRequestToPay)
        Me.SendPropertyChanging
        entity.BI_MemberCoreToPay1 = Me
    End Sub
    
    Private Sub detach_MemberCoreActivityRequestToPays(ByVal entity As MemberCoreActivityRequestToPay)
        Me.SendPropertyChanging
        entity.BI_MemberCoreToPay1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Same attach pattern for MemberCoreActivityRequestConfirmToPay children; its detach below
    ''' clears the reference again.
    ''' </summary>
    Private Sub attach_MemberCoreActivityRequestConfirmToPays(ByVal entity As MemberCoreActivityRequestConfirmToPay)
        Me.SendPropertyChanging
        entity.BI_MemberCoreToPay1 = Me
    End Sub
    
    Private Sub detach_MemberCoreActivityRequestConfirmToPays(ByVal entity As MemberCoreActivityRequestConfirmToPay)
        Me.SendPropertyChanging
        entity.BI_MemberCoreToPay1 = Nothing
    End Sub
End Class
