' Maps a row of dbo.ElectionSerialRange, with from and to serial numbers, creator and modifier
' fields and defect fields, to a LINQ to SQL entity. The entity also links to a BI_ElectionCourse,
' a UserAgent and a set of ElectionSerialDetail children. Each of the two foreign keys appears
' twice, as a raw Integer column and as an object reference, and the object setters keep both in
' step with the other side's collection. Once a reference is loaded or assigned, the raw key can
' no longer be changed directly. The child set reports adds and removes through two callbacks
' wired in the constructor, which point each child back at this range.
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Table(Name:="dbo.ElectionSerialRange")>  _
Public Class ElectionSerialRange
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Shared across instances. PropertyChanging is raised with this empty-name argument in every
    ''' case, so handlers cannot tell which property is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Decimal
    
    Private _UserAgent As System.Nullable(Of Integer)
    
    Private _BI_ElectionCourse As System.Nullable(Of Integer)
    
    Private _FromSerial As System.Nullable(Of Integer)
    
    Private _ToSerial As System.Nullable(Of Integer)
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _BI_ElectionDefect As System.Nullable(Of Integer)
    
    Private _DefectComment As String
    
    ''' <summary>
    ''' Holds the child rows whose ElectionSerialRange column matches this range's ID, per the
    ''' association declared on ElectionSerialDetails.
    ''' </summary>
    Private _ElectionSerialDetails As Data.Linq.EntitySet(Of ElectionSerialDetail)
    
    ''' <summary>
    ''' Separate from the raw key field _BI_ElectionCourse; the BI_ElectionCourse1 setter keeps the
    ''' two equal.
    ''' </summary>
    Private _BI_ElectionCourse1 As Data.Linq.EntityRef(Of BI_ElectionCourse)
    
    Private _UserAgent1 As Data.Linq.EntityRef(Of UserAgent)
    
    Public Sub New()
        MyBase.New
        ' These callbacks run whenever a detail is added to or removed from the set, which is how
        ' each child's back-reference follows membership.
        Me._ElectionSerialDetails = New Data.Linq.EntitySet(Of ElectionSerialDetail)(AddressOf Me.attach_ElectionSerialDetails, AddressOf Me.detach_ElectionSerialDetails)
        ' A default EntityRef reports HasLoadedOrAssignedValue as False. The raw key setters are
        ' therefore allowed until a course or agent is loaded or assigned.
        Me._BI_ElectionCourse1 = CType(Nothing,Data.Linq.EntityRef(Of BI_ElectionCourse))
        Me._UserAgent1 = CType(Nothing,Data.Linq.EntityRef(Of UserAgent))
    End Sub
    
    ''' <summary>
    ''' Generated by the database on insert and copied back by AutoSync.OnInsert; an unsaved range
    ''' reads 0. Detail rows link to this value.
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserAgent", DbType:="Int")>  _
    Public Property UserAgent() As System.Nullable(Of Integer)
        Get
            Return Me._UserAgent
        End Get
        Set
            ' Assigning the same number is a no-op even when the reference is loaded; only a real
            ' change reaches the guard below.
            If (Me._UserAgent.Equals(value) = false) Then
                ' Once UserAgent1 is loaded or assigned, changing only the number would leave it
                ' pointing at the old agent, so the change is refused with an exception. Assigning
                ' UserAgent1 updates this field itself.
                If Me._UserAgent1.HasLoadedOrAssignedValue Then
                    Throw New Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._UserAgent = value
                Me.SendPropertyChanged("UserAgent")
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
                ' Same guard as UserAgent: with the course reference loaded or assigned, the key
                ' can only change through BI_ElectionCourse1.
                If Me._BI_ElectionCourse1.HasLoadedOrAssignedValue Then
                    Throw New Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_ElectionCourse = value
                Me.SendPropertyChanged("BI_ElectionCourse")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromSerial", DbType:="Int")>  _
    Public Property FromSerial() As System.Nullable(Of Integer)
        Get
            Return Me._FromSerial
        End Get
        Set
            ' Each bound is stored on its own; the setter does not compare FromSerial with
            ' ToSerial.
            If (Me._FromSerial.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FromSerial = value
                Me.SendPropertyChanged("FromSerial")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ToSerial", DbType:="Int")>  _
    Public Property ToSerial() As System.Nullable(Of Integer)
        Get
            Return Me._ToSerial
        End Get
        Set
            If (Me._ToSerial.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ToSerial = value
                Me.SendPropertyChanged("ToSerial")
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
    
    ''' <summary>
    ''' NChar(10) is fixed length, so SQL Server pads shorter text with trailing spaces. A value
    ''' read back can differ from what was set, and String.Equals treats the padded and unpadded
    ''' text as different.
    ''' </summary>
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
    
    ''' <summary>
    ''' A plain Integer column with no association or reference guard, unlike UserAgent and
    ''' BI_ElectionCourse.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ElectionDefect", DbType:="Int")>  _
    Public Property BI_ElectionDefect() As System.Nullable(Of Integer)
        Get
            Return Me._BI_ElectionDefect
        End Get
        Set
            If (Me._BI_ElectionDefect.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._BI_ElectionDefect = value
                Me.SendPropertyChanged("BI_ElectionDefect")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DefectComment", DbType:="NVarChar(3500)")>  _
    Public Property DefectComment() As String
        Get
            Return Me._DefectComment
        End Get
        Set
            If (String.Equals(Me._DefectComment, value) = false) Then
                Me.SendPropertyChanging
                Me._DefectComment = value
                Me.SendPropertyChanged("DefectComment")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ElectionSerialRange_ElectionSerialDetail", Storage:="_ElectionSerialDetails", ThisKey:="ID", OtherKey:="ElectionSerialRange")>  _
    Public Property ElectionSerialDetails() As Data.Linq.EntitySet(Of ElectionSerialDetail)
        Get
            Return Me._ElectionSerialDetails
        End Get
        Set
            ' Assign refills the existing set instead of replacing the field, so the attach and
            ' detach callbacks wired in the constructor stay in place.
            Me._ElectionSerialDetails.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ElectionCourse_ElectionSerialRange", Storage:="_BI_ElectionCourse1", ThisKey:="BI_ElectionCourse", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_ElectionCourse1() As BI_ElectionCourse
        Get
            Return Me._BI_ElectionCourse1.Entity
        End Get
        Set
            Dim previousValue As BI_ElectionCourse = Me._BI_ElectionCourse1.Entity
            ' Proceeds when the object differs, or when the reference was never loaded or
            ' assigned. Even a first assignment of Nothing therefore goes through and marks the
            ' reference as assigned.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_ElectionCourse1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before the Remove. Any nested call to this setter
                    ' with Nothing, such as one from the old collection's detach callback, then
                    ' sees an unchanged, already-assigned reference and returns without doing
                    ' anything.
                    Me._BI_ElectionCourse1.Entity = Nothing
                    previousValue.ElectionSerialRanges.Remove(Me)
                End If
                Me._BI_ElectionCourse1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' The add comes after Entity is set, so a nested assignment of the same course
                    ' back to this property compares equal and does nothing.
                    value.ElectionSerialRanges.Add(Me)
                    ' The key field is written directly, bypassing the BI_ElectionCourse setter
                    ' and its exception. Moving from a course with ID 3 to one with ID 7 leaves
                    ' this field at 7, while PropertyChanged names only BI_ElectionCourse1.
                    Me._BI_ElectionCourse = value.ID
                Else
                    Me._BI_ElectionCourse = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("BI_ElectionCourse1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="UserAgent_ElectionSerialRange", Storage:="_UserAgent1", ThisKey:="UserAgent", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property UserAgent1() As UserAgent
        Get
            Return Me._UserAgent1.Entity
        End Get
        Set
            Dim previousValue As UserAgent = Me._UserAgent1.Entity
            ' Same sequence as BI_ElectionCourse1: leave the old agent's ElectionSerialRanges, set
            ' the reference, join the new agent's collection, then copy its ID into _UserAgent, or
            ' Nothing when cleared.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._UserAgent1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._UserAgent1.Entity = Nothing
                    previousValue.ElectionSerialRanges.Remove(Me)
                End If
                Me._UserAgent1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ElectionSerialRanges.Add(Me)
                    Me._UserAgent = value.ID
                Else
                    Me._UserAgent = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("UserAgent1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field behind the event and is Nothing while
        ' no handler is attached.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, ElectionSerialRange.emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Called by the EntitySet when a detail is added. Raising PropertyChanging first lets a change
    ''' tracker note this range before the child's back-reference is set to it.
    ''' </summary>
    Private Sub attach_ElectionSerialDetails(ByVal entity As ElectionSerialDetail)
        Me.SendPropertyChanging
        entity.ElectionSerialRange1 = Me
    End Sub
    
    ''' <summary>
    ''' Called by the EntitySet when a detail is removed; it clears the child's back-reference so
    ''' the detail no longer points at this range.
    ''' </summary>
    Private Sub detach_ElectionSerialDetails(ByVal entity As ElectionSerialDetail)
        Me.SendPropertyChanging
        entity.ElectionSerialRange1 = Nothing
    End Sub
End Class
