' Maps one row of dbo.TaskTemplateByProjectReqType for LINQ to SQL, linking a project requirement
' type, a member task, a member course and a project identifier. Each column property raises
' PropertyChanging and PropertyChanged only when its value actually changes, which is how the
' change tracker learns what to update. Four columns are foreign keys, each paired with an
' EntityRef property. The reference setter moves this row between the parents'
' TaskTemplateByProjectReqTypes collections and copies the parent ID into the key, while the key
' setter refuses changes once the reference is set. The class holds no child collections, so its
' constructor only creates the four references.
Imports System.ComponentModel
Imports System.Data.Linq.Mapping
Imports System.Data.Linq

<Table(Name:="dbo.TaskTemplateByProjectReqType")>
Public Class TaskTemplateByProjectReqType
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Reused for every PropertyChanging; the empty name tells handlers that the row will change,
    ''' not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Integer

    ''' <summary>
    ''' Key of the BI_ProjectReqType row; kept equal to BI_ProjectReqType1.ID whenever that
    ''' reference is assigned.
    ''' </summary>
    Private _BI_ProjectReqType As Global.System.Nullable(Of Integer)

    Private _MW_MemberTask As Global.System.Nullable(Of Short)

    Private _MW_MemberCourse As Global.System.Nullable(Of Short)

    Private _Modifier As Global.System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As Global.System.Nullable(Of Integer)

    Private _CreatedDate As String

    ''' <summary>
    ''' Key of the ProjectNID row, held in a whole-number Decimal(36,0) column; kept equal to
    ''' ProjectNID1.ID while that reference is set.
    ''' </summary>
    Private _ProjectNID As Global.System.Nullable(Of Decimal)

    Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)

    Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)

    Private _BI_ProjectReqType1 As EntityRef(Of BI_ProjectReqType)

    Private _ProjectNID1 As EntityRef(Of ProjectNID)

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' The references start empty and unassigned, so the key setters accept changes until a
    ''' reference is loaded or assigned.
    ''' </summary>
    Public Sub New()

        Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)()
        Me._MW_MemberTask1 = New EntityRef(Of MW_MemberTask)()
        Me._BI_ProjectReqType1 = New EntityRef(Of BI_ProjectReqType)()
        Me._ProjectNID1 = New EntityRef(Of ProjectNID)()
    End Sub

    ''' <summary>
    ''' Identity column: the database assigns the value, and AutoSync.OnInsert writes it back into
    ''' _ID once the row is inserted.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set
            ' Testing (=) against False is the same as <>; an unchanged ID raises no events.
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_BI_ProjectReqType", DbType:="Int")>
    Public Property BI_ProjectReqType() As Global.System.Nullable(Of Integer)
        Get
            Return Me._BI_ProjectReqType
        End Get
        Set
            ' Throws when BI_ProjectReqType1 is loaded or assigned, before any event fires, so the
            ' key and the reference cannot point at different rows; to move the row, set
            ' BI_ProjectReqType1 instead.
            If (Me._BI_ProjectReqType.Equals(value) _
                        = False) Then
                If Me._BI_ProjectReqType1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BI_ProjectReqType = value
                Me.SendPropertyChanged("BI_ProjectReqType")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_MemberTask", DbType:="SmallInt")>
    Public Property MW_MemberTask() As Global.System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set
            If (Me._MW_MemberTask.Equals(value) _
                        = False) Then
                If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_MemberCourse", DbType:="SmallInt")>
    Public Property MW_MemberCourse() As Global.System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set
            If (Me._MW_MemberCourse.Equals(value) _
                        = False) Then
                If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property

    <Column(Storage:="_Modifier", DbType:="Int")>
    Public Property Modifier() As Global.System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            If (Me._Modifier.Equals(value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set
            ' NChar(10) pads shorter strings with spaces to ten characters, so a value read back
            ' can compare unequal to the unpadded text and count as a change.
            If (String.Equals(Me._ModifiedDate, value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_Creator", DbType:="Int")>
    Public Property Creator() As Global.System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set
            If (Me._Creator.Equals(value) _
                        = False) Then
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
        Set
            If (String.Equals(Me._CreatedDate, value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>
    Public Property ProjectNID() As Global.System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set
            ' Nullable Decimal Equals compares values, so replacing 5 with 5.0 raises no events.
            If (Me._ProjectNID.Equals(value) _
                        = False) Then
                If Me._ProjectNID1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If
        End Set
    End Property

    <Association(Name:="MW_MemberCourse_TaskTemplateByProjectReqType", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_MemberCourse1() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
            ' The second test runs the body even when value equals the current Entity, as long as
            ' the reference is unassigned; afterwards the MW_MemberCourse setter refuses direct
            ' changes.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' Clearing Entity before Remove means any call back into this setter during the
                ' removal finds Nothing already in place and stops at the guard.
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberCourse1.Entity = Nothing
                    previousValue.TaskTemplateByProjectReqTypes.Remove(Me)
                End If
                ' Example: moving from a course with ID 2 to one with ID 7 removes this row from
                ' the first course's list, adds it to the second and sets _MW_MemberCourse to 7;
                ' assigning Nothing leaves the key empty.
                Me._MW_MemberCourse1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.TaskTemplateByProjectReqTypes.Add(Me)
                    ' Written straight to the field because the MW_MemberCourse setter would now
                    ' throw while the reference is assigned.
                    Me._MW_MemberCourse = value.ID
                Else
                    Me._MW_MemberCourse = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberCourse1")
            End If
        End Set
    End Property

    <Association(Name:="MW_MemberTask_TaskTemplateByProjectReqType", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_MemberTask1() As MW_MemberTask
        Get
            Return Me._MW_MemberTask1.Entity
        End Get
        Set
            ' Same detach, attach and key-copy order as MW_MemberCourse1, keeping _MW_MemberTask
            ' equal to the task's ID, or empty when value is Nothing.
            Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberTask1.Entity = Nothing
                    previousValue.TaskTemplateByProjectReqTypes.Remove(Me)
                End If
                Me._MW_MemberTask1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.TaskTemplateByProjectReqTypes.Add(Me)
                    Me._MW_MemberTask = value.ID
                Else
                    Me._MW_MemberTask = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberTask1")
            End If
        End Set
    End Property

    <Association(Name:="BI_ProjectReqType_TaskTemplateByProjectReqType", Storage:="_BI_ProjectReqType1", ThisKey:="BI_ProjectReqType", OtherKey:="ID", IsForeignKey:=True)>
    Public Property BI_ProjectReqType1() As BI_ProjectReqType
        Get
            Return Me._BI_ProjectReqType1.Entity
        End Get
        Set
            ' The key is copied from BI_ProjectReqType.ID without going through its property, so
            ' the only change event names BI_ProjectReqType1 and listeners on BI_ProjectReqType
            ' are not told the key moved.
            Dim previousValue As BI_ProjectReqType = Me._BI_ProjectReqType1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_ProjectReqType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_ProjectReqType1.Entity = Nothing
                    previousValue.TaskTemplateByProjectReqTypes.Remove(Me)
                End If
                Me._BI_ProjectReqType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.TaskTemplateByProjectReqTypes.Add(Me)
                    Me._BI_ProjectReqType = value.ID
                Else
                    Me._BI_ProjectReqType = Nothing
                End If
                Me.SendPropertyChanged("BI_ProjectReqType1")
            End If
        End Set
    End Property

    <Association(Name:="ProjectNID_TaskTemplateByProjectReqType", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=True)>
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.TaskTemplateByProjectReqTypes.Remove(Me)
                End If
                Me._ProjectNID1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.TaskTemplateByProjectReqTypes.Add(Me)
                    ' value.ID is copied into the Decimal key, so assigning a ProjectNID whose ID
                    ' is 12 leaves _ProjectNID at 12.
                    Me._ProjectNID = value.ID
                Else
                    Me._ProjectNID = Nothing
                End If
                Me.SendPropertyChanged("ProjectNID1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Called before each field changes so the change tracker can keep the original values;
    ''' overridable for derived classes.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    ''' <summary>
    ''' A new event-args object carries the property name each time, unlike the shared object used
    ''' for PropertyChanging.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

End Class
