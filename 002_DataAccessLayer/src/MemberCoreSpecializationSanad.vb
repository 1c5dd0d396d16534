' Maps one row of dbo.MemberCoreSpecializationSanad to an object that LINQ to SQL can query,
' insert and update, keeping each column in a private field behind a mapped property. Every setter
' raises PropertyChanging before it writes its field and PropertyChanged after, so a DataContext
' tracking the entity can record the original value before it is lost. Each of the thirteen
' relationships is a pair of properties sharing one key field: a key property, and an object
' property with the suffix 1 backed by an EntityRef. The object setter writes the key field
' directly and moves this entity between the old and new parent's MemberCoreSpecializationSanads
' collections. The key setter refuses to change the key once the object side has been loaded or
' assigned, so changes must then go through the object property.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' The Table attribute binds the class to its table; only members carrying a Column or Association
''' attribute take part in queries, inserts and updates.
''' </summary>
<Table(Name:="dbo.MemberCoreSpecializationSanad")> _
Public Class MemberCoreSpecializationSanad
    Implements INotifyPropertyChanging, INotifyPropertyChanged


    ''' <summary>
    ''' Backing field for the identity primary key; on a new object it holds Decimal's default of 0
    ''' until an insert brings back the value generated by the database.
    ''' </summary>
    Private _ID As Decimal

    ''' <summary>
    ''' Key fields that have a matching EntityRef below are nullable, so Nothing means the row
    ''' points at no related record.
    ''' </summary>
    Private _MemberCore As System.Nullable(Of Decimal)

    Private _MemberCoreSpecialization As System.Nullable(Of Decimal)

    ''' <summary>
    ''' The three MW_ keys here are Short to match their SmallInt columns, which limits them to
    ''' -32768 through 32767.
    ''' </summary>
    Private _MW_MemberTask As System.Nullable(Of Short)

    Private _MW_MemberCourse As System.Nullable(Of Short)

    Private _MW_MemberDegree As System.Nullable(Of Short)

    ''' <summary>
    ''' The capacity and task fields are plain data columns with no relationship, so their setters
    ''' carry no foreign-key guard.
    ''' </summary>
    Private _SanadCapacity As System.Nullable(Of Integer)

    Private _BeforeCapacity As System.Nullable(Of Integer)

    Private _AfterCapacity As System.Nullable(Of Integer)

    Private _SanadTask As System.Nullable(Of Decimal)

    Private _BeforeTask As System.Nullable(Of Decimal)

    Private _AfterTask As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Dates and times are kept as strings, not DateTime, so their format is whatever callers
    ''' write; the widths in the Column attributes cap their length.
    ''' </summary>
    Private _SanadDate As String

    Private _SanadTime As String

    Private _UserSanad As String

    Private _LetterNo As String

    Private _LetterDate As String

    Private _UserComment As String

    Private _BI_MemberSanadType As System.Nullable(Of Integer)

    Private _MW_MemberSanadValue As System.Nullable(Of Short)

    Private _MemberCoreSpecializationSanadTotal As System.Nullable(Of Decimal)

    Private _ExpireDate As String

    ''' <summary>
    ''' _ParentID has no EntityRef or Association, so it is an ordinary column; nothing in this
    ''' class checks that it names an existing row.
    ''' </summary>
    Private _ParentID As System.Nullable(Of Decimal)

    Private _MemberCoreActivity As System.Nullable(Of Decimal)

    Private _IPSanad As String

    Private _MW_FreeType As System.Nullable(Of Short)

    Private _ProjectNID As System.Nullable(Of Decimal)

    Private _ProjectNIDCopy As System.Nullable(Of Decimal)

    Private _RefNOSanad As String

    Private _ESICourseDate As System.Nullable(Of Integer)

    Private _SanadTaskCounter As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Each EntityRef holds the related object for one key. It is filled on demand by the
    ''' DataContext or assigned by code, and its HasLoadedOrAssignedValue flag decides whether the
    ''' matching key setter may still change the key.
    ''' </summary>
    Private _BI_MemberSanadType1 As EntityRef(Of BI_MemberSanadType)

    Private _ESICourseDate1 As EntityRef(Of ESICourseDate)

    Private _MemberCoreSpecialization1 As EntityRef(Of MemberCoreSpecialization)

    Private _MemberCoreSpecializationSanadTotal1 As EntityRef(Of MemberCoreSpecializationSanadTotal)

    Private _MW_FreeType1 As EntityRef(Of MW_FreeType)

    Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)

    Private _MW_MemberDegree1 As EntityRef(Of MW_MemberDegree)

    Private _MW_MemberSanadValue1 As EntityRef(Of MW_MemberSanadValue)

    Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)

    Private _ProjectNIDCopy1 As EntityRef(Of ProjectNIDCopy)

    Private _MemberCoreActivity1 As EntityRef(Of MemberCoreActivity)

    Private _ProjectNID1 As EntityRef(Of ProjectNID)

    Private _MemberCore1 As EntityRef(Of MemberCore)

    ''' <summary>
    ''' Raised before a mapped property changes; every raise passes the same shared argument object
    ''' declared below.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after a property changes, carrying the name of the property that was set; the
    ''' object-side relationship setters report their own name with the suffix 1, not the key
    ''' property's name.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Public field with no Column attribute, so LINQ to SQL neither loads nor saves it; its value
    ''' lives only in memory with this object.
    ''' </summary>
    Public Extra_RefNo As String

    ''' <summary>
    ''' Shared by all instances and reused by SendPropertyChanging so that no new argument object is
    ''' allocated per change; it names no particular property, so handlers learn only that something
    ''' is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Gives each EntityRef an empty start, with no entity and HasLoadedOrAssignedValue False, so
    ''' the key properties can be set freely on a new object until a related object is loaded or
    ''' assigned.
    ''' </summary>
    Public Sub New()
        _BI_MemberSanadType1 = New EntityRef(Of BI_MemberSanadType)()
        _ESICourseDate1 = New EntityRef(Of ESICourseDate)()
        _MemberCoreSpecialization1 = New EntityRef(Of MemberCoreSpecialization)()
        _MemberCoreSpecializationSanadTotal1 = New EntityRef(Of MemberCoreSpecializationSanadTotal)()
        _MW_FreeType1 = New EntityRef(Of MW_FreeType)()
        _MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)()
        _MW_MemberDegree1 = New EntityRef(Of MW_MemberDegree)()
        _MW_MemberSanadValue1 = New EntityRef(Of MW_MemberSanadValue)()
        _MW_MemberTask1 = New EntityRef(Of MW_MemberTask)()
        _ProjectNIDCopy1 = New EntityRef(Of ProjectNIDCopy)()
        _MemberCoreActivity1 = New EntityRef(Of MemberCoreActivity)()

        _ProjectNID1 = New EntityRef(Of ProjectNID)()
        _MemberCore1 = New EntityRef(Of MemberCore)()
    End Sub

    ''' <summary>
    ''' IsDbGenerated keeps LINQ to SQL from sending ID on insert, and AutoSync.OnInsert copies the
    ''' generated value back into _ID once SubmitChanges has inserted the row.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' A plain equality test works because Decimal here is not nullable; setting the
            ' current value again, for example 5 over 5, raises no events.
            If ((Me._ID = value) _
                        = False) Then
                ' Changing is raised before the write so a tracking DataContext can capture the
                ' old value; raised after the write, it would capture the new value as the
                ' original.
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Key column for MemberCore1; Decimal(36,0) allows whole numbers only.
    ''' </summary>
    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable Equals treats two Nothing values as equal and Nothing against a value as
            ' different. Assigning the key it already holds therefore skips the guard and raises
            ' nothing.
            If (Me._MemberCore.Equals(value) = False) Then
                ' Once MemberCore1 has been loaded or assigned, the key may only change through
                ' that object property. Throwing here keeps the field and the object from
                ' disagreeing, such as a key of 13 while MemberCore1 still holds the row with ID
                ' 12.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Guarded key paired with MemberCoreSpecialization1: it can be set on a fresh object, but once
    ''' MemberCoreSpecialization1 holds a value it must be changed there instead.
    ''' </summary>
    <Column(Storage:="_MemberCoreSpecialization", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreSpecialization() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreSpecialization
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._MemberCoreSpecialization.Equals(value) = False) Then
                If Me._MemberCoreSpecialization1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MemberCoreSpecialization = value
                Me.SendPropertyChanged("MemberCoreSpecialization")
            End If

        End Set

    End Property

    ''' <summary>
    ''' SmallInt key paired with MW_MemberTask1.
    ''' </summary>
    <Column(Storage:="_MW_MemberTask", DbType:="SmallInt")> _
    Public Property MW_MemberTask() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_MemberTask.Equals(value) = False) Then
                ' When deferred loading is on, merely reading MW_MemberTask1 loads the related row
                ' and sets this flag, after which this setter throws even though the code only
                ' read the object.
                If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
            End If

        End Set

    End Property

    ''' <summary>
    ''' SmallInt key paired with MW_MemberCourse1, guarded the same way as the other keys.
    ''' </summary>
    <Column(Storage:="_MW_MemberCourse", DbType:="SmallInt")> _
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_MemberCourse.Equals(value) = False) Then
                If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If

        End Set

    End Property

    ''' <summary>
    ''' SmallInt key paired with MW_MemberDegree1; it becomes read-only in effect once that
    ''' reference is loaded or assigned.
    ''' </summary>
    <Column(Storage:="_MW_MemberDegree", DbType:="SmallInt")> _
    Public Property MW_MemberDegree() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberDegree
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_MemberDegree.Equals(value) = False) Then
                If Me._MW_MemberDegree1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberDegree = value
                Me.SendPropertyChanged("MW_MemberDegree")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Plain Int column with no relationship, so any value, including Nothing, is accepted without
    ''' a guard.
    ''' </summary>
    <Column(Storage:="_SanadCapacity", DbType:="Int")> _
    Public Property SanadCapacity() As System.Nullable(Of Integer)
        Get
            Return Me._SanadCapacity
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Clearing a value that is already Nothing compares equal here, so no events are
            ' raised.
            If (Me._SanadCapacity.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._SanadCapacity = value
                Me.SendPropertyChanged("SanadCapacity")
            End If

        End Set

    End Property

    ''' <summary>
    ''' This class never computes or compares BeforeCapacity, SanadCapacity and AfterCapacity
    ''' against each other; any relation between them is up to callers.
    ''' </summary>
    <Column(Storage:="_BeforeCapacity", DbType:="Int")> _
    Public Property BeforeCapacity() As System.Nullable(Of Integer)
        Get
            Return Me._BeforeCapacity
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BeforeCapacity.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._BeforeCapacity = value
                Me.SendPropertyChanged("BeforeCapacity")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Plain Int column; like the other capacity fields it is stored exactly as set.
    ''' </summary>
    <Column(Storage:="_AfterCapacity", DbType:="Int")> _
    Public Property AfterCapacity() As System.Nullable(Of Integer)
        Get
            Return Me._AfterCapacity
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._AfterCapacity.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._AfterCapacity = value
                Me.SendPropertyChanged("AfterCapacity")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Decimal(18,2) holds at most two digits after the decimal point in the database.
    ''' </summary>
    <Column(Storage:="_SanadTask", DbType:="Decimal(18,2)")> _
    Public Property SanadTask() As System.Nullable(Of Decimal)
        Get
            Return Me._SanadTask
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._SanadTask.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._SanadTask = value
                Me.SendPropertyChanged("SanadTask")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Same Decimal(18,2) shape as SanadTask, with no check against SanadTask or AfterTask.
    ''' </summary>
    <Column(Storage:="_BeforeTask", DbType:="Decimal(18,2)")> _
    Public Property BeforeTask() As System.Nullable(Of Decimal)
        Get
            Return Me._BeforeTask
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._BeforeTask.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._BeforeTask = value
                Me.SendPropertyChanged("BeforeTask")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Plain Decimal(18,2) column; a Nothing value is saved as a database null.
    ''' </summary>
    <Column(Storage:="_AfterTask", DbType:="Decimal(18,2)")> _
    Public Property AfterTask() As System.Nullable(Of Decimal)
        Get
            Return Me._AfterTask
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._AfterTask.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._AfterTask = value
                Me.SendPropertyChanged("AfterTask")
            End If

        End Set

    End Property

    ''' <summary>
    ''' NVarChar(10) column, so the stored date string holds at most 10 characters.
    ''' </summary>
    <Column(Storage:="_SanadDate", DbType:="NVarChar(10)")> _
    Public Property SanadDate() As String
        Get
            Return Me._SanadDate
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side and treats Nothing and an
            ' empty string as different, so replacing Nothing with an empty string counts as a
            ' change and raises both events.
            If (String.Equals(Me._SanadDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._SanadDate = value
                Me.SendPropertyChanged("SanadDate")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Also limited to 10 characters by its NVarChar(10) column.
    ''' </summary>
    <Column(Storage:="_SanadTime", DbType:="NVarChar(10)")> _
    Public Property SanadTime() As String
        Get
            Return Me._SanadTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._SanadTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._SanadTime = value
                Me.SendPropertyChanged("SanadTime")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Free-text NVarChar(250) column with no format check in this class.
    ''' </summary>
    <Column(Storage:="_UserSanad", DbType:="NVarChar(250)")> _
    Public Property UserSanad() As String
        Get
            Return Me._UserSanad
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UserSanad, value) = False) Then
                Me.SendPropertyChanging()
                Me._UserSanad = value
                Me.SendPropertyChanged("UserSanad")
            End If

        End Set

    End Property

    ''' <summary>
    ''' NVarChar(250) column, stored as given.
    ''' </summary>
    <Column(Storage:="_LetterNo", DbType:="NVarChar(250)")> _
    Public Property LetterNo() As String
        Get
            Return Me._LetterNo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._LetterNo, value) = False) Then
                Me.SendPropertyChanging()
                Me._LetterNo = value
                Me.SendPropertyChanged("LetterNo")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Unlike SanadDate, this date string has an NVarChar(250) column, so it is not held to 10
    ''' characters.
    ''' </summary>
    <Column(Storage:="_LetterDate", DbType:="NVarChar(250)")> _
    Public Property LetterDate() As String
        Get
            Return Me._LetterDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._LetterDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._LetterDate = value
                Me.SendPropertyChanged("LetterDate")
            End If

        End Set

    End Property

    ''' <summary>
    ''' The widest text column here, at NVarChar(4000).
    ''' </summary>
    <Column(Storage:="_UserComment", DbType:="NVarChar(4000)")> _
    Public Property UserComment() As String
        Get
            Return Me._UserComment
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UserComment, value) = False) Then
                Me.SendPropertyChanging()
                Me._UserComment = value
                Me.SendPropertyChanged("UserComment")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Int key paired with BI_MemberSanadType1; the guard below blocks changes once that reference
    ''' holds a value.
    ''' </summary>
    <Column(Storage:="_BI_MemberSanadType", DbType:="Int")> _
    Public Property BI_MemberSanadType() As System.Nullable(Of Integer)
        Get
            Return Me._BI_MemberSanadType
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BI_MemberSanadType.Equals(value) = False) Then
                If Me._BI_MemberSanadType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._BI_MemberSanadType = value
                Me.SendPropertyChanged("BI_MemberSanadType")
            End If

        End Set

    End Property

    ''' <summary>
    ''' SmallInt key paired with MW_MemberSanadValue1.
    ''' </summary>
    <Column(Storage:="_MW_MemberSanadValue", DbType:="SmallInt")> _
    Public Property MW_MemberSanadValue() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberSanadValue
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_MemberSanadValue.Equals(value) = False) Then
                If Me._MW_MemberSanadValue1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberSanadValue = value
                Me.SendPropertyChanged("MW_MemberSanadValue")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Decimal key pointing at a MemberCoreSpecializationSanadTotal row through
    ''' MemberCoreSpecializationSanadTotal1; the property and the related type share the same name.
    ''' </summary>
    <Column(Storage:="_MemberCoreSpecializationSanadTotal", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreSpecializationSanadTotal() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreSpecializationSanadTotal
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._MemberCoreSpecializationSanadTotal.Equals(value) = False) Then
                If Me._MemberCoreSpecializationSanadTotal1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MemberCoreSpecializationSanadTotal = value
                Me.SendPropertyChanged("MemberCoreSpecializationSanadTotal")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Stored as NVarChar(50) text; no date parsing or expiry check happens in this class.
    ''' </summary>
    <Column(Storage:="_ExpireDate", DbType:="NVarChar(50)")> _
    Public Property ExpireDate() As String
        Get
            Return Me._ExpireDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ExpireDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ExpireDate = value
                Me.SendPropertyChanged("ExpireDate")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Unguarded because no association uses it, so it can be changed at any time without an
    ''' exception.
    ''' </summary>
    <Column(Storage:="_ParentID", DbType:="Decimal(36,0)")> _
    Public Property ParentID() As System.Nullable(Of Decimal)
        Get
            Return Me._ParentID
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._ParentID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ParentID = value
                Me.SendPropertyChanged("ParentID")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Guarded key paired with MemberCoreActivity1.
    ''' </summary>
    <Column(Storage:="_MemberCoreActivity", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreActivity() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreActivity
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._MemberCoreActivity.Equals(value) = False) Then
                If Me._MemberCoreActivity1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MemberCoreActivity = value
                Me.SendPropertyChanged("MemberCoreActivity")
            End If

        End Set

    End Property

    ''' <summary>
    ''' NVarChar(250) text column stored as given.
    ''' </summary>
    <Column(Storage:="_IPSanad", DbType:="NVarChar(250)")> _
    Public Property IPSanad() As String
        Get
            Return Me._IPSanad
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._IPSanad, value) = False) Then
                Me.SendPropertyChanging()
                Me._IPSanad = value
                Me.SendPropertyChanged("IPSanad")
            End If

        End Set

    End Property

    ''' <summary>
    ''' SmallInt key paired with MW_FreeType1.
    ''' </summary>
    <Column(Storage:="_MW_FreeType", DbType:="SmallInt")> _
    Public Property MW_FreeType() As System.Nullable(Of Short)
        Get
            Return Me._MW_FreeType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_FreeType.Equals(value) = False) Then
                If Me._MW_FreeType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_FreeType = value
                Me.SendPropertyChanged("MW_FreeType")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Key for ProjectNID1; it is independent of ProjectNIDCopy, and changing one leaves the other
    ''' untouched.
    ''' </summary>
    <Column(Storage:="_ProjectNID", DbType:="Decimal(36,0)")> _
    Public Property ProjectNID() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._ProjectNID.Equals(value) = False) Then
                If Me._ProjectNID1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Key for ProjectNIDCopy1, guarded separately from ProjectNID.
    ''' </summary>
    <Column(Storage:="_ProjectNIDCopy", DbType:="Decimal(36,0)")> _
    Public Property ProjectNIDCopy() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNIDCopy
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._ProjectNIDCopy.Equals(value) = False) Then
                If Me._ProjectNIDCopy1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._ProjectNIDCopy = value
                Me.SendPropertyChanged("ProjectNIDCopy")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Mapped column, unlike the unmapped Extra_RefNo field, so this value is loaded and saved.
    ''' </summary>
    <Column(Storage:="_RefNOSanad", DbType:="NVarChar(250)")> _
    Public Property RefNOSanad() As String
        Get
            Return Me._RefNOSanad
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._RefNOSanad, value) = False) Then
                Me.SendPropertyChanging()
                Me._RefNOSanad = value
                Me.SendPropertyChanged("RefNOSanad")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Int key paired with ESICourseDate1; the property and the related type share the same name.
    ''' </summary>
    <Column(Storage:="_ESICourseDate", DbType:="Int")> _
    Public Property ESICourseDate() As System.Nullable(Of Integer)
        Get
            Return Me._ESICourseDate
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._ESICourseDate.Equals(value) = False) Then
                If Me._ESICourseDate1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._ESICourseDate = value
                Me.SendPropertyChanged("ESICourseDate")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Plain Decimal(18,2) column with no relationship and no guard.
    ''' </summary>
    <Column(Storage:="_SanadTaskCounter", DbType:="Decimal(18,2)")> _
    Public Property SanadTaskCounter() As System.Nullable(Of Decimal)
        Get
            Return Me._SanadTaskCounter
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._SanadTaskCounter.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._SanadTaskCounter = value
                Me.SendPropertyChanged("SanadTaskCounter")
            End If

        End Set

    End Property

    ''' <summary>
    ''' ThisKey names the key property on this class and OtherKey the ID on BI_MemberSanadType;
    ''' IsForeignKey marks this side as the one holding the key.
    ''' </summary>
    <Association(Name:="BI_MemberSanadType_MemberCoreSpecializationSanad", Storage:="_BI_MemberSanadType1", ThisKey:="BI_MemberSanadType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_MemberSanadType1() As BI_MemberSanadType
        Get
            Return Me._BI_MemberSanadType1.Entity
        End Get
        Set(ByVal value As BI_MemberSanadType)
            ' The previous object is captured first because its collection must be updated after
            ' the reference changes.
            Dim previousValue As BI_MemberSanadType = Me._BI_MemberSanadType1.Entity
            ' The setter runs when the object differs, or when the reference has never been loaded
            ' or assigned. In the second case even a first assignment of Nothing goes through,
            ' marking the reference assigned and clearing the key.
            If (((previousValue Is value) _
                        = False) _
                        OrElse (Me._BI_MemberSanadType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before Remove is called, so the old parent's
                    ' collection sees this entity already detached while it handles the removal.
                    Me._BI_MemberSanadType1.Entity = Nothing
                    previousValue.MemberCoreSpecializationSanads.Remove(Me)
                End If

                Me._BI_MemberSanadType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreSpecializationSanads.Add(Me)
                    ' The key field is written directly rather than through BI_MemberSanadType,
                    ' whose guard would now throw because the reference is assigned; assigning a
                    ' type whose ID is 3 sets the key to 3.
                    Me._BI_MemberSanadType = value.ID
                Else
                    ' Assigning Nothing also clears the key, so the row is saved with no related
                    ' type.
                    Me._BI_MemberSanadType = Nothing
                End If

                ' Only BI_MemberSanadType1 is announced; listeners on the BI_MemberSanadType key
                ' get no separate PropertyChanged even though its field changed.
                Me.SendPropertyChanged("BI_MemberSanadType1")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Association from ESICourseDate to this entity, joined on ESICourseDate and the related ID.
    ''' </summary>
    <Association(Name:="ESICourseDate_MemberCoreSpecializationSanad", Storage:="_ESICourseDate1", ThisKey:="ESICourseDate", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property ESICourseDate1() As ESICourseDate
        Get
            Return Me._ESICourseDate1.Entity
        End Get
        Set(ByVal value As ESICourseDate)
            ' Example: moving from a course date with ID 4 to one with ID 9 removes this entity
            ' from the first one's collection, adds it to the second's, sets _ESICourseDate to 9,
            ' and raises one Changing and one Changed event.
            Dim previousValue As ESICourseDate = Me._ESICourseDate1.Entity
            If (((previousValue Is value) _
                        = False) _
                        OrElse (Me._ESICourseDate1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._ESICourseDate1.Entity = Nothing
                    previousValue.MemberCoreSpecializationSanads.Remove(Me)
                End If

                Me._ESICourseDate1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreSpecializationSanads.Add(Me)
                    Me._ESICourseDate = value.ID
                Else
                    Me._ESICourseDate = Nothing
                End If

                Me.SendPropertyChanged("ESICourseDate1")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Relationship to MemberCoreSpecialization; after assignment the MemberCoreSpecialization key
    ''' property can no longer be set directly.
    ''' </summary>
    <Association(Name:="MemberCoreSpecialization_MemberCoreSpecializationSanad", Storage:="_MemberCoreSpecialization1", ThisKey:="MemberCoreSpecialization", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCoreSpecialization1() As MemberCoreSpecialization
        Get
            Return Me._MemberCoreSpecialization1.Entity
        End Get
        Set(ByVal value As MemberCoreSpecialization)
            Dim previousValue As MemberCoreSpecialization = Me._MemberCoreSpecialization1.Entity
            ' Reassigning the instance that is already loaded is skipped, so this entity is never
            ' added twice to the parent's collection.
            If (((previousValue Is value) _
                        = False) _
                        OrElse (Me._MemberCoreSpecialization1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCoreSpecialization1.Entity = Nothing
                    previousValue.MemberCoreSpecializationSanads.Remove(Me)
                End If

                Me._MemberCoreSpecialization1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreSpecializationSanads.Add(Me)
                    Me._MemberCoreSpecialization = value.ID
                Else
                    Me._MemberCoreSpecialization = Nothing
                End If

                Me.SendPropertyChanged("MemberCoreSpecialization1")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Relationship to the MemberCoreSpecializationSanadTotal type, keyed on the
    ''' MemberCoreSpecializationSanadTotal property.
    ''' </summary>
    <Association(Name:="MemberCoreSpecializationSanadTotal_MemberCoreSpecializationSanad", Storage:="_MemberCoreSpecializationSanadTotal1", ThisKey:="MemberCoreSpecializationSanadTotal", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCoreSpecializationSanadTotal1() As MemberCoreSpecializationSanadTotal
        Get
            Return Me._MemberCoreSpecializationSanadTotal1.Entity
        End Get
        Set(ByVal value As MemberCoreSpecializationSanadTotal)
            Dim previousValue As MemberCoreSpecializationSanadTotal = Me._MemberCoreSpecializationSanadTotal1.Entity
            If (((previousValue Is value) _
                        = False) _
                        OrElse (Me._MemberCoreSpecializationSanadTotal1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCoreSpecializationSanadTotal1.Entity = Nothing
                    previousValue.MemberCoreSpecializationSanads.Remove(Me)
                End If

                Me._MemberCoreSpecializationSanadTotal1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreSpecializationSanads.Add(Me)
                    ' The related ID is copied into the key so that SubmitChanges writes the
                    ' matching column value.
                    Me._MemberCoreSpecializationSanadTotal = value.ID
                Else
                    Me._MemberCoreSpecializationSanadTotal = Nothing
                End If

                Me.SendPropertyChanged("MemberCoreSpecializationSanadTotal1")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Relationship to MW_FreeType; writing a new object updates both collections and the Short key
    ''' field together.
    ''' </summary>
    <Association(Name:="MW_FreeType_MemberCoreSpecializationSanad", Storage:="_MW_FreeType1", ThisKey:="MW_FreeType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_FreeType1() As MW_FreeType
        Get
            Return Me._MW_FreeType1.Entity
        End Get
        Set(ByVal value As MW_FreeType)
            Dim previousValue As MW_FreeType = Me._MW_FreeType1.Entity
            If (((previousValue Is value) _
                        = False) _
                        OrElse (Me._MW_FreeType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_FreeType1.Entity = Nothing
                    previousValue.MemberCoreSpecializationSanads.Remove(Me)
                End If

                Me._MW_FreeType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreSpecializationSanads.Add(Me)
                    Me._MW_FreeType = value.ID
                Else
                    Me._MW_FreeType = Nothing
                End If

                Me.SendPropertyChanged("MW_FreeType1")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Relationship to MW_MemberCourse, kept in step with the SmallInt key MW_MemberCourse.
    ''' </summary>
    <Association(Name:="MW_MemberCourse_MemberCoreSpecializationSanad", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberCourse1() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set(ByVal value As MW_MemberCourse)
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
            If (((previousValue Is value) _
                        = False) _
                        OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberCourse1.Entity = Nothing
                    previousValue.MemberCoreSpecializationSanads.Remove(Me)
                End If

                Me._MW_MemberCourse1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreSpecializationSanads.Add(Me)
                    Me._MW_MemberCourse = value.ID
                Else
                    ' Clearing the course also nulls the key, and the former course no longer
                    ' lists this entity.
                    Me._MW_MemberCourse = Nothing
                End If

                Me.SendPropertyChanged("MW_MemberCourse1")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Relationship to MW_MemberDegree; the key field is written here because the key setter would
    ''' refuse once the reference is set.
    ''' </summary>
    <Association(Name:="MW_MemberDegree_MemberCoreSpecializationSanad", Storage:="_MW_MemberDegree1", ThisKey:="MW_MemberDegree", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberDegree1() As MW_MemberDegree
        Get
            Return Me._MW_MemberDegree1.Entity
        End Get
        Set(ByVal value As MW_MemberDegree)
            Dim previousValue As MW_MemberDegree = Me._MW_MemberDegree1.Entity
            If (((previousValue Is value) _
                        = False) _
                        OrElse (Me._MW_MemberDegree1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberDegree1.Entity = Nothing
                    previousValue.MemberCoreSpecializationSanads.Remove(Me)
                End If

                Me._MW_MemberDegree1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreSpecializationSanads.Add(Me)
                    Me._MW_MemberDegree = value.ID
                Else
                    Me._MW_MemberDegree = Nothing
                End If

                Me.SendPropertyChanged("MW_MemberDegree1")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Relationship to MW_MemberSanadValue, joined on MW_MemberSanadValue and the related ID.
    ''' </summary>
    <Association(Name:="MW_MemberSanadValue_MemberCoreSpecializationSanad", Storage:="_MW_MemberSanadValue1", ThisKey:="MW_MemberSanadValue", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberSanadValue1() As MW_MemberSanadValue
        Get
            Return Me._MW_MemberSanadValue1.Entity
        End Get
        Set(ByVal value As MW_MemberSanadValue)
            Dim previousValue As MW_MemberSanadValue = Me._MW_MemberSanadValue1.Entity
            If (((previousValue Is value) _
                        = False) _
                        OrElse (Me._MW_MemberSanadValue1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberSanadValue1.Entity = Nothing
                    previousValue.MemberCoreSpecializationSanads.Remove(Me)
                End If

                Me._MW_MemberSanadValue1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreSpecializationSanads.Add(Me)
                    Me._MW_MemberSanadValue = value.ID
                Else
                    Me._MW_MemberSanadValue = Nothing
                End If

                Me.SendPropertyChanged("MW_MemberSanadValue1")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Relationship to MW_MemberTask; the collection add comes after the Entity write so the new
    ''' parent sees the reference already in place.
    ''' </summary>
    <Association(Name:="MW_MemberTask_MemberCoreSpecializationSanad", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberTask1() As MW_MemberTask
        Get
            Return Me._MW_MemberTask1.Entity
        End Get
        Set(ByVal value As MW_MemberTask)
            Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
            If (((previousValue Is value) _
                        = False) _
                        OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberTask1.Entity = Nothing
                    previousValue.MemberCoreSpecializationSanads.Remove(Me)
                End If

                Me._MW_MemberTask1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreSpecializationSanads.Add(Me)
                    Me._MW_MemberTask = value.ID
                Else
                    Me._MW_MemberTask = Nothing
                End If

                Me.SendPropertyChanged("MW_MemberTask1")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Relationship to ProjectNIDCopy, independent of the ProjectNID1 relationship even though both
    ''' carry project-style keys.
    ''' </summary>
    <Association(Name:="ProjectNIDCopy_MemberCoreSpecializationSanad", Storage:="_ProjectNIDCopy1", ThisKey:="ProjectNIDCopy", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property ProjectNIDCopy1() As ProjectNIDCopy
        Get
            Return Me._ProjectNIDCopy1.Entity
        End Get
        Set(ByVal value As ProjectNIDCopy)
            Dim previousValue As ProjectNIDCopy = Me._ProjectNIDCopy1.Entity
            If (((previousValue Is value) _
                        = False) _
                        OrElse (Me._ProjectNIDCopy1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._ProjectNIDCopy1.Entity = Nothing
                    previousValue.MemberCoreSpecializationSanads.Remove(Me)
                End If

                Me._ProjectNIDCopy1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreSpecializationSanads.Add(Me)
                    Me._ProjectNIDCopy = value.ID
                Else
                    Me._ProjectNIDCopy = Nothing
                End If

                Me.SendPropertyChanged("ProjectNIDCopy1")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Relationship to MemberCoreActivity; setting it detaches this entity from any earlier
    ''' activity's collection first.
    ''' </summary>
    <Association(Name:="MemberCoreActivity_MemberCoreSpecializationSanad", Storage:="_MemberCoreActivity1", ThisKey:="MemberCoreActivity", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCoreActivity1() As MemberCoreActivity
        Get
            Return Me._MemberCoreActivity1.Entity
        End Get
        Set(ByVal value As MemberCoreActivity)
            Dim previousValue As MemberCoreActivity = Me._MemberCoreActivity1.Entity
            If (((previousValue Is value) _
                        = False) _
                        OrElse (Me._MemberCoreActivity1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCoreActivity1.Entity = Nothing
                    previousValue.MemberCoreSpecializationSanads.Remove(Me)
                End If

                Me._MemberCoreActivity1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreSpecializationSanads.Add(Me)
                    Me._MemberCoreActivity = value.ID
                Else
                    Me._MemberCoreActivity = Nothing
                End If

                Me.SendPropertyChanged("MemberCoreActivity1")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Relationship to ProjectNID, keyed on ProjectNID; it never touches ProjectNIDCopy or its key.
    ''' </summary>
    <Association(Name:="ProjectNID_MemberCoreSpecializationSanad", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set(ByVal value As ProjectNID)
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            If (((previousValue Is value) _
                        = False) _
                        OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.MemberCoreSpecializationSanads.Remove(Me)
                End If

                Me._ProjectNID1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreSpecializationSanads.Add(Me)
                    Me._ProjectNID = value.ID
                Else
                    Me._ProjectNID = Nothing
                End If

                Me.SendPropertyChanged("ProjectNID1")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Relationship to MemberCore; after it is assigned, changes to the MemberCore key must go
    ''' through here.
    ''' </summary>
    <Association(Name:="MemberCore_MemberCoreSpecializationSanad", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If (((previousValue Is value) _
                        = False) _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreSpecializationSanads.Remove(Me)
                End If

                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreSpecializationSanads.Add(Me)
                    ' Example: assigning a MemberCore whose ID is 12 sets _MemberCore to 12, and
                    ' later setting the MemberCore property to 13 throws.
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = Nothing
                End If

                Me.SendPropertyChanged("MemberCore1")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Overridable so a derived class can react before any mapped property changes. It checks the
    ''' event's hidden backing delegate, so nothing is raised while no listener, a DataContext
    ''' included, has subscribed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)) Then
            RaiseEvent PropertyChanging(Me, MemberCoreSpecializationSanad.emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' A new argument object is built on each call because it carries the changed property's name,
    ''' unlike the shared object used for PropertyChanging.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

End Class
