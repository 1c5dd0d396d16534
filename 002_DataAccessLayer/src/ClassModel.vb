' Two LINQ to SQL entity classes map rows of dbo.ProjectNIDExtraMetraj and
' dbo.MemberCoreActivityAgentRule to objects whose property setters compare the new value and,
' only when it differs, raise PropertyChanging, store it and raise PropertyChanged, so a
' DataContext can track edits. Each foreign-key column is stored twice: as a nullable scalar key
' and as an EntityRef holding the parent object. Setting the parent property updates the scalar
' key and moves this object between the parents' child collections. Setting the scalar key
' directly throws once the parent is loaded or assigned, so after that point keys must be changed
' through the parent property.
Imports System.ComponentModel
Imports Persia
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Each instance is one row; the Table attribute names the table, and every property carrying a
''' Column attribute is read and written by LINQ to SQL.
''' </summary>
<Table(Name:="dbo.ProjectNIDExtraMetraj")>  _
Public Class ProjectNIDExtraMetraj
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' Filled by the database on insert; see the ID column attribute.
    ''' </summary>
    Private _ID As Decimal
    
    ''' <summary>
    ''' Raw foreign key, kept equal to the ID of the entity held in _ProjectNIDConfirm1 whenever
    ''' that property is set.
    ''' </summary>
    Private _ProjectNIDConfirm As System.Nullable(Of Decimal)
    
    Private _Creator As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' NChar(10) is fixed length, so SQL Server pads shorter values with trailing spaces; an
    ''' 8-character date read back has two spaces appended and no longer equals the unpadded string
    ''' in the setter's comparison.
    ''' </summary>
    Private _CreatedDate As String
    
    Private _MW_ExtraMetrajType As System.Nullable(Of Short)
    
    Private _UnderFloor As System.Nullable(Of Double)
    
    Private _Pilot As System.Nullable(Of Double)
    
    Private _Hamkaf As System.Nullable(Of Double)
    
    Private _FloorOne As System.Nullable(Of Double)
    
    Private _FloorTwo As System.Nullable(Of Double)
    
    Private _FloorThree As System.Nullable(Of Double)
    
    Private _FloorFour As System.Nullable(Of Double)
    
    Private _FloorOneFive As System.Nullable(Of Double)
    
    Private _FloorOneSix As System.Nullable(Of Double)
    
    Private _FloorOneSeven As System.Nullable(Of Double)
    
    Private _TotalMetraj As System.Nullable(Of Double)
    
    ''' <summary>
    ''' Holds the parent row either lazily loaded by the DataContext or assigned through
    ''' ProjectNIDConfirm1; its HasLoadedOrAssignedValue flag decides whether the scalar key may
    ''' still be set directly.
    ''' </summary>
    Private _ProjectNIDConfirm1 As EntityRef(Of ProjectNIDConfirm)
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging event,
    ''' so no argument object is allocated per change and listeners are not told which property is
    ''' about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Public Sub New()
        MyBase.New
        ' Resets the EntityRef to its default, empty state, so HasLoadedOrAssignedValue is False
        ' until a parent is assigned or loaded.
        Me._ProjectNIDConfirm1 = CType(Nothing,EntityRef(Of ProjectNIDConfirm))
    End Sub
    
    ''' <summary>
    ''' IsDbGenerated with AutoSync.OnInsert means the identity value produced by the database is
    ''' copied back into _ID after the row is inserted; any value set before insert is not what gets
    ''' stored.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' Value comparison; assigning the current value again, for example 7 over 7, raises no
            ' events and leaves change tracking untouched.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_ProjectNIDConfirm", DbType:="Decimal(18,0)")>  _
    Public Property ProjectNIDConfirm() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNIDConfirm
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal but Nothing and 0 as different,
            ' so clearing a key of 0 still counts as a change.
            If (Me._ProjectNIDConfirm.Equals(value) = false) Then
                ' Once the parent is loaded or assigned, changing the raw key would leave it out
                ' of step with the held entity, so it is refused; change the parent through
                ' ProjectNIDConfirm1 instead.
                If Me._ProjectNIDConfirm1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                ' Changing is raised before the field is written so a tracking DataContext can
                ' record the object as modified while it still holds the old value.
                Me.SendPropertyChanging
                Me._ProjectNIDConfirm = value
                Me.SendPropertyChanged("ProjectNIDConfirm")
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
    
    <Column(Storage:="_MW_ExtraMetrajType", DbType:="SmallInt")>  _
    Public Property MW_ExtraMetrajType() As System.Nullable(Of Short)
        Get
            Return Me._MW_ExtraMetrajType
        End Get
        Set
            If (Me._MW_ExtraMetrajType.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MW_ExtraMetrajType = value
                Me.SendPropertyChanged("MW_ExtraMetrajType")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Float columns map to Double; Nothing stands for a database NULL, not for zero.
    ''' </summary>
    <Column(Storage:="_UnderFloor", DbType:="Float")>  _
    Public Property UnderFloor() As System.Nullable(Of Double)
        Get
            Return Me._UnderFloor
        End Get
        Set
            If (Me._UnderFloor.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._UnderFloor = value
                Me.SendPropertyChanged("UnderFloor")
            End If
        End Set
    End Property
    
    <Column(Storage:="_Pilot", DbType:="Float")>  _
    Public Property Pilot() As System.Nullable(Of Double)
        Get
            Return Me._Pilot
        End Get
        Set
            If (Me._Pilot.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Pilot = value
                Me.SendPropertyChanged("Pilot")
            End If
        End Set
    End Property
    
    <Column(Storage:="_Hamkaf", DbType:="Float")>  _
    Public Property Hamkaf() As System.Nullable(Of Double)
        Get
            Return Me._Hamkaf
        End Get
        Set
            If (Me._Hamkaf.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Hamkaf = value
                Me.SendPropertyChanged("Hamkaf")
            End If
        End Set
    End Property
    
    <Column(Storage:="_FloorOne", DbType:="Float")>  _
    Public Property FloorOne() As System.Nullable(Of Double)
        Get
            Return Me._FloorOne
        End Get
        Set
            If (Me._FloorOne.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FloorOne = value
                Me.SendPropertyChanged("FloorOne")
            End If
        End Set
    End Property
    
    <Column(Storage:="_FloorTwo", DbType:="Float")>  _
    Public Property FloorTwo() As System.Nullable(Of Double)
        Get
            Return Me._FloorTwo
        End Get
        Set
            If (Me._FloorTwo.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FloorTwo = value
                Me.SendPropertyChanged("FloorTwo")
            End If
        End Set
    End Property
    
    <Column(Storage:="_FloorThree", DbType:="Float")>  _
    Public Property FloorThree() As System.Nullable(Of Double)
        Get
            Return Me._FloorThree
        End Get
        Set
            If (Me._FloorThree.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FloorThree = value
                Me.SendPropertyChanged("FloorThree")
            End If
        End Set
    End Property
    
    <Column(Storage:="_FloorFour", DbType:="Float")>  _
    Public Property FloorFour() As System.Nullable(Of Double)
        Get
            Return Me._FloorFour
        End Get
        Set
            If (Me._FloorFour.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FloorFour = value
                Me.SendPropertyChanged("FloorFour")
            End If
        End Set
    End Property
    
    <Column(Storage:="_FloorOneFive", DbType:="Float")>  _
    Public Property FloorOneFive() As System.Nullable(Of Double)
        Get
            Return Me._FloorOneFive
        End Get
        Set
            If (Me._FloorOneFive.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FloorOneFive = value
                Me.SendPropertyChanged("FloorOneFive")
            End If
        End Set
    End Property
    
    <Column(Storage:="_FloorOneSix", DbType:="Float")>  _
    Public Property FloorOneSix() As System.Nullable(Of Double)
        Get
            Return Me._FloorOneSix
        End Get
        Set
            If (Me._FloorOneSix.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FloorOneSix = value
                Me.SendPropertyChanged("FloorOneSix")
            End If
        End Set
    End Property
    
    <Column(Storage:="_FloorOneSeven", DbType:="Float")>  _
    Public Property FloorOneSeven() As System.Nullable(Of Double)
        Get
            Return Me._FloorOneSeven
        End Get
        Set
            If (Me._FloorOneSeven.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FloorOneSeven = value
                Me.SendPropertyChanged("FloorOneSeven")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The setter stores whatever it is given; nothing in this class derives TotalMetraj from the
    ''' floor properties, so callers must keep it consistent themselves.
    ''' </summary>
    <Column(Storage:="_TotalMetraj", DbType:="Float")>  _
    Public Property TotalMetraj() As System.Nullable(Of Double)
        Get
            Return Me._TotalMetraj
        End Get
        Set
            If (Me._TotalMetraj.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._TotalMetraj = value
                Me.SendPropertyChanged("TotalMetraj")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ThisKey names this class's scalar ProjectNIDConfirm property and OtherKey the parent's ID,
    ''' so the setter below copies value.ID into _ProjectNIDConfirm.
    ''' </summary>
    <Association(Name:="ProjectNIDConfirm_ProjectNIDExtraMetraj", Storage:="_ProjectNIDConfirm1", ThisKey:="ProjectNIDConfirm", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property ProjectNIDConfirm1() As ProjectNIDConfirm
        Get
            Return Me._ProjectNIDConfirm1.Entity
        End Get
        Set
            ' Captured before any change so the old parent can be detached after the reference is
            ' altered.
            Dim previousValue As ProjectNIDConfirm = Me._ProjectNIDConfirm1.Entity
            ' The second clause makes the body run even when Nothing is assigned over an unloaded
            ' reference, which marks the reference as assigned and clears the scalar key.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._ProjectNIDConfirm1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' Clearing the reference before removing from the old parent's collection
                    ' means that if the removal calls back into this setter with Nothing, the
                    ' comparison finds no change and the setter returns without recursing.
                    Me._ProjectNIDConfirm1.Entity = Nothing
                    previousValue.ProjectNIDExtraMetrajs.Remove(Me)
                End If
                Me._ProjectNIDConfirm1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' Adding to the new parent's collection keeps both sides of the relationship
                    ' consistent in memory without a reload.
                    value.ProjectNIDExtraMetrajs.Add(Me)
                    ' Writes the field, not the ProjectNIDConfirm property, because that setter
                    ' would throw now that the reference holds an assigned value; a parent with ID
                    ' 42 leaves _ProjectNIDConfirm at 42.
                    Me._ProjectNIDConfirm = value.ID
                Else
                    ' Assigning Nothing detaches the row, so the foreign-key column is written as
                    ' NULL on the next submit.
                    Me._ProjectNIDConfirm = Nothing
                End If
                Me.SendPropertyChanged("ProjectNIDConfirm1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Checks for subscribers before raising; the shared empty-name argument is passed, so handlers
    ''' cannot tell which property triggered it.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Creates a new argument object each call because, unlike the changing event, it carries the
    ''' specific property name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' No Column attribute, so LINQ to SQL neither loads nor saves this value; it lives only in
    ''' memory and raises no change events.
    ''' </summary>
    Public Property Extra_ProjectNId As String
    
    ''' <summary>
    ''' Likewise unmapped and without notifications; it is empty on every object materialised from a
    ''' query.
    ''' </summary>
    Public Property Extra_RefNO As String

End Class

''' <summary>
''' Each row ties a member course, task and degree to ranges of metraj and floor values plus an ESI
''' type; the three MW_ keys each pair with an EntityRef-backed parent property.
''' </summary>
<Table(Name:="dbo.MemberCoreActivityAgentRule")>  _
Public Class MemberCoreActivityAgentRule
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private _ID As Decimal
    
    Private _MW_MemberCourse As System.Nullable(Of Short)
    
    Private _MW_MemberTask As System.Nullable(Of Short)
    
    Private _MW_MemberDegree As System.Nullable(Of Short)
    
    ''' <summary>
    ''' The From and To setters accept values independently; no ordering between lower and upper
    ''' bounds is enforced here, and a NULL bound is stored as Nothing.
    ''' </summary>
    Private _FromMetraj As System.Nullable(Of Decimal)
    
    Private _ToMetraj As System.Nullable(Of Decimal)
    
    Private _FromFloor As System.Nullable(Of Decimal)
    
    Private _ToFloor As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Unlike the other MW_ columns it has no association, so its setter never throws and the value
    ''' is stored unchecked.
    ''' </summary>
    Private _MW_ESIType As System.Nullable(Of Short)
    
    ''' <summary>
    ''' Parent references for the three foreign keys; each one's HasLoadedOrAssignedValue guards the
    ''' matching scalar setter.
    ''' </summary>
    Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
    
    Private _MW_MemberDegree1 As EntityRef(Of MW_MemberDegree)
    
    Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' All three references start empty, so the scalar keys can be set directly on a new object
    ''' until a parent is assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._MW_MemberCourse1 = CType(Nothing,EntityRef(Of MW_MemberCourse))
        Me._MW_MemberDegree1 = CType(Nothing,EntityRef(Of MW_MemberDegree))
        Me._MW_MemberTask1 = CType(Nothing,EntityRef(Of MW_MemberTask))
    End Sub
    
    ''' <summary>
    ''' Database-generated identity copied back after insert, as in the first class.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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
    
    <Column(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set
            If (Me._MW_MemberCourse.Equals(value) = false) Then
                ' Refused once the course parent is loaded or assigned, because the key would no
                ' longer match it; change MW_MemberCourse1 instead.
                If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
    Public Property MW_MemberTask() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set
            If (Me._MW_MemberTask.Equals(value) = false) Then
                ' Same guard for the task key; change MW_MemberTask1 instead.
                If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MW_MemberDegree", DbType:="SmallInt")>  _
    Public Property MW_MemberDegree() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberDegree
        End Get
        Set
            If (Me._MW_MemberDegree.Equals(value) = false) Then
                ' Same guard for the degree key; change MW_MemberDegree1 instead.
                If Me._MW_MemberDegree1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MemberDegree = value
                Me.SendPropertyChanged("MW_MemberDegree")
            End If
        End Set
    End Property
    
    <Column(Storage:="_FromMetraj", DbType:="Decimal(18,0)")>  _
    Public Property FromMetraj() As System.Nullable(Of Decimal)
        Get
            Return Me._FromMetraj
        End Get
        Set
            ' Decimal(18,0) holds no fractional digits, so a value such as 12.5 is rounded by the
            ' database when saved.
            If (Me._FromMetraj.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FromMetraj = value
                Me.SendPropertyChanged("FromMetraj")
            End If
        End Set
    End Property
    
    <Column(Storage:="_ToMetraj", DbType:="Decimal(18,0)")>  _
    Public Property ToMetraj() As System.Nullable(Of Decimal)
        Get
            Return Me._ToMetraj
        End Get
        Set
            If (Me._ToMetraj.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ToMetraj = value
                Me.SendPropertyChanged("ToMetraj")
            End If
        End Set
    End Property
    
    <Column(Storage:="_FromFloor", DbType:="Decimal(18,0)")>  _
    Public Property FromFloor() As System.Nullable(Of Decimal)
        Get
            Return Me._FromFloor
        End Get
        Set
            If (Me._FromFloor.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FromFloor = value
                Me.SendPropertyChanged("FromFloor")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Floor bounds are Decimal here, while ProjectNIDExtraMetraj stores per-floor amounts as
    ''' Double.
    ''' </summary>
    <Column(Storage:="_ToFloor", DbType:="Decimal(18,0)")>  _
    Public Property ToFloor() As System.Nullable(Of Decimal)
        Get
            Return Me._ToFloor
        End Get
        Set
            If (Me._ToFloor.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ToFloor = value
                Me.SendPropertyChanged("ToFloor")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MW_ESIType", DbType:="SmallInt")>  _
    Public Property MW_ESIType() As System.Nullable(Of Short)
        Get
            Return Me._MW_ESIType
        End Get
        Set
            If (Me._MW_ESIType.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MW_ESIType = value
                Me.SendPropertyChanged("MW_ESIType")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Links the scalar MW_MemberCourse key to the parent's ID; the setter keeps key, reference and
    ''' the parent's MemberCoreActivityAgentRules collection in step.
    ''' </summary>
    <Association(Name:="MW_MemberCourse_MemberCoreActivityAgentRule", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberCourse1() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
            ' Runs on a different parent or on the first assignment to an unloaded reference, even
            ' when both are Nothing.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' Reference cleared first so a callback from the collection removal sees no
                    ' change and does not recurse.
                    Me._MW_MemberCourse1.Entity = Nothing
                    previousValue.MemberCoreActivityAgentRules.Remove(Me)
                End If
                Me._MW_MemberCourse1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreActivityAgentRules.Add(Me)
                    ' Field written directly to bypass the scalar setter's guard; a course with ID
                    ' 3 leaves _MW_MemberCourse at 3.
                    Me._MW_MemberCourse = value.ID
                Else
                    ' Detaching the course makes the column NULL on the next submit.
                    Me._MW_MemberCourse = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberCourse1")
            End If
        End Set
    End Property
    
    <Association(Name:="MW_MemberDegree_MemberCoreActivityAgentRule", Storage:="_MW_MemberDegree1", ThisKey:="MW_MemberDegree", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberDegree1() As MW_MemberDegree
        Get
            Return Me._MW_MemberDegree1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberDegree = Me._MW_MemberDegree1.Entity
            ' Same detach, reassign and key-copy order as the course association, applied to the
            ' degree parent.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MemberDegree1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberDegree1.Entity = Nothing
                    previousValue.MemberCoreActivityAgentRules.Remove(Me)
                End If
                Me._MW_MemberDegree1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreActivityAgentRules.Add(Me)
                    ' Copies the degree's ID so the stored key matches the referenced row.
                    Me._MW_MemberDegree = value.ID
                Else
                    Me._MW_MemberDegree = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberDegree1")
            End If
        End Set
    End Property
    
    <Association(Name:="MW_MemberTask_MemberCoreActivityAgentRule", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberTask1() As MW_MemberTask
        Get
            Return Me._MW_MemberTask1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
            ' Same pattern for the task parent; previousValue is detached only when it is not
            ' Nothing.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberTask1.Entity = Nothing
                    previousValue.MemberCoreActivityAgentRules.Remove(Me)
                End If
                Me._MW_MemberTask1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreActivityAgentRules.Add(Me)
                    ' Copies the task's ID, or leaves the key Nothing below when no task is
                    ' assigned.
                    Me._MW_MemberTask = value.ID
                Else
                    Me._MW_MemberTask = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberTask1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Overridable so a subclass can alter notification; without subscribers nothing is raised.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Each call allocates fresh arguments carrying the name of the property that just changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
