' Maps each row of the dbo.ESILimitionTaskCourse table to an object that LINQ to SQL can load,
' track and save. Plain columns are stored in private fields and exposed through properties. Four
' foreign-key columns are each paired with an EntityRef that holds the referenced row. Setting the
' object side rewrites the key column, and setting the key column directly is refused once the
' object side has been loaded or assigned. Every setter that actually changes something raises
' PropertyChanging before the store and PropertyChanged after it, so a subscribed change tracker
' can capture the old state first.
Imports System.ComponentModel
Imports System.Data.Linq.Mapping
Imports System.Data.Linq

<Table(Name:="dbo.ESILimitionTaskCourse")> _
Public Class ESILimitionTaskCourse
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared argument instance with no property name is reused for every PropertyChanging
    ''' event, so setters allocate nothing for the before-change notification.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Integer

    ''' <summary>
    ''' Key value kept in step with _ESICourseDate1. It is Nothing when no course date row is
    ''' referenced; the same pattern holds for the other three nullable key fields below.
    ''' </summary>
    Private _ESICourseDate As System.Nullable(Of Integer)

    Private _MW_MemberTask As System.Nullable(Of Short)

    Private _MW_MemberCourse As System.Nullable(Of Short)

    Private _BI_City As System.Nullable(Of Integer)

    ''' <summary>
    ''' Dates are kept as raw text of an NChar(10) column, which pads shorter values with trailing
    ''' spaces, so a value read back may not equal the string that was written.
    ''' </summary>
    Private _FromDate As String

    Private _EndDate As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _LimitionTaskCount As System.Nullable(Of Double)

    ''' <summary>
    ''' Holds the BI_City row that _BI_City points at. Its HasLoadedOrAssignedValue flag decides
    ''' whether the raw key may still be written.
    ''' </summary>
    Private _BI_City1 As EntityRef(Of BI_City)

    Private _ESICourseDate1 As EntityRef(Of ESICourseDate)

    Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)

    Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)

    ''' <summary>
    ''' Each EntityRef starts empty, so HasLoadedOrAssignedValue stays False until the context loads
    ''' the referenced row or a navigation setter assigns one.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._BI_City1 = New EntityRef(Of BI_City)
        Me._ESICourseDate1 = New EntityRef(Of ESICourseDate)
        Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)
        Me._MW_MemberTask1 = New EntityRef(Of MW_MemberTask)
    End Sub

    ''' <summary>
    ''' The database generates this identity value, and AutoSync.OnInsert makes LINQ to SQL copy the
    ''' generated number back into _ID after an insert.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(Value As Integer)
            ' Comparing first means writing the current value again raises no events and does not
            ' mark the object as changed.
            If ((Me._ID = Value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = Value
                Me.SendPropertyChanged("ID")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ESICourseDate", DbType:="Int")> _
    Public Property ESICourseDate() As System.Nullable(Of Integer)
        Get
            Return Me._ESICourseDate
        End Get
        Set(Value As System.Nullable(Of Integer))
            ' Nullable.Equals treats two Nothing values as equal, so clearing an already empty key
            ' is a no-op.
            If (Me._ESICourseDate.Equals(Value) _
                        = false) Then
                ' Once ESICourseDate1 has been loaded or assigned, the key may only change through
                ' that navigation property. Letting it change here would leave the key and the
                ' referenced object disagreeing, so the setter throws instead.
                If Me._ESICourseDate1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._ESICourseDate = Value
                Me.SendPropertyChanged("ESICourseDate")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")> _
    Public Property MW_MemberTask() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set(Value As System.Nullable(Of Short))
            If (Me._MW_MemberTask.Equals(Value) _
                        = false) Then
                ' Same guard as for ESICourseDate: after MW_MemberTask1 is loaded or assigned,
                ' change the link through MW_MemberTask1.
                If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MemberTask = Value
                Me.SendPropertyChanged("MW_MemberTask")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")> _
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set(Value As System.Nullable(Of Short))
            If (Me._MW_MemberCourse.Equals(Value) _
                        = false) Then
                ' Same guard, tied to MW_MemberCourse1.
                If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MemberCourse = Value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_City", DbType:="Int")> _
    Public Property BI_City() As System.Nullable(Of Integer)
        Get
            Return Me._BI_City
        End Get
        Set(Value As System.Nullable(Of Integer))
            If (Me._BI_City.Equals(Value) _
                        = false) Then
                ' Same guard, tied to BI_City1.
                If Me._BI_City1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_City = Value
                Me.SendPropertyChanged("BI_City")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromDate", DbType:="NChar(10)")> _
    Public Property FromDate() As String
        Get
            Return Me._FromDate
        End Get
        Set(Value As String)
            ' The shared String.Equals accepts Nothing on either side, but Nothing and an empty
            ' string count as different, so switching between them raises events.
            If ((String.Equals(Me._FromDate, Value) _
                        = false)) Then
                Me.SendPropertyChanging
                Me._FromDate = Value
                Me.SendPropertyChanged("FromDate")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndDate", DbType:="NChar(10)")> _
    Public Property EndDate() As String
        Get
            Return Me._EndDate
        End Get
        Set(Value As String)
            If ((String.Equals(Me._EndDate, Value) _
                        = false)) Then
                Me.SendPropertyChanging
                Me._EndDate = Value
                Me.SendPropertyChanged("EndDate")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(Value As System.Nullable(Of Integer))
            If ((Me._Modifier.Equals(Value) _
                        = false)) Then
                Me.SendPropertyChanging
                Me._Modifier = Value
                Me.SendPropertyChanged("Modifier")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(Value As String)
            If ((String.Equals(Me._ModifiedDate, Value) _
                        = false)) Then
                Me.SendPropertyChanging
                Me._ModifiedDate = Value
                Me.SendPropertyChanged("ModifiedDate")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")> _
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(Value As System.Nullable(Of Integer))
            If ((Me._Creator.Equals(Value) _
                        = false)) Then
                Me.SendPropertyChanging
                Me._Creator = Value
                Me.SendPropertyChanged("Creator")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")> _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(Value As String)
            If ((String.Equals(Me._CreatedDate, Value) _
                        = false)) Then
                Me.SendPropertyChanging
                Me._CreatedDate = Value
                Me.SendPropertyChanged("CreatedDate")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LimitionTaskCount", DbType:="Float")> _
    Public Property LimitionTaskCount() As System.Nullable(Of Double)
        Get
            Return Me._LimitionTaskCount
        End Get
        Set(Value As System.Nullable(Of Double))
            ' The wrapped Doubles are compared with Double.Equals. For example, assigning 2.5 over
            ' 2.5 raises nothing, while assigning Nothing over 2.5 stores Nothing and raises both
            ' events.
            If ((Me._LimitionTaskCount.Equals(Value) _
                        = false)) Then
                Me.SendPropertyChanging
                Me._LimitionTaskCount = Value
                Me.SendPropertyChanged("LimitionTaskCount")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Many-to-one link: this row's BI_City column matches the ID of a BI_City row, and
    ''' IsForeignKey marks this side as the one holding the key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_ESILimitionTaskCourse", Storage:="_BI_City1", ThisKey:="BI_City", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property BI_City1() As BI_City
        Get
            Return Me._BI_City1.Entity
        End Get
        Set(Value As BI_City)
            Dim previousValue As BI_City = Me._BI_City1.Entity
            ' The setter runs when a different object is given, or when the reference was never
            ' loaded. So assigning Nothing to an untouched reference still runs, marks it assigned
            ' and clears the key.
            If (((previousValue Is Value) _
                        = false) _
                        OrElse (Me._BI_City1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) _
                            = false) Then
                    ' The reference is cleared before removing this row from the old parent's
                    ' collection. Any callback from that removal then sees no previous value here.
                    Me._BI_City1.Entity = Nothing
                    previousValue.ESILimitionTaskCourses.Remove(Me)
                End If

                Me._BI_City1.Entity = Value
                If ((Value Is Nothing) _
                            = false) Then
                    ' Adding to the new parent's collection and copying its ID keeps both sides
                    ' consistent. For example, assigning a city whose ID is 7 leaves _BI_City = 7.
                    ' The field is written directly because the BI_City property setter would now
                    ' throw, the reference having just been assigned.
                    Value.ESILimitionTaskCourses.Add(Me)
                    Me._BI_City = Value.ID
                Else
                    ' With no city assigned, the key column is stored as NULL.
                    Me._BI_City = CType(Nothing,Integer?)
                End If

                ' Only the navigation name is reported, even though the BI_City key value changed
                ' too.
                Me.SendPropertyChanged("BI_City1")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ESICourseDate_ESILimitionTaskCourse", Storage:="_ESICourseDate1", ThisKey:="ESICourseDate", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property ESICourseDate1() As ESICourseDate
        Get
            Return Me._ESICourseDate1.Entity
        End Get
        Set(Value As ESICourseDate)
            ' Same detach, attach and key-copy sequence as BI_City1, applied to the course date
            ' link and its Integer key.
            Dim previousValue As ESICourseDate = Me._ESICourseDate1.Entity
            If (((previousValue Is Value) _
                        = false) _
                        OrElse (Me._ESICourseDate1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) _
                            = false) Then
                    Me._ESICourseDate1.Entity = Nothing
                    previousValue.ESILimitionTaskCourses.Remove(Me)
                End If

                Me._ESICourseDate1.Entity = Value
                If ((Value Is Nothing) _
                            = false) Then
                    Value.ESILimitionTaskCourses.Add(Me)
                    ' Written to the field, not the property, for the same reason as in BI_City1.
                    Me._ESICourseDate = Value.ID
                Else
                    Me._ESICourseDate = CType(Nothing,Integer?)
                End If

                Me.SendPropertyChanged("ESICourseDate1")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_ESILimitionTaskCourse", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MW_MemberCourse1() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set(Value As MW_MemberCourse)
            ' Same sequence as BI_City1 for the member course link; the key here is a SmallInt,
            ' hence Short.
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
            If (((previousValue Is Value) _
                        = false) _
                        OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) _
                            = false) Then
                    Me._MW_MemberCourse1.Entity = Nothing
                    previousValue.ESILimitionTaskCourses.Remove(Me)
                End If

                Me._MW_MemberCourse1.Entity = Value
                If ((Value Is Nothing) _
                            = false) Then
                    Value.ESILimitionTaskCourses.Add(Me)
                    Me._MW_MemberCourse = Value.ID
                Else
                    ' Clearing uses Short? so the SmallInt key becomes NULL rather than 0.
                    Me._MW_MemberCourse = CType(Nothing,Short?)
                End If

                Me.SendPropertyChanged("MW_MemberCourse1")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_ESILimitionTaskCourse", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MW_MemberTask1() As MW_MemberTask
        Get
            Return Me._MW_MemberTask1.Entity
        End Get
        Set(Value As MW_MemberTask)
            ' Same sequence for the member task link, again with a Short key.
            Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
            If (((previousValue Is Value) _
                        = false) _
                        OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) _
                            = false) Then
                    Me._MW_MemberTask1.Entity = Nothing
                    previousValue.ESILimitionTaskCourses.Remove(Me)
                End If

                Me._MW_MemberTask1.Entity = Value
                If ((Value Is Nothing) _
                            = false) Then
                    Value.ESILimitionTaskCourses.Add(Me)
                    ' The referenced row's ID becomes this row's key. Assigning a task with ID 3
                    ' stores 3 in _MW_MemberTask.
                    Me._MW_MemberTask = Value.ID
                Else
                    Me._MW_MemberTask = CType(Nothing,Short?)
                End If

                Me.SendPropertyChanged("MW_MemberTask1")
            End If

        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' PropertyChangingEvent is the handler list Visual Basic creates for the event. The check
    ''' skips raising when nobody has subscribed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Unlike the changing event, each call builds new arguments so listeners learn which property
    ''' changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

End Class
