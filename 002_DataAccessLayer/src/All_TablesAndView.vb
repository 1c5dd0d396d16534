' Maps three database tables to LINQ to SQL entity classes: a history of candidate scoring values,
' a reference table of coefficients keyed by course, degree and city, and a table of period start
' and end dates that owns three child collections. Each class keeps its column values in private
' fields that the mapping reaches through Storage. Each scalar setter compares the old and new
' value, raises PropertyChanging before the write and PropertyChanged with the property name after
' it, so a DataContext change tracker can record the original value. The period class builds its
' EntitySets with attach and detach callbacks that set each child's BI_PlanRefStartDate1
' reference, so both ends of the one-to-many link move together.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel
''' <remarks>كانديداهاي علمي كه در شناسنامه علمي آنها در تاريخ اعلام نظر اعضاي هيئت ممتحنه تغيير كرده است و فاقد شرايط كانديداتوري شدند</remarks>
<Table(Name:="dbo.PlanMemberCoreCandidateInfoHistory")> _
Public Class PlanMemberCoreCandidateInfoHistory
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance serves every PropertyChanging raise on every object of this class, so no
    ''' allocation happens per change. The property name is empty, so listeners learn only that the
    ''' object is about to change, not which column.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Identity key filled by the database; because Storage points here, the generated value is
    ''' written into this field directly rather than through the ID setter.
    ''' </summary>
    Private _ID As Decimal

    Private _MemberCore As System.Nullable(Of Decimal)

    Private _MemberCoreSpecialization As System.Nullable(Of Decimal)

    Private _MainCapacityCandidate As System.Nullable(Of Integer)

    Private _Score As System.Nullable(Of Double)

    Private _Comment As String

    Private _ProjectCapacityCandidate As System.Nullable(Of Integer)

    Private _ProjectCapacityCandidateOther As System.Nullable(Of Integer)

    Private _ParamN As System.Nullable(Of Double)

    Private _ParamM As System.Nullable(Of Double)

    Private _ParamQ As System.Nullable(Of Double)

    Private _ParamP As System.Nullable(Of Double)

    Private _ParamA As System.Nullable(Of Double)

    Private _R1 As System.Nullable(Of Double)

    Private _R2 As System.Nullable(Of Double)

    Private _R3 As System.Nullable(Of Double)

    Private _PersianDate As String

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' IsDbGenerated with AutoSync.OnInsert makes SubmitChanges read the new identity back after
    ''' the INSERT and store it in _ID. A value assigned before insert is not sent as the key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' The comparison means that assigning the same ID again raises no events and does not
            ' mark the entity as modified.
            If ((Me._ID = value) _
                        = False) Then
                ' The changing event must fire before the field is written so a tracker can
                ' snapshot the old value; swapping these two lines would make it capture the new
                ' value instead.
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A NULL in the column comes back as Nothing; a non-null value must fit Decimal(36,0), so it
    ''' has no fractional part.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable.Equals treats two empty values as equal. Setting Nothing when the field is
            ' already Nothing raises nothing, while going from Nothing to 5 or from 5 to Nothing
            ' makes Equals return False, so both events fire.
            If (Me._MemberCore.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreSpecialization", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreSpecialization() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreSpecialization
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._MemberCoreSpecialization.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MemberCoreSpecialization = value
                Me.SendPropertyChanged("MemberCoreSpecialization")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainCapacityCandidate", DbType:="Int")> _
    Public Property MainCapacityCandidate() As System.Nullable(Of Integer)
        Get
            Return Me._MainCapacityCandidate
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._MainCapacityCandidate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MainCapacityCandidate = value
                Me.SendPropertyChanged("MainCapacityCandidate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Float maps to Double. Double.Equals treats NaN as equal to NaN, so writing NaN over NaN is
    ''' not counted as a change.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Score", DbType:="Float")> _
    Public Property Score() As System.Nullable(Of Double)
        Get
            Return Me._Score
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._Score.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Score = value
                Me.SendPropertyChanged("Score")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter does not check length; the 2500-character limit is enforced only when the value
    ''' reaches the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Comment", DbType:="NVarChar(2500)")> _
    Public Property Comment() As String
        Get
            Return Me._Comment
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side and compares ordinally.
            ' "abc" against "ABC" counts as a change, and so does Nothing against an empty string,
            ' since the two are different values here.
            If (String.Equals(Me._Comment, value) = False) Then
                Me.SendPropertyChanging()
                Me._Comment = value
                Me.SendPropertyChanged("Comment")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectCapacityCandidate", DbType:="Int")> _
    Public Property ProjectCapacityCandidate() As System.Nullable(Of Integer)
        Get
            Return Me._ProjectCapacityCandidate
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._ProjectCapacityCandidate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ProjectCapacityCandidate = value
                Me.SendPropertyChanged("ProjectCapacityCandidate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectCapacityCandidateOther", DbType:="Int")> _
    Public Property ProjectCapacityCandidateOther() As System.Nullable(Of Integer)
        Get
            Return Me._ProjectCapacityCandidateOther
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._ProjectCapacityCandidateOther.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ProjectCapacityCandidateOther = value
                Me.SendPropertyChanged("ProjectCapacityCandidateOther")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ParamN, ParamM, ParamQ, ParamP and ParamA are independent nullable Float columns; nothing in
    ''' this class relates them to each other or to Score.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamN", DbType:="Float")> _
    Public Property ParamN() As System.Nullable(Of Double)
        Get
            Return Me._ParamN
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._ParamN.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ParamN = value
                Me.SendPropertyChanged("ParamN")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamM", DbType:="Float")> _
    Public Property ParamM() As System.Nullable(Of Double)
        Get
            Return Me._ParamM
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._ParamM.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ParamM = value
                Me.SendPropertyChanged("ParamM")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamQ", DbType:="Float")> _
    Public Property ParamQ() As System.Nullable(Of Double)
        Get
            Return Me._ParamQ
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._ParamQ.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ParamQ = value
                Me.SendPropertyChanged("ParamQ")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamP", DbType:="Float")> _
    Public Property ParamP() As System.Nullable(Of Double)
        Get
            Return Me._ParamP
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._ParamP.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ParamP = value
                Me.SendPropertyChanged("ParamP")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParamA", DbType:="Float")> _
    Public Property ParamA() As System.Nullable(Of Double)
        Get
            Return Me._ParamA
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._ParamA.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ParamA = value
                Me.SendPropertyChanged("ParamA")
            End If
        End Set
    End Property

    ''' <summary>
    ''' R1, R2 and R3 follow the same nullable Float pattern as the Param columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_R1", DbType:="Float")> _
    Public Property R1() As System.Nullable(Of Double)
        Get
            Return Me._R1
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._R1.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._R1 = value
                Me.SendPropertyChanged("R1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_R2", DbType:="Float")> _
    Public Property R2() As System.Nullable(Of Double)
        Get
            Return Me._R2
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._R2.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._R2 = value
                Me.SendPropertyChanged("R2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_R3", DbType:="Float")> _
    Public Property R3() As System.Nullable(Of Double)
        Get
            Return Me._R3
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._R3.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._R3 = value
                Me.SendPropertyChanged("R3")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The date is stored as free text, not as a date type, so nothing parses or validates it and
    ''' any ordering on it is string ordering.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PersianDate", DbType:="NVarChar(250)")> _
    Public Property PersianDate() As String
        Get
            Return Me._PersianDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PersianDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._PersianDate = value
                Me.SendPropertyChanged("PersianDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised with the shared empty-name arguments before any mapped field changes.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after a field changes, carrying the name of the property that changed.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable, so a derived class can add behavior around the notification. The check reads
    ''' the event's backing field that VB creates for PropertyChanging, so nothing is raised when no
    ''' handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, PlanMemberCoreCandidateInfoHistory.emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing notification, this allocates new arguments on each call because each
    ''' call carries a different property name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub


