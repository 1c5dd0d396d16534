' Maps one row of dbo.BI_ElectionCourse to a LINQ to SQL object with an Integer identity key and
' two child collections, election serial ranges and member core elections. Both children join on
' their BI_ElectionCourse column. Each column property writes through the same guarded order:
' compare with the stored value, call the Changing hook, raise PropertyChanging, store, raise
' PropertyChanged with the name, call the Changed hook. The constructor wires both EntitySets to
' callbacks that point a child's BI_ElectionCourse1 reference at this object when it joins a set
' and clear it when it leaves. Dates and times are kept as plain strings and never parsed.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_ElectionCourse")>  _
Partial Public Class BI_ElectionCourse
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One args instance with an empty property name serves every PropertyChanging raise on all
    ''' objects of this class. Listeners learn that something on the row will change, not what.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Integer matches the Int IDENTITY column. A new object holds 0 here until an insert copies
    ''' back the generated value.
    ''' </summary>
    Private _ID As Integer
    
    Private _Description As String
    
    Private _EntityCode As String
    
    ''' <summary>
    ''' The course date and the start and end times are stored as text in NVarChar columns. No
    ''' format is enforced, and nothing here relates StartTime to EndTime, so any strings are
    ''' accepted.
    ''' </summary>
    Private _ElectionCourseDate As String
    
    Private _StartTime As String
    
    Private _EndTime As String
    
    ''' <summary>
    ''' CreatedDate and ModifiedDate map to NChar(10), which SQL Server pads with spaces. Text saved
    ''' as "abc" comes back ten characters long and no longer equals "abc" in the setters.
    ''' </summary>
    Private _CreatedDate As String
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Both sets are created once in the constructor and kept for the object's lifetime; their
    ''' property setters replace only their contents.
    ''' </summary>
    Private _ElectionSerialRanges As EntitySet(Of ElectionSerialRange)
    
    Private _MemberCoreElections As EntitySet(Of MemberCoreElection)
    
    #Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
    Partial Private Sub OnIDChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnIDChanged()
    End Sub
    Partial Private Sub OnDescriptionChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnDescriptionChanged()
    End Sub
    Partial Private Sub OnEntityCodeChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnEntityCodeChanged()
    End Sub
    Partial Private Sub OnElectionCourseDateChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnElectionCourseDateChanged()
    End Sub
    Partial Private Sub OnStartTimeChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnStartTimeChanged()
    End Sub
    Partial Private Sub OnEndTimeChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnEndTimeChanged()
    End Sub
    Partial Private Sub OnCreatedDateChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCreatedDateChanged()
    End Sub
    Partial Private Sub OnModifierChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnModifierChanged()
    End Sub
    Partial Private Sub OnModifiedDateChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnModifiedDateChanged()
    End Sub
    Partial Private Sub OnCreatorChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnCreatorChanged()
    End Sub
    #End Region
    
    ''' <summary>
    ''' The sets exist before OnCreated runs, so a hook implementation finds them ready. Each set
    ''' receives the callbacks that keep a child's back-reference matched to its membership.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._ElectionSerialRanges = New EntitySet(Of ElectionSerialRange)(AddressOf Me.attach_ElectionSerialRanges, AddressOf Me.detach_ElectionSerialRanges)
        Me._MemberCoreElections = New EntitySet(Of MemberCoreElection)(AddressOf Me.attach_MemberCoreElections, AddressOf Me.detach_MemberCoreElections)
        Me.OnCreated
    End Sub
    
    ''' <summary>
    ''' The database assigns the ID, and AutoSync.OnInsert writes it into _ID after the insert.
    ''' Storage lets loaded rows fill _ID directly, skipping this setter and its events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set
            ' Assigning the stored ID again raises nothing; only a different number runs the hooks
            ' and notifications.
            If ((Me._ID = value)  _
                        = false) Then
                Me.OnIDChanging(value)
                ' Raised before the write so that a tracker listening to PropertyChanging can
                ' record the original value first.
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
                Me.OnIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' The static String.Equals is case-sensitive and accepts Nothing on either side. "x"
            ' to "X" counts as a change, Nothing to Nothing does not, and Nothing to "" does.
            If (String.Equals(Me._Description, value) = false) Then
                Me.OnDescriptionChanging(value)
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
                Me.OnDescriptionChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' EntityCode is NVarChar(250) here. A longer string passes the setter and meets the column
    ''' limit only when the row is saved.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="NVarChar(250)")>  _
    Public Property EntityCode() As String
        Get
            Return Me._EntityCode
        End Get
        Set
            If (String.Equals(Me._EntityCode, value) = false) Then
                Me.OnEntityCodeChanging(value)
                Me.SendPropertyChanging
                Me._EntityCode = value
                Me.SendPropertyChanged("EntityCode")
                Me.OnEntityCodeChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ElectionCourseDate", DbType:="NVarChar(250)")>  _
    Public Property ElectionCourseDate() As String
        Get
            Return Me._ElectionCourseDate
        End Get
        Set
            If (String.Equals(Me._ElectionCourseDate, value) = false) Then
                Me.OnElectionCourseDateChanging(value)
                Me.SendPropertyChanging
                Me._ElectionCourseDate = value
                Me.SendPropertyChanged("ElectionCourseDate")
                Me.OnElectionCourseDateChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StartTime", DbType:="NVarChar(50)")>  _
    Public Property StartTime() As String
        Get
            Return Me._StartTime
        End Get
        Set
            ' Times are compared as text, so "9:00" and "09:00" are different values, and
            ' switching between them raises the change events.
            If (String.Equals(Me._StartTime, value) = false) Then
                Me.OnStartTimeChanging(value)
                Me.SendPropertyChanging
                Me._StartTime = value
                Me.SendPropertyChanged("StartTime")
                Me.OnStartTimeChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndTime", DbType:="NVarChar(50)")>  _
    Public Property EndTime() As String
        Get
            Return Me._EndTime
        End Get
        Set
            If (String.Equals(Me._EndTime, value) = false) Then
                Me.OnEndTimeChanging(value)
                Me.SendPropertyChanging
                Me._EndTime = value
                Me.SendPropertyChanged("EndTime")
                Me.OnEndTimeChanged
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
                Me.OnCreatedDateChanging(value)
                Me.SendPropertyChanging
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
                Me.OnCreatedDateChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            ' Under Nullable Equals, Nothing equals Nothing while 7 and Nothing differ. Clearing a
            ' Modifier that holds a value raises the events; clearing one that is already Nothing
            ' does not.
            If (Me._Modifier.Equals(value) = false) Then
                Me.OnModifierChanging(value)
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
                Me.OnModifierChanged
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
                Me.OnModifiedDateChanging(value)
                Me.SendPropertyChanging
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
                Me.OnModifiedDateChanged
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
                Me.OnCreatorChanging(value)
                Me.SendPropertyChanging
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
                Me.OnCreatorChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Holds the ElectionSerialRange rows whose BI_ElectionCourse column equals this ID. Their
    ''' object reference back here is BI_ElectionCourse1, the property that the attach and detach
    ''' callbacks set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ElectionCourse_ElectionSerialRange", Storage:="_ElectionSerialRanges", ThisKey:="ID", OtherKey:="BI_ElectionCourse")>  _
    Public Property ElectionSerialRanges() As EntitySet(Of ElectionSerialRange)
        Get
            Return Me._ElectionSerialRanges
        End Get
        Set
            ' Assign fills the existing set from the given collection rather than swapping the
            ' field, so the constructor's callbacks still run for the items.
            Me._ElectionSerialRanges.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ElectionCourse_MemberCoreElection", Storage:="_MemberCoreElections", ThisKey:="ID", OtherKey:="BI_ElectionCourse")>  _
    Public Property MemberCoreElections() As EntitySet(Of MemberCoreElection)
        Get
            Return Me._MemberCoreElections
        End Get
        Set
            Me._MemberCoreElections.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Nothing is raised when no handler is attached. Every setter and both attach/detach pairs
    ''' call this before altering state.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Each call creates fresh args that carry the property name, unlike the shared nameless args
    ''' used for PropertyChanging.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, (New PropertyChangedEventArgs(propertyName)))
        End If
    End Sub
    
    ''' <summary>
    ''' Runs when a serial range is added to the set. This course announces a pending change first,
    ''' then the range's reference is pointed here, so a single Add updates both sides.
    ''' </summary>
    Private Sub attach_ElectionSerialRanges(ByVal entity As ElectionSerialRange)
        Me.SendPropertyChanging
        entity.BI_ElectionCourse1 = Me
    End Sub
    
    ''' <summary>
    ''' Runs on removal: the range's reference is cleared after this course announces the change.
    ''' </summary>
    Private Sub detach_ElectionSerialRanges(ByVal entity As ElectionSerialRange)
        Me.SendPropertyChanging
        entity.BI_ElectionCourse1 = Nothing
    End Sub
    
    ''' <summary>
    ''' Same two steps for member core elections; an election added to this set gets its
    ''' BI_ElectionCourse1 pointed at this course.
    ''' </summary>
    Private Sub attach_MemberCoreElections(ByVal entity As MemberCoreElection)
        Me.SendPropertyChanging
        entity.BI_ElectionCourse1 = Me
    End Sub
    
    Private Sub detach_MemberCoreElections(ByVal entity As MemberCoreElection)
        Me.SendPropertyChanging
        entity.BI_ElectionCourse1 = Nothing
    End Sub
End Class
