' Maps four database tables to LINQ to SQL entity classes, each holding a SmallInt primary key, a
' nullable description of up to 250 characters, and one or two child collections linked by that
' key. Every scalar setter compares the new value with the stored one and, only when they differ,
' raises PropertyChanging before the write and PropertyChanged after it, which lets a DataContext
' record original values before the first change. Each child collection is an EntitySet built in
' the constructor with attach and detach callbacks, so adding or removing a child sets or clears
' the child's reference back to this parent. The four classes repeat the same pattern with
' different child types.
#Region "Usings"
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

#End Region
#Region "MW_MassageFlowType Table"
''' <summary>
''' The Table attribute binds this class to dbo.MW_MassageFlowType; a DataContext materializes rows
''' as instances of it and follows their changes through the two notification interfaces.
''' </summary>
<Table(Name:="dbo.MW_MassageFlowType")> _
Public Class MW_MassageFlowType
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A single shared args object with an empty property name is reused for every PropertyChanging
    ''' event, so nothing is allocated per change, but listeners cannot learn from it which property
    ''' is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As  _
            System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Backing field for the key column; being Short, it holds 0 until it is set or loaded.
    ''' </summary>
    Private _ID As Short
    
    Private _Description As String
    
    ''' <summary>
    ''' Holds the child rows whose key column matches ID; created once in the constructor and kept
    ''' for the object's lifetime, because the property setter copies into it rather than replacing
    ''' it.
    ''' </summary>
    Private _MemberCoreMassages As EntitySet(Of MemberCoreMassage)
    
    Public Sub New()
        MyBase.New
        ' Passing attach and detach delegates makes the EntitySet call them whenever a child is
        ' added to or removed from the set, which is how each child's back-reference stays in step
        ' with the collection.
        Me._MemberCoreMassages = New EntitySet(Of MemberCoreMassage)(AddressOf Me.attach_MemberCoreMassages, AddressOf Me.detach_MemberCoreMassages)
    End Sub
    
    ''' <summary>
    ''' Mapped as the primary key, so this value identifies the row and is what child rows are
    ''' matched on through the association below.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set
            ' Equal values return without any event: setting ID from 5 to 5 raises nothing, while
            ' 5 to 7 raises PropertyChanging, stores 7, then raises PropertyChanged with "ID".
            If ((Me._ID = value)  _
                        = false) Then
                ' Must come before the assignment so that a listener on PropertyChanging can still
                ' read the old value.
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The column allows NULL, so Description may be Nothing; the setter does not check the length
    ''' against the 250-character column size.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' The shared String.Equals treats two Nothing values as equal and compares text
            ' case-sensitively, so changing "abc" to "ABC" raises both events, while Nothing to
            ' Nothing raises none.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The association joins ID to the child's MW_MassageFlowType column, so a child belongs to
    ''' this set when that column equals this ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MassageFlowType_MemberCoreMassage", Storage:="_MemberCoreMassages", ThisKey:="ID", OtherKey:="MW_MassageFlowType")>  _
    Public Property MemberCoreMassages() As EntitySet(Of MemberCoreMassage)
        Get
            Return Me._MemberCoreMassages
        End Get
        Set
            ' Assign replaces the contents of the existing EntitySet with the items of value
            ' instead of swapping the instance, so removals and additions go through the detach
            ' and attach callbacks.
            Me._MemberCoreMassages.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Overridable hook announcing an upcoming change; it raises the event only when at least one
    ''' handler is subscribed, and always passes the shared empty-name args.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Raises PropertyChanged with the given name after a value has been stored; a new args object
    ''' is created per call because, unlike the changing event, it carries the property name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Called by the EntitySet when a child is added: it first signals a change on this parent,
    ''' then points the child's MW_MassageFlowType1 at this instance so both ends of the
    ''' relationship agree.
    ''' </summary>
    Private Sub attach_MemberCoreMassages(ByVal entity As MemberCoreMassage)
        Me.SendPropertyChanging
        entity.MW_MassageFlowType1 = Me
    End Sub
    
    ''' <summary>
    ''' Called by the EntitySet when a child is removed; after the same change signal, clearing
    ''' MW_MassageFlowType1 breaks the child's link to this parent.
    ''' </summary>
    Private Sub detach_MemberCoreMassages(ByVal entity As MemberCoreMassage)
        Me.SendPropertyChanging
        entity.MW_MassageFlowType1 = Nothing
    End Sub