End Class

''' <summary>
''' كديناتورهاي مربوط به پارامترهاي شركت در انتخابات
''' </summary>
<Table(Name:="dbo.PlanRefAvarageDailyWork")> _
Public Class PlanRefAvarageDailyWork
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Same shared empty-name arguments as in the first class, kept per class because each class
    ''' raises its own events.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Identity primary key; Decimal(36,0) in this table, filled by the database on insert.
    ''' </summary>
    Private _ID As Decimal

    ''' <summary>
    ''' SmallInt maps to Short, so values outside -32768 to 32767 cannot be stored here.
    ''' </summary>
    Private _MW_MemberCourse As System.Nullable(Of Short)

    Private _MW_MemberDegree As System.Nullable(Of Short)

    Private _MCoff As System.Nullable(Of Double)

    Private _BI_City As System.Nullable(Of Integer)

    Public Sub New()
        MyBase.New()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")> _
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_MemberCourse.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberDegree", DbType:="SmallInt")> _
    Public Property MW_MemberDegree() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberDegree
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_MemberDegree.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MW_MemberDegree = value
                Me.SendPropertyChanged("MW_MemberDegree")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Float coefficient; the class only stores it and performs no arithmetic on it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MCoff", DbType:="Float")> _
    Public Property MCoff() As System.Nullable(Of Double)
        Get
            Return Me._MCoff
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._MCoff.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MCoff = value
                Me.SendPropertyChanged("MCoff")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Plain Int column; no association is declared here, so no related entity is loaded through
    ''' it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_City", DbType:="Int")> _
    Public Property BI_City() As System.Nullable(Of Integer)
        Get
            Return Me._BI_City
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BI_City.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._BI_City = value
                Me.SendPropertyChanged("BI_City")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Same guard as in the first class: the event is raised only when a handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, PlanRefAvarageDailyWork.emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' New arguments per call so each notification names the column that changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub


End Class

'''<summary>
'''نگهداري آغاز و پايان هر بازه زماني از اطلاعات پلان مركزي
'''</summary>
<Table(Name:="dbo.BI_PlanRefStartDate")> _
Public Class BI_PlanRefStartDate
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Shared empty-name arguments, also reused by the attach and detach callbacks below.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Identity primary key, but mapped as Decimal(18,0) in this table rather than Decimal(36,0);
    ''' child rows join to it through their BI_PlanRefStartDate column.
    ''' </summary>
    Private _ID As Decimal

    ''' <summary>
    ''' Nullable SmallInt, limited to the Short range.
    ''' </summary>
    Private _RefYear As System.Nullable(Of Short)

    ''' <summary>
    ''' NChar(10) is fixed-length, so the database pads shorter values with spaces. A stored "abc"
    ''' comes back as "abc" followed by seven spaces, and String.Equals in the setter then sees the
    ''' unpadded "abc" as a different value.
    ''' </summary>
    Private _EndDate As String

    Private _StartDate As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    ''' <summary>
    ''' The three EntitySet fields hold the child rows whose BI_PlanRefStartDate column equals this
    ''' row's ID.
    ''' </summary>
    Private _PlanMemberCoreDeclareCandidateLogs As EntitySet(Of PlanMemberCoreDeclareCandidateLog)

    Private _PlanMemberCoreRefParams As EntitySet(Of PlanMemberCoreRefParam)

    Private _PlanMemberCoreOffs As EntitySet(Of PlanMemberCoreOff)

    ''' <summary>
    ''' The sets are created here so they exist before any child is added or loaded; a property
    ''' setter that calls Assign on a set that was never created would fail with a null reference.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' EntitySet calls the first delegate when an entity is added to the set and the second
        ' when one is removed, which is how the child's back-reference stays in step with the
        ' collection.
        Me._PlanMemberCoreDeclareCandidateLogs = New EntitySet(Of PlanMemberCoreDeclareCandidateLog)(AddressOf Me.attach_PlanMemberCoreDeclareCandidateLogs, AddressOf Me.detach_PlanMemberCoreDeclareCandidateLogs)
        Me._PlanMemberCoreRefParams = New EntitySet(Of PlanMemberCoreRefParam)(AddressOf Me.attach_PlanMemberCoreRefParams, AddressOf Me.detach_PlanMemberCoreRefParams)
        Me._PlanMemberCoreOffs = New EntitySet(Of PlanMemberCoreOff)(AddressOf Me.attach_PlanMemberCoreOffs, AddressOf Me.detach_PlanMemberCoreOffs)
    End Sub

    ''' <summary>
    ''' Decimal(18,0), so the identity is narrower than the keys of the other two tables.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RefYear", DbType:="SmallInt")> _
    Public Property RefYear() As System.Nullable(Of Short)
        Get
            Return Me._RefYear
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._RefYear.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._RefYear = value
                Me.SendPropertyChanged("RefYear")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndDate", DbType:="NChar(10)")> _
    Public Property EndDate() As String
        Get
            Return Me._EndDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._EndDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._EndDate = value
                Me.SendPropertyChanged("EndDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StartDate", DbType:="NChar(10)")> _
    Public Property StartDate() As String
        Get
            Return Me._StartDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._StartDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._StartDate = value
                Me.SendPropertyChanged("StartDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ModifiedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")> _
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Creator.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")> _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ThisKey names this row's ID and OtherKey names the child's column; LINQ to SQL matches them
    ''' to fill the set, loading it on first use when deferred loading is on.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_PlanRefStartDate_PlanMemberCoreDeclareCandidateLog", Storage:="_PlanMemberCoreDeclareCandidateLogs", ThisKey:="ID", OtherKey:="BI_PlanRefStartDate")> _
    Public Property PlanMemberCoreDeclareCandidateLogs() As EntitySet(Of PlanMemberCoreDeclareCandidateLog)
        Get
            Return Me._PlanMemberCoreDeclareCandidateLogs
        End Get
        Set(ByVal value As EntitySet(Of PlanMemberCoreDeclareCandidateLog))
            ' Assign replaces the contents of the existing set rather than swapping the reference,
            ' so the attach and detach delegates from the constructor stay wired and fire for
            ' items added or removed.
            Me._PlanMemberCoreDeclareCandidateLogs.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_PlanRefStartDate_PlanMemberCoreRefParam", Storage:="_PlanMemberCoreRefParams", ThisKey:="ID", OtherKey:="BI_PlanRefStartDate")> _
    Public Property PlanMemberCoreRefParams() As EntitySet(Of PlanMemberCoreRefParam)
        Get
            Return Me._PlanMemberCoreRefParams
        End Get
        Set(ByVal value As EntitySet(Of PlanMemberCoreRefParam))
            ' Same Assign pattern: the existing set is refilled so its callbacks keep working.
            Me._PlanMemberCoreRefParams.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_PlanRefStartDate_PlanMemberCoreOff", Storage:="_PlanMemberCoreOffs", ThisKey:="ID", OtherKey:="BI_PlanRefStartDate")> _
    Public Property PlanMemberCoreOffs() As EntitySet(Of PlanMemberCoreOff)
        Get
            Return Me._PlanMemberCoreOffs
        End Get
        Set(ByVal value As EntitySet(Of PlanMemberCoreOff))
            ' Same Assign pattern for the third collection.
            Me._PlanMemberCoreOffs.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Called both by the scalar setters and by the attach and detach callbacks, so adding or
    ''' removing a child also reports this parent as changing.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, BI_PlanRefStartDate.emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Only the scalar setters call this; the attach and detach callbacks raise the changing
    ''' notification alone.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Runs when a log entry is added to the collection: the parent first reports a change, then
    ''' points the child's BI_PlanRefStartDate1 at this object so the child side of the link matches
    ''' the set.
    ''' </summary>
    Private Sub attach_PlanMemberCoreDeclareCandidateLogs(ByVal entity As PlanMemberCoreDeclareCandidateLog)
        Me.SendPropertyChanging()
        entity.BI_PlanRefStartDate1 = Me
    End Sub

    ''' <summary>
    ''' Runs on removal: clears the child's BI_PlanRefStartDate1 so it no longer refers to this
    ''' period.
    ''' </summary>
    Private Sub detach_PlanMemberCoreDeclareCandidateLogs(ByVal entity As PlanMemberCoreDeclareCandidateLog)
        Me.SendPropertyChanging()
        entity.BI_PlanRefStartDate1 = Nothing
    End Sub

    ''' <summary>
    ''' Same attach pattern for reference parameter rows.
    ''' </summary>
    Private Sub attach_PlanMemberCoreRefParams(ByVal entity As PlanMemberCoreRefParam)
        Me.SendPropertyChanging()
        entity.BI_PlanRefStartDate1 = Me
    End Sub

    ''' <summary>
    ''' Same detach pattern for reference parameter rows: the child's reference is set to Nothing.
    ''' </summary>
    Private Sub detach_PlanMemberCoreRefParams(ByVal entity As PlanMemberCoreRefParam)
        Me.SendPropertyChanging()
        entity.BI_PlanRefStartDate1 = Nothing
    End Sub

    ''' <summary>
    ''' Same attach pattern for the third collection.
    ''' </summary>
    Private Sub attach_PlanMemberCoreOffs(ByVal entity As PlanMemberCoreOff)
        Me.SendPropertyChanging()
        entity.BI_PlanRefStartDate1 = Me
    End Sub

    ''' <summary>
    ''' Same detach pattern for the third collection, the last of the three callback pairs wired in
    ''' the constructor.
    ''' </summary>
    Private Sub detach_PlanMemberCoreOffs(ByVal entity As PlanMemberCoreOff)
        Me.SendPropertyChanging()
        entity.BI_PlanRefStartDate1 = Nothing
    End Sub


End Class
