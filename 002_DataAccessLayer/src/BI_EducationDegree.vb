' Maps one row of dbo.BI_EducationDegree to a LINQ to SQL object and links it to four child tables
' whose rows refer back to it by ID. Every column setter follows the same order: return early if
' the value is unchanged, call the column's Changing hook, raise PropertyChanging, write the
' field, raise PropertyChanged with the column name, then call the Changed hook. The constructor
' builds the four EntitySet fields with attach and detach callbacks. Adding a child to a set
' points that child's reference property at this object, and removing the child clears the
' reference, so one call updates both sides of the relation.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_EducationDegree")>  _
Partial Public Class BI_EducationDegree
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Every PropertyChanging raise on every instance passes this one object. Its empty name tells
    ''' listeners that the row is about to change without saying which column, and reusing it means
    ''' no allocation on each write.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Short matches the SmallInt column, so an ID lies between -32768 and 32767. On a new object
    ''' it holds 0 until an insert copies back the value the database generated, unless a hook sets
    ''' it first.
    ''' </summary>
    Private _ID As Short
    
    Private _Description As String
    
    Private _EntityCode As String
    
    Private _Modifier As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' The column is NChar(10), so this is kept as a string and never parsed as a date. SQL Server
    ''' pads shorter text with spaces, so "abc" is read back as "abc" followed by seven spaces.
    ''' </summary>
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _Exp As String
    
    ''' <summary>
    ''' The four sets are created once in the constructor and never replaced. Their property setters
    ''' change only what the sets contain.
    ''' </summary>
    Private _MemberCoreProfileEducationLogs As EntitySet(Of MemberCoreProfileEducationLog)
    
    Private _MemberProfiles As EntitySet(Of MemberProfile)
    
    Private _MemberCoreEducationLogs As EntitySet(Of MemberCoreEducationLog)
    
    Private _MemberCoreInfos As EntitySet(Of MemberCoreInfo)
    
    #Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
    Partial Private Sub OnIDChanging(ByVal value As Short)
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
    Partial Private Sub OnCreatedDateChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCreatedDateChanged()
    End Sub
    Partial Private Sub OnExpChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnExpChanged()
    End Sub
    #End Region
    
    ''' <summary>
    ''' The sets are built before OnCreated runs, so a hook written in another part of the class
    ''' finds them empty and ready to use. Each set gets this object's callbacks, which keep a
    ''' child's back-reference in step with its membership.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._MemberCoreProfileEducationLogs = New EntitySet(Of MemberCoreProfileEducationLog)(AddressOf Me.attach_MemberCoreProfileEducationLogs, AddressOf Me.detach_MemberCoreProfileEducationLogs)
        Me._MemberProfiles = New EntitySet(Of MemberProfile)(AddressOf Me.attach_MemberProfiles, AddressOf Me.detach_MemberProfiles)
        Me._MemberCoreEducationLogs = New EntitySet(Of MemberCoreEducationLog)(AddressOf Me.attach_MemberCoreEducationLogs, AddressOf Me.detach_MemberCoreEducationLogs)
        Me._MemberCoreInfos = New EntitySet(Of MemberCoreInfo)(AddressOf Me.attach_MemberCoreInfos, AddressOf Me.detach_MemberCoreInfos)
        Me.OnCreated
    End Sub
    
    ''' <summary>
    ''' IsDbGenerated with AutoSync.OnInsert means the database assigns the ID and LINQ to SQL
    ''' writes it into _ID after the insert. Because Storage names the field, loaded rows fill _ID
    ''' directly without running this setter or raising its events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set
            ' Assigning the ID it already holds raises nothing and leaves the object unchanged in
            ' the eyes of any tracker.
            If ((Me._ID = value)  _
                        = false) Then
                Me.OnIDChanging(value)
                ' PropertyChanging is raised before the field is written. A tracker that copies
                ' the object on this event therefore captures the old value; if the event came
                ' after the write, the copy would already hold the new value.
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
                Me.OnIDChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The setter does not check length against the 250-character column. A longer string is
    ''' accepted here and meets the limit only when the row is saved.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' The static String.Equals compares case-sensitively and treats two Nothing values as
            ' equal. So "abc" to "ABC" raises both events, Nothing to Nothing raises none, and
            ' Nothing to an empty string counts as a change.
            If (String.Equals(Me._Description, value) = false) Then
                Me.OnDescriptionChanging(value)
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
                Me.OnDescriptionChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="NVarChar(50)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            ' Nullable Equals counts two Nothing values as equal and a number as unequal to
            ' Nothing. Changing 5 to Nothing fires the events; assigning Nothing when the field
            ' already holds Nothing does not.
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Exp", DbType:="NVarChar(250)")>  _
    Public Property Exp() As String
        Get
            Return Me._Exp
        End Get
        Set
            If (String.Equals(Me._Exp, value) = false) Then
                Me.OnExpChanging(value)
                Me.SendPropertyChanging
                Me._Exp = value
                Me.SendPropertyChanged("Exp")
                Me.OnExpChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This relation joins on the child's BI_EducationDegreesecond column, and the child's
    ''' BI_EducationDegree property is its reference back here (see
    ''' attach_MemberCoreProfileEducationLogs). In the other three relations, BI_EducationDegree is
    ''' instead the key column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EducationDegree_MemberCoreProfileEducationLog", Storage:="_MemberCoreProfileEducationLogs", ThisKey:="ID", OtherKey:="BI_EducationDegreesecond")>  _
    Public Property MemberCoreProfileEducationLogs() As EntitySet(Of MemberCoreProfileEducationLog)
        Get
            Return Me._MemberCoreProfileEducationLogs
        End Get
        Set
            ' Assign copies the given items into the existing set instead of replacing the field.
            ' The callbacks wired in the constructor therefore stay in effect for the items.
            Me._MemberCoreProfileEducationLogs.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EducationDegree_MemberProfile", Storage:="_MemberProfiles", ThisKey:="ID", OtherKey:="BI_EducationDegree")>  _
    Public Property MemberProfiles() As EntitySet(Of MemberProfile)
        Get
            Return Me._MemberProfiles
        End Get
        Set
            Me._MemberProfiles.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EducationDegree_MemberCoreEducationLog", Storage:="_MemberCoreEducationLogs", ThisKey:="ID", OtherKey:="BI_EducationDegree")>  _
    Public Property MemberCoreEducationLogs() As EntitySet(Of MemberCoreEducationLog)
        Get
            Return Me._MemberCoreEducationLogs
        End Get
        Set
            Me._MemberCoreEducationLogs.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EducationDegree_MemberCoreInfo", Storage:="_MemberCoreInfos", ThisKey:="ID", OtherKey:="BI_EducationDegree")>  _
    Public Property MemberCoreInfos() As EntitySet(Of MemberCoreInfo)
        Get
            Return Me._MemberCoreInfos
        End Get
        Set
            Me._MemberCoreInfos.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' With no subscriber, nothing is raised. Every setter and every attach/detach callback calls
    ''' this before changing any state.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Each call builds new args that carry the column name, so unlike the PropertyChanging raise,
    ''' listeners learn which property changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, (New PropertyChangedEventArgs(propertyName)))
        End If
    End Sub
    
    ''' <summary>
    ''' The EntitySet calls this when a log is added. This degree announces a pending change first,
    ''' and then the log's reference is pointed here.
    ''' </summary>
    Private Sub attach_MemberCoreProfileEducationLogs(ByVal entity As MemberCoreProfileEducationLog)
        Me.SendPropertyChanging
        entity.BI_EducationDegree = Me
    End Sub
    
    ''' <summary>
    ''' Runs when a log leaves the set; the log's reference is cleared after this degree announces
    ''' the change.
    ''' </summary>
    Private Sub detach_MemberCoreProfileEducationLogs(ByVal entity As MemberCoreProfileEducationLog)
        Me.SendPropertyChanging
        entity.BI_EducationDegree = Nothing
    End Sub
    
    ''' <summary>
    ''' Same steps for member profiles. Here the back-reference is BI_EducationDegree1, because
    ''' BI_EducationDegree is the key column that the association's OtherKey names.
    ''' </summary>
    Private Sub attach_MemberProfiles(ByVal entity As MemberProfile)
        Me.SendPropertyChanging
        entity.BI_EducationDegree1 = Me
    End Sub
    
    Private Sub detach_MemberProfiles(ByVal entity As MemberProfile)
        Me.SendPropertyChanging
        entity.BI_EducationDegree1 = Nothing
    End Sub
    
    Private Sub attach_MemberCoreEducationLogs(ByVal entity As MemberCoreEducationLog)
        Me.SendPropertyChanging
        entity.BI_EducationDegree1 = Me
    End Sub
    
    Private Sub detach_MemberCoreEducationLogs(ByVal entity As MemberCoreEducationLog)
        Me.SendPropertyChanging
        entity.BI_EducationDegree1 = Nothing
    End Sub
    
    Private Sub attach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
        Me.SendPropertyChanging
        entity.BI_EducationDegree1 = Me
    End Sub
    
    Private Sub detach_MemberCoreInfos(ByVal entity As MemberCoreInfo)
        Me.SendPropertyChanging
        entity.BI_EducationDegree1 = Nothing
    End Sub
End Class