End Class
#End Region

#Region "MW_MassageType Table"
''' <summary>
''' Same pattern bound to dbo.MW_MassageType, but this class owns two child collections,
''' BI_MassageGroup and MemberCoreMassage rows, both matched on this ID.
''' </summary>
<Table(Name:="dbo.MW_MassageType")> _
Public Class MW_MassageType
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As  _
            System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Short
    
    Private _Description As String
    
    ''' <summary>
    ''' Child rows whose MW_MassageType column equals ID; kept in step through
    ''' attach_BI_MassageGroups and detach_BI_MassageGroups.
    ''' </summary>
    Private _BI_MassageGroups As EntitySet(Of BI_MassageGroup)
    
    Private _MemberCoreMassages As EntitySet(Of MemberCoreMassage)
    
    Public Sub New()
        MyBase.New
        ' Each collection gets its own callback pair, so a BI_MassageGroup and a MemberCoreMassage
        ' are each linked back through their own MW_MassageType1 property.
        Me._BI_MassageGroups = New EntitySet(Of BI_MassageGroup)(AddressOf Me.attach_BI_MassageGroups, AddressOf Me.detach_BI_MassageGroups)
        Me._MemberCoreMassages = New EntitySet(Of MemberCoreMassage)(AddressOf Me.attach_MemberCoreMassages, AddressOf Me.detach_MemberCoreMassages)
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set
            ' As in the other classes, an unchanged key raises no events, so reassigning the same
            ' value does not signal a change to listeners.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MassageType_BI_MassageGroup", Storage:="_BI_MassageGroups", ThisKey:="ID", OtherKey:="MW_MassageType")>  _
    Public Property BI_MassageGroups() As EntitySet(Of BI_MassageGroup)
        Get
            Return Me._BI_MassageGroups
        End Get
        Set
            Me._BI_MassageGroups.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' A MemberCoreMassage row can also belong to an MW_MassageFlowType set; this association uses
    ''' its separate MW_MassageType column, so the two memberships are independent.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MassageType_MemberCoreMassage", Storage:="_MemberCoreMassages", ThisKey:="ID", OtherKey:="MW_MassageType")>  _
    Public Property MemberCoreMassages() As EntitySet(Of MemberCoreMassage)
        Get
            Return Me._MemberCoreMassages
        End Get
        Set
            Me._MemberCoreMassages.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Adding a group to BI_MassageGroups routes here; the parent's changing signal is raised
    ''' before the child's reference is set.
    ''' </summary>
    Private Sub attach_BI_MassageGroups(ByVal entity As BI_MassageGroup)
        Me.SendPropertyChanging
        entity.MW_MassageType1 = Me
    End Sub
    
    Private Sub detach_BI_MassageGroups(ByVal entity As BI_MassageGroup)
        Me.SendPropertyChanging
        entity.MW_MassageType1 = Nothing
    End Sub
    
    Private Sub attach_MemberCoreMassages(ByVal entity As MemberCoreMassage)
        Me.SendPropertyChanging
        entity.MW_MassageType1 = Me
    End Sub
    
    ''' <summary>
    ''' Removal from MemberCoreMassages clears only the MW_MassageType1 side; any
    ''' MW_MassageFlowType1 link the same child holds is left as it is.
    ''' </summary>
    Private Sub detach_MemberCoreMassages(ByVal entity As MemberCoreMassage)
        Me.SendPropertyChanging
        entity.MW_MassageType1 = Nothing
    End Sub
End Class
#End Region

#Region "MW_MemberActivityConfirm Table"
''' <summary>
''' Bound to dbo.MW_MemberActivityConfirm with the same key, description and notification behavior;
''' its single child collection holds MemberCoreActivityResponse rows.
''' </summary>
<Table(Name:="dbo.MW_MemberActivityConfirm")> _
Public Class MW_MemberActivityConfirm
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As  _
            System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Short
    
    Private _Description As String
    
    Private _MemberCoreActivityResponses As EntitySet(Of MemberCoreActivityResponse)
    
    Public Sub New()
        MyBase.New
        ' Created once here; the property setter later fills this same instance, so references
        ' taken earlier keep seeing the current children.
        Me._MemberCoreActivityResponses = New EntitySet(Of MemberCoreActivityResponse)(AddressOf Me.attach_MemberCoreActivityResponses, AddressOf Me.detach_MemberCoreActivityResponses)
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Short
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Children match when their MW_MemberActivityConfirm column equals this ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberActivityConfirm_MemberCoreActivityResponse", Storage:="_MemberCoreActivityResponses", ThisKey:="ID", OtherKey:="MW_MemberActivityConfirm")>  _
    Public Property MemberCoreActivityResponses() As EntitySet(Of MemberCoreActivityResponse)
        Get
            Return Me._MemberCoreActivityResponses
        End Get
        Set
            Me._MemberCoreActivityResponses.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' The changing signal precedes setting MW_MemberActivityConfirm1, the same order used by every
    ''' attach and detach callback in these classes.
    ''' </summary>
    Private Sub attach_MemberCoreActivityResponses(ByVal entity As MemberCoreActivityResponse)
        Me.SendPropertyChanging
        entity.MW_MemberActivityConfirm1 = Me
    End Sub
    
    Private Sub detach_MemberCoreActivityResponses(ByVal entity As MemberCoreActivityResponse)
        Me.SendPropertyChanging
        entity.MW_MemberActivityConfirm1 = Nothing
    End Sub
End Class
#End Region

#Region "MW_MemberCompanyActive Table"
''' <summary>
''' Bound to dbo.MW_MemberCompanyActive; identical structure, with MemberCoreCompany rows as
''' children keyed by their MW_MemberCompanyActive column.
''' </summary>
<Table(Name:="dbo.MW_MemberCompanyActive")> _
Public Class MW_MemberCompanyActive
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As  _
            System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Short
    
    Private _Description As String
    
    Private _MemberCoreCompanies As EntitySet(Of MemberCoreCompany)
    
    Public Sub New()
        MyBase.New
        Me._MemberCoreCompanies = New EntitySet(Of MemberCoreCompany)(AddressOf Me.attach_MemberCoreCompanies, AddressOf Me.detach_MemberCoreCompanies)
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Short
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' Example: with Nothing stored and "x" assigned, String.Equals returns False, so
            ' PropertyChanging fires, "x" is stored, then PropertyChanged fires with
            ' "Description".
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCompanyActive_MemberCoreCompany", Storage:="_MemberCoreCompanies", ThisKey:="ID", OtherKey:="MW_MemberCompanyActive")>  _
    Public Property MemberCoreCompanies() As EntitySet(Of MemberCoreCompany)
        Get
            Return Me._MemberCoreCompanies
        End Get
        Set
            Me._MemberCoreCompanies.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Called when a company row joins MemberCoreCompanies; after it runs, the child's
    ''' MW_MemberCompanyActive1 refers to this instance.
    ''' </summary>
    Private Sub attach_MemberCoreCompanies(ByVal entity As MemberCoreCompany)
        Me.SendPropertyChanging
        entity.MW_MemberCompanyActive1 = Me
    End Sub
    
    ''' <summary>
    ''' Called on removal from MemberCoreCompanies; sets MW_MemberCompanyActive1 to Nothing after
    ''' signalling the change on this parent.
    ''' </summary>
    Private Sub detach_MemberCoreCompanies(ByVal entity As MemberCoreCompany)
        Me.SendPropertyChanging
        entity.MW_MemberCompanyActive1 = Nothing
    End Sub
End Class
#End Region
