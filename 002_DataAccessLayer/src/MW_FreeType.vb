' Maps one row of the dbo.MW_FreeType table for LINQ to SQL: a small-integer key, an optional
' description, and two child collections whose rows point back to this key through their
' MW_FreeType column. Every scalar write follows the same sequence of comparing, raising
' PropertyChanging, storing and raising PropertyChanged. The constructor wires each child
' collection to attach and detach callbacks, so adding or removing a child also sets or clears
' that child's MW_FreeType1 reference.
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.MW_FreeType")>  _
Public Class MW_FreeType
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging event,
    ''' because the event only signals that some change is about to happen.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Short
    
    Private _Description As String
    
    Private _MemberCoreSpecializationSanads As System.Data.Linq.EntitySet(Of MemberCoreSpecializationSanad)
    
    Private _MemberCoreActivities As System.Data.Linq.EntitySet(Of MemberCoreActivity)
    
    Public Sub New()
        MyBase.New
        ' The two callbacks run whenever an entity is added to or removed from the set, which
        ' keeps the child side of the relationship in step with this collection.
        Me._MemberCoreSpecializationSanads = New System.Data.Linq.EntitySet(Of MemberCoreSpecializationSanad)(AddressOf Me.attach_MemberCoreSpecializationSanads, AddressOf Me.detach_MemberCoreSpecializationSanads)
        Me._MemberCoreActivities = New System.Data.Linq.EntitySet(Of MemberCoreActivity)(AddressOf Me.attach_MemberCoreActivities, AddressOf Me.detach_MemberCoreActivities)
    End Sub
    
    ''' <summary>
    ''' The key is not marked as database-generated, so the value assigned here is the one written
    ''' on insert.
    ''' </summary>
    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set
            ' An unchanged assignment returns early, so no events fire and the change tracker
            ' records nothing.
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
            ' String.Equals with two arguments treats two Nothing values as equal but Nothing and
            ' an empty string as different, so switching between those two counts as a change.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    <Association(Name:="MW_FreeType_MemberCoreSpecializationSanad", Storage:="_MemberCoreSpecializationSanads", ThisKey:="ID", OtherKey:="MW_FreeType")>  _
    Public Property MemberCoreSpecializationSanads() As System.Data.Linq.EntitySet(Of MemberCoreSpecializationSanad)
        Get
            Return Me._MemberCoreSpecializationSanads
        End Get
        Set
            ' Assign replaces the contents of the existing set rather than the set object itself,
            ' so the attach and detach callbacks still run for each entity that enters or leaves
            ' it.
            Me._MemberCoreSpecializationSanads.Assign(value)
        End Set
    End Property
    
    <Association(Name:="MW_FreeType_MemberCoreActivity", Storage:="_MemberCoreActivities", ThisKey:="ID", OtherKey:="MW_FreeType")>  _
    Public Property MemberCoreActivities() As System.Data.Linq.EntitySet(Of MemberCoreActivity)
        Get
            Return Me._MemberCoreActivities
        End Get
        Set
            Me._MemberCoreActivities.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' This is raised before a field is written, so a listener such as the LINQ to SQL change
    ''' tracker can capture the entity's state before the new value lands. The check skips the call
    ''' when nobody has subscribed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' The set calls this on add. Raising PropertyChanging first marks this parent as changing
    ''' before the child's MW_FreeType1 is pointed at it.
    ''' </summary>
    Private Sub attach_MemberCoreSpecializationSanads(ByVal entity As MemberCoreSpecializationSanad)
        Me.SendPropertyChanging
        entity.MW_FreeType1 = Me
    End Sub
    
    ''' <summary>
    ''' On removal the child's MW_FreeType1 is cleared, so it no longer refers to this instance.
    ''' </summary>
    Private Sub detach_MemberCoreSpecializationSanads(ByVal entity As MemberCoreSpecializationSanad)
        Me.SendPropertyChanging
        entity.MW_FreeType1 = Nothing
    End Sub
    
    ''' <summary>
    ''' The activity children use the same attach and detach pattern as the specialization
    ''' collection above.
    ''' </summary>
    Private Sub attach_MemberCoreActivities(ByVal entity As MemberCoreActivity)
        Me.SendPropertyChanging
        entity.MW_FreeType1 = Me
    End Sub
    
    Private Sub detach_MemberCoreActivities(ByVal entity As MemberCoreActivity)
        Me.SendPropertyChanging
        entity.MW_FreeType1 = Nothing
    End Sub
End Class
