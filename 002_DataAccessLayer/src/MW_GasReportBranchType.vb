' Maps dbo.MW_GasReportBranchType to a LINQ to SQL entity that is the parent side of three
' one-to-many links, all keyed by this object's ID. The ID is a plain primary key rather than an
' identity, so callers must assign it before inserting. The constructor builds three EntitySets,
' each with attach and detach handlers. These set or clear the child's MW_GasReportBranchType1
' back-reference whenever the child enters or leaves a set. Scalar setters raise PropertyChanging
' and PropertyChanged only when the value actually changes.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Data.Linq

<Table(Name:="dbo.MW_GasReportBranchType")> _
Public Class MW_GasReportBranchType
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Private Fields"
    ''' <summary>
    ''' The key is supplied by the caller, not the database. A new instance holds 0 until it is set,
    ''' so two unset new rows would share key 0.
    ''' </summary>
    Private _ID As Short

    Private _Description As String

    ''' <summary>
    ''' Held as a raw SmallInt value; this class declares no association for it.
    ''' </summary>
    Private _MW_GasRequestType As Short

    Private _BI_StepEvvilinCoreSystemTypes As EntitySet(Of BI_StepEvvilinCoreSystemType)

    Private _OwnerGasRequests As EntitySet(Of OwnerGasRequest)

    Private _OwnerProjects As EntitySet(Of OwnerProject)

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
#End Region

    Public Sub New()
        ' All three sets are built before any caller can reach them, each bound to its own attach
        ' and detach pair below.
        Me._BI_StepEvvilinCoreSystemTypes = New EntitySet(Of BI_StepEvvilinCoreSystemType)(AddressOf Me.attach_BI_StepEvvilinCoreSystemTypes, AddressOf Me.detach_BI_StepEvvilinCoreSystemTypes)
        Me._OwnerGasRequests = New EntitySet(Of OwnerGasRequest)(AddressOf Me.attach_OwnerGasRequests, AddressOf Me.detach_OwnerGasRequests)
        Me._OwnerProjects = New EntitySet(Of OwnerProject)(AddressOf Me.attach_OwnerProjects, AddressOf Me.detach_OwnerProjects)
    End Sub

#Region "Database Fields"
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Also called by every attach and detach handler, so adding or removing a child marks this
    ''' parent as changing too.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not PropertyChangingEvent Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not PropertyChangedEvent Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' With no IsDbGenerated or AutoSync, the value held in _ID at submit time is the key that gets
    ''' written.
    ''' </summary>
    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Short)
            ' Equal values are skipped, so re-assigning the current ID raises no events and
            ' records no change.
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_Description", DbType:="NVarChar(250) NOT NULL", CanBeNull:=False)> _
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

    <Column(Storage:="_MW_GasRequestType", DbType:="SmallInt NOT NULL")> _
    Public Property MW_GasRequestType() As Short
        Get
            Return Me._MW_GasRequestType
        End Get
        Set(ByVal value As Short)
            ' Same guard as ID: for example, setting 3 over 3 is ignored, while setting 4 over 3
            ' raises both events.
            If ((Me._MW_GasRequestType = value) = False) Then
                Me.SendPropertyChanging()
                Me._MW_GasRequestType = value
                Me.SendPropertyChanged("MW_GasRequestType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Matches this ID against each child's MW_GasReportBranchType member.
    ''' </summary>
    <Association(Name:="MW_GasReportBranchType_BI_StepEvvilinCoreSystemType", Storage:="_BI_StepEvvilinCoreSystemTypes", ThisKey:="ID", OtherKey:="MW_GasReportBranchType")> _
    Public Property BI_StepEvvilinCoreSystemTypes() As EntitySet(Of BI_StepEvvilinCoreSystemType)
        Get
            Return Me._BI_StepEvvilinCoreSystemTypes
        End Get
        Set(ByVal value As EntitySet(Of BI_StepEvvilinCoreSystemType))
            ' Assign copies the given items into the existing set, which keeps the attach and
            ' detach handlers in effect.
            Me._BI_StepEvvilinCoreSystemTypes.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_GasReportBranchType_OwnerGasRequest", Storage:="_OwnerGasRequests", ThisKey:="ID", OtherKey:="MW_GasReportBranchType")> _
    Public Property OwnerGasRequests() As EntitySet(Of OwnerGasRequest)
        Get
            Return Me._OwnerGasRequests
        End Get
        Set(ByVal value As EntitySet(Of OwnerGasRequest))
            Me._OwnerGasRequests.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_GasReportBranchType_OwnerProject", Storage:="_OwnerProjects", ThisKey:="ID", OtherKey:="MW_GasReportBranchType")> _
    Public Property OwnerProjects() As EntitySet(Of OwnerProject)
        Get
            Return Me._OwnerProjects
        End Get
        Set(ByVal value As EntitySet(Of OwnerProject))
            Me._OwnerProjects.Assign(value)
        End Set
    End Property
#End Region

#Region "Attachment and Detachment Handlers"
    ''' <summary>
    ''' Points the added child's MW_GasReportBranchType1 at this instance so both ends of the link
    ''' agree.
    ''' </summary>
    Private Sub attach_BI_StepEvvilinCoreSystemTypes(ByVal entity As BI_StepEvvilinCoreSystemType)
        Me.SendPropertyChanging()
        entity.MW_GasReportBranchType1 = Me
    End Sub

    ''' <summary>
    ''' Clears the child's back-reference when it is removed from the set.
    ''' </summary>
    Private Sub detach_BI_StepEvvilinCoreSystemTypes(ByVal entity As BI_StepEvvilinCoreSystemType)
        Me.SendPropertyChanging()
        entity.MW_GasReportBranchType1 = Nothing
    End Sub

    ''' <summary>
    ''' Same pattern for OwnerGasRequests: attaching sets MW_GasReportBranchType1 to this object,
    ''' and detaching clears it.
    ''' </summary>
    Private Sub attach_OwnerGasRequests(ByVal entity As OwnerGasRequest)
        Me.SendPropertyChanging()
        entity.MW_GasReportBranchType1 = Me
    End Sub

    Private Sub detach_OwnerGasRequests(ByVal entity As OwnerGasRequest)
        Me.SendPropertyChanging()
        entity.MW_GasReportBranchType1 = Nothing
    End Sub

    ''' <summary>
    ''' Same pattern for OwnerProjects, again after raising PropertyChanging on this parent.
    ''' </summary>
    Private Sub attach_OwnerProjects(ByVal entity As OwnerProject)
        Me.SendPropertyChanging()
        entity.MW_GasReportBranchType1 = Me
    End Sub

    Private Sub detach_OwnerProjects(ByVal entity As OwnerProject)
        Me.SendPropertyChanging()
        entity.MW_GasReportBranchType1 = Nothing
    End Sub
#End Region

End Class
