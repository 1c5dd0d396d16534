' Maps three lookup tables in the Education schema onto LINQ to SQL entity classes, Grade, Major
' and Specialty, which all follow one pattern. Each holds an identity key, a name, a nullable
' small-integer foreign key column, an EntityRef to the row that key points at, and an EntitySet
' of the classroom link rows whose key points back at it. Every setter raises PropertyChanging
' before storing and PropertyChanged after, and a DataContext's change tracker listens to these
' events. The foreign key column and its EntityRef are kept in step: assigning the reference
' rewrites the key, while assigning the key directly is refused once the reference holds an
' entity.
Imports System.Data
Imports System.Data.SqlClient
Imports DTO = SelnoFenEnum
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' Grade row; GradeID is a TinyInt identity held in a Byte, so keys range from 0 to 255.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="Education.Grade")>  _
Public Class Grade
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' A single shared args instance with an empty property name, so PropertyChanging listeners
    ''' learn that something will change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _GradeID As Byte

    Private _Name As String

    Private _MW_MemberDegree As System.Nullable(Of Short)

    Private _ClassRoomGrades As EntitySet(Of ClassRoomGrade)

    Private _MW_MemberDegree1 As EntityRef(Of MW_MemberDegree)

    ''' <summary>
    ''' The database assigns this value on insert, and AutoSync.OnInsert copies it back after
    ''' SubmitChanges, so a new Grade reads 0 until then.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GradeID", DbType:="TinyInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, AutoSync:=AutoSync.OnInsert)>  _
    Public Property GradeID() As Byte
        Get
            Return Me._GradeID
        End Get
        Set
            ' Assigning the current value is a no-op: no events fire, so the change tracker
            ' records nothing.
            If ((Me._GradeID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._GradeID = value
                Me.SendPropertyChanged("GradeID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="NVarChar(50)")>  _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set
            ' String.Equals treats Nothing and an empty string as different, so replacing Nothing
            ' with "" counts as a change and raises both events.
            If (String.Equals(Me._Name, value) = false) Then
                Me.SendPropertyChanging
                Me._Name = value
                Me.SendPropertyChanged("Name")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberDegree", DbType:="SmallInt")>  _
    Public Property MW_MemberDegree() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberDegree
        End Get
        Set
            ' Nullable Equals compares presence and value, so Nothing to Nothing is skipped while
            ' Nothing to 0 is a change.
            If (Me._MW_MemberDegree.Equals(value) = false) Then
                ' Once MW_MemberDegree1 has been loaded or assigned, the raw key can no longer be
                ' edited here; it must change through MW_MemberDegree1 so the column and reference
                ' cannot disagree.
                If Me._MW_MemberDegree1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MemberDegree = value
                Me.SendPropertyChanged("MW_MemberDegree")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Grade_ClassRoomGrade", Storage:="_ClassRoomGrades", ThisKey:="GradeID", OtherKey:="GradeID")>  _
    Public Property ClassRoomGrades() As EntitySet(Of ClassRoomGrade)
        Get
            Return Me._ClassRoomGrades
        End Get
        Set
            ' Assign replaces the set's contents with the given rows, and the attach and detach
            ' handlers wired in the constructor run for the rows that enter or leave.
            Me._ClassRoomGrades.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberDegree_Grade", Storage:="_MW_MemberDegree1", ThisKey:="MW_MemberDegree", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberDegree1() As MW_MemberDegree
        Get
            Return Me._MW_MemberDegree1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberDegree = Me._MW_MemberDegree1.Entity
            ' The body also runs when the value is unchanged but the reference was never loaded or
            ' assigned; for example, assigning Nothing to such a reference passes and resets the
            ' key column to Nothing.
            If (Object.Equals(previousValue, value) = false _
                        OrElse Me._MW_MemberDegree1.HasLoadedOrAssignedValue = false) Then
                Me.SendPropertyChanging
                ' The old parent is unlinked first: the reference is cleared, then this Grade is
                ' removed from that parent's Grades collection.
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberDegree1.Entity = Nothing
                    previousValue.Grades.Remove(Me)
                End If
                Me._MW_MemberDegree1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.Grades.Add(Me)
                    ' Moving from a degree with ID 3 to one with ID 5 removes this Grade from the
                    ' first one's Grades, adds it to the second's, and sets the key field from 3
                    ' to 5; the field is written directly, so the guard in MW_MemberDegree is
                    ' bypassed and no MW_MemberDegree event is raised.
                    Me._MW_MemberDegree = value.ID
                Else
                    Me._MW_MemberDegree = CType(Nothing,Short?)
                End If
                ' Only the reference's name is reported, although the key field may have changed
                ' too.
                Me.SendPropertyChanged("MW_MemberDegree1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Public Sub New
        MyBase.New
        ' The set receives this object's attach and detach handlers, so adding a ClassRoomGrade to
        ' ClassRoomGrades points its Grade here and removing one sets its Grade to Nothing.
        Me._ClassRoomGrades = New EntitySet(Of ClassRoomGrade)(New Action(Of ClassRoomGrade)(AddressOf Me.attach_ClassRoomGrades), New Action(Of ClassRoomGrade)(AddressOf Me.detach_ClassRoomGrades))
        Me._MW_MemberDegree1 = New EntityRef(Of MW_MemberDegree)
    End Sub

    Protected Overridable Sub SendPropertyChanging
        ' PropertyChangingEvent is the event's backing delegate; when no handler is attached the
        ' raise is skipped.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing event, each call builds new args that carry the property name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Runs when a ClassRoomGrade enters ClassRoomGrades; this Grade raises PropertyChanging before
    ''' the child's Grade is pointed back at it.
    ''' </summary>
    Private Sub attach_ClassRoomGrades(ByVal entity As ClassRoomGrade)
        Me.SendPropertyChanging
        entity.Grade = Me
    End Sub

    Private Sub detach_ClassRoomGrades(ByVal entity As ClassRoomGrade)
        Me.SendPropertyChanging
        entity.Grade = Nothing
    End Sub
End Class

''' <summary>
''' Major row in the same pattern as Grade, but MajorID is a SmallInt identity held in a Short, and
''' the optional parent is reached through the MW_MemberCourse key.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="Education.Major")>  _
Public Class Major
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _MajorID As Short

    Private _Name As String

    Private _MW_MemberCourse As System.Nullable(Of Short)

    ''' <summary>
    ''' Holds the ClassRoomMajor rows whose MajorID equals this row's MajorID, per the association's
    ''' ThisKey and OtherKey.
    ''' </summary>
    Private _ClassRoomMajors As EntitySet(Of ClassRoomMajor)

    Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MajorID", DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, AutoSync:=AutoSync.OnInsert)>  _
    Public Property MajorID() As Short
        Get
            Return Me._MajorID
        End Get
        Set
            If ((Me._MajorID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._MajorID = value
                Me.SendPropertyChanged("MajorID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="NVarChar(50)")>  _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set
            If (String.Equals(Me._Name, value) = false) Then
                Me.SendPropertyChanging
                Me._Name = value
                Me.SendPropertyChanged("Name")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set
            ' Changing the key while MW_MemberCourse1 is still unloaded and unassigned is allowed;
            ' after that the guard below throws ForeignKeyReferenceAlreadyHasValueException.
            If (Me._MW_MemberCourse.Equals(value) = false) Then
                If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Major_ClassRoomMajor", Storage:="_ClassRoomMajors", ThisKey:="MajorID", OtherKey:="MajorID")>  _
    Public Property ClassRoomMajors() As EntitySet(Of ClassRoomMajor)
        Get
            Return Me._ClassRoomMajors
        End Get
        Set
            Me._ClassRoomMajors.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_Major", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberCourse1() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
            ' Also proceeds for an equal value when nothing has been loaded or assigned, so the
            ' first assignment always records the reference and syncs the key.
            If (Object.Equals(previousValue, value) = false _
                        OrElse Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberCourse1.Entity = Nothing
                    previousValue.Majors.Remove(Me)
                End If
                Me._MW_MemberCourse1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.Majors.Add(Me)
                    ' The key is copied from the parent's ID, so a Major attached to a course with
                    ' ID 12 stores 12 in MW_MemberCourse.
                    Me._MW_MemberCourse = value.ID
                Else
                    ' Clearing the parent, for example from ID 7 to Nothing, removes this Major
                    ' from the old course's Majors and leaves the key column with no value.
                    Me._MW_MemberCourse = CType(Nothing,Short?)
                End If
                Me.SendPropertyChanged("MW_MemberCourse1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Public Sub New
        MyBase.New
        ' The EntityRef starts empty, so HasLoadedOrAssignedValue is false until it is loaded or
        ' assigned, which is what lets MW_MemberCourse be set freely on a fresh Major.
        Me._ClassRoomMajors = New EntitySet(Of ClassRoomMajor)(New Action(Of ClassRoomMajor)(AddressOf Me.attach_ClassRoomMajors), New Action(Of ClassRoomMajor)(AddressOf Me.detach_ClassRoomMajors))
        Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)
    End Sub

    Protected Overridable Sub SendPropertyChanging
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_ClassRoomMajors(ByVal entity As ClassRoomMajor)
        Me.SendPropertyChanging
        entity.Major = Me
    End Sub

    ''' <summary>
    ''' Runs when a row leaves ClassRoomMajors; it raises PropertyChanging on this Major and then
    ''' sets the child's Major to Nothing.
    ''' </summary>
    Private Sub detach_ClassRoomMajors(ByVal entity As ClassRoomMajor)
        Me.SendPropertyChanging
        entity.Major = Nothing
    End Sub
End Class

''' <summary>
''' Specialty row, shaped like Grade with a TinyInt identity in a Byte; its optional parent is
''' reached through the MW_MemberTask key and its link rows are ClassRoomSpecialty.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="Education.Specialty")>  _
Public Class Specialty
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _SpecialtyID As Byte

    Private _Name As String

    Private _MW_MemberTask As System.Nullable(Of Short)

    Private _ClassRoomSpecialties As EntitySet(Of ClassRoomSpecialty)

    ''' <summary>
    ''' Lazily loaded or assigned parent; HasLoadedOrAssignedValue on this field decides whether
    ''' MW_MemberTask may still be set directly.
    ''' </summary>
    Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SpecialtyID", DbType:="TinyInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true, AutoSync:=AutoSync.OnInsert)>  _
    Public Property SpecialtyID() As Byte
        Get
            Return Me._SpecialtyID
        End Get
        Set
            If ((Me._SpecialtyID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._SpecialtyID = value
                Me.SendPropertyChanged("SpecialtyID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="NVarChar(50)")>  _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set
            If (String.Equals(Me._Name, value) = false) Then
                Me.SendPropertyChanging
                Me._Name = value
                Me.SendPropertyChanged("Name")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
    Public Property MW_MemberTask() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set
            ' Setting the key to the value it already holds returns before the guard, so it does
            ' not throw even when the reference is loaded.
            If (Me._MW_MemberTask.Equals(value) = false) Then
                If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="Specialty_ClassRoomSpecialty", Storage:="_ClassRoomSpecialties", ThisKey:="SpecialtyID", OtherKey:="SpecialtyID")>  _
    Public Property ClassRoomSpecialties() As EntitySet(Of ClassRoomSpecialty)
        Get
            Return Me._ClassRoomSpecialties
        End Get
        Set
            Me._ClassRoomSpecialties.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_Specialty", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberTask1() As MW_MemberTask
        Get
            Return Me._MW_MemberTask1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
            ' Entity equality is by Object.Equals, so reassigning the same task object to a loaded
            ' reference changes nothing and raises no events.
            If (Object.Equals(previousValue, value) = false _
                        OrElse Me._MW_MemberTask1.HasLoadedOrAssignedValue = false) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberTask1.Entity = Nothing
                    previousValue.Specialties.Remove(Me)
                End If
                Me._MW_MemberTask1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' Adding to the new task's Specialties comes after the reference is set, so
                    ' this Specialty already points at that task when it is added.
                    value.Specialties.Add(Me)
                    Me._MW_MemberTask = value.ID
                Else
                    Me._MW_MemberTask = CType(Nothing,Short?)
                End If
                Me.SendPropertyChanged("MW_MemberTask1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Public Sub New
        MyBase.New
        ' The handlers are bound to this instance, so each Specialty maintains only its own
        ' ClassRoomSpecialties links.
        Me._ClassRoomSpecialties = New EntitySet(Of ClassRoomSpecialty)(New Action(Of ClassRoomSpecialty)(AddressOf Me.attach_ClassRoomSpecialties), New Action(Of ClassRoomSpecialty)(AddressOf Me.detach_ClassRoomSpecialties))
        Me._MW_MemberTask1 = New EntityRef(Of MW_MemberTask)
    End Sub

    Protected Overridable Sub SendPropertyChanging
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Raises PropertyChanging on this Specialty, then points the added ClassRoomSpecialty's
    ''' Specialty at it.
    ''' </summary>
    Private Sub attach_ClassRoomSpecialties(ByVal entity As ClassRoomSpecialty)
        Me.SendPropertyChanging
        entity.Specialty = Me
    End Sub

    ''' <summary>
    ''' Mirror of the attach handler: the removed link row's Specialty becomes Nothing.
    ''' </summary>
    Private Sub detach_ClassRoomSpecialties(ByVal entity As ClassRoomSpecialty)
        Me.SendPropertyChanging
        entity.Specialty = Nothing
    End Sub
End Class
