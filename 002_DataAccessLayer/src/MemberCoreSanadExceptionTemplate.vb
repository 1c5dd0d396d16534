' Maps one row of the dbo.MemberCoreSanadExceptionTemplate table onto a LINQ to SQL entity that a
' DataContext can load, track and save. Plain columns are private fields behind properties. Each
' foreign-key column is paired with an EntityRef holding the related lookup entity, and the
' setters on the two sides keep the raw key and the reference in step. Two EntitySets hold the
' office and region rows that point back at this template through its ID, and the attach and
' detach callbacks keep those rows' back-references matching collection membership. Every setter
' raises PropertyChanging before it writes and PropertyChanged after it, which is how the tracker
' learns of edits.
Option Strict On


''' <summary>
''' Each ColumnAttribute below names a Storage field, so when LINQ to SQL builds an object from a
''' query row it writes those private fields directly, skipping the setters, their checks and their
''' events.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreSanadExceptionTemplate")> _
Public Class MemberCoreSanadExceptionTemplate
    Implements System.ComponentModel.INotifyPropertyChanging
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Holds the identity key. It stays at Decimal's default of zero on a new object until an
    ''' insert succeeds and the database value is copied back.
    ''' </summary>
    Private _ID As Decimal

    Private _Description As String

    ''' <summary>
    ''' Raw foreign-key value. It is changed either through its own setter or by the
    ''' BI_MemberSanadType1 setter, which overwrites it with the related entity's ID.
    ''' </summary>
    Private _BI_MemberSanadType As System.Nullable(Of Integer)

    Private _MW_MemberCoreType As System.Nullable(Of Short)

    Private _Metraj As System.Nullable(Of Double)

    Private _FloorCount As System.Nullable(Of Integer)

    Private _FromMetraj As System.Nullable(Of Double)

    Private _FromFloorCount As System.Nullable(Of Integer)

    ''' <summary>
    ''' Dates are kept as plain strings. Setters compare them as ordinary strings, so two spellings
    ''' of the same day count as a change and mark the row dirty.
    ''' </summary>
    Private _FromDate As String

    Private _EndDate As String

    Private _AfterProjectDate As String

    Private _ExceptionCount As System.Nullable(Of Integer)

    Private _MW_ExceptionMemberCoreSpecialization As System.Nullable(Of Short)

    Private _MW_ExceptionCity As System.Nullable(Of Short)

    Private _Modifier As System.Nullable(Of Integer)

    ''' <summary>
    ''' Mapped to NChar(10), a fixed-length SQL Server type. A shorter value comes back padded with
    ''' trailing spaces, and assigning the unpadded text again counts as a change.
    ''' </summary>
    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _ProjectCapacity As System.Nullable(Of Integer)

    Private _ProjectTaskCoff As System.Nullable(Of Decimal)

    Private _LetterDate As String

    Private _LetterNo As String

    Private _MW_Validation As System.Nullable(Of Short)

    Private _GroupCount As String

    Private _MW_ExceptionTaskSuppType As System.Nullable(Of Short)

    Private _MW_ExceptionTaskMemberCoreSpecializationType As System.Nullable(Of Short)

    Private _BI_ProjectLicType As System.Nullable(Of Integer)

    Private _BI_ProjectReqType As System.Nullable(Of Integer)

    ''' <summary>
    ''' The child collections are created in New with callbacks, so they are never Nothing on an
    ''' object built by this constructor.
    ''' </summary>
    Private _MemberCoreSanadExceptionTemplateOffices As System.Data.Linq.EntitySet(Of MemberCoreSanadExceptionTemplateOffice)

    Private _MemberCoreSanadExceptionTemplateRegions As System.Data.Linq.EntitySet(Of MemberCoreSanadExceptionTemplateRegion)

    ''' <summary>
    ''' The EntityRef fields are structures. Their default value has no entity and counts as neither
    ''' loaded nor assigned, and that is the state the raw-key setters check before allowing a
    ''' change.
    ''' </summary>
    Private _BI_MemberSanadType1 As System.Data.Linq.EntityRef(Of BI_MemberSanadType)

    Private _BI_ProjectReqType1 As System.Data.Linq.EntityRef(Of BI_ProjectReqType)

    Private _MW_ExceptionCity1 As System.Data.Linq.EntityRef(Of MW_ExceptionCity)

    Private _MW_ExceptionMemberCoreSpecialization1 As System.Data.Linq.EntityRef(Of MW_ExceptionMemberCoreSpecialization)

    Private _MW_ExceptionTaskMemberCoreSpecializationType1 As System.Data.Linq.EntityRef(Of MW_ExceptionTaskMemberCoreSpecializationType)

    Private _MW_ExceptionTaskSuppType1 As System.Data.Linq.EntityRef(Of MW_ExceptionTaskSuppType)

    Private _MW_MemberCoreType1 As System.Data.Linq.EntityRef(Of MW_MemberCoreType)

    Private _BI_ProjectLicType1 As System.Data.Linq.EntityRef(Of BI_ProjectLicType)

    ''' <summary>
    ''' Sets up the two child collections with their callbacks and puts every reference into the
    ''' empty, unassigned state.
    ''' </summary>
    Public Sub New()
        MyBase.New

        ' Passes attach and detach callbacks to the collection, which calls them as offices are
        ' added or removed, so each office's back-reference follows its membership.
        Me._MemberCoreSanadExceptionTemplateOffices = New System.Data.Linq.EntitySet(Of MemberCoreSanadExceptionTemplateOffice)(AddressOf Me.attach_MemberCoreSanadExceptionTemplateOffices, AddressOf Me.detach_MemberCoreSanadExceptionTemplateOffices)

        Me._MemberCoreSanadExceptionTemplateRegions = New System.Data.Linq.EntitySet(Of MemberCoreSanadExceptionTemplateRegion)(AddressOf Me.attach_MemberCoreSanadExceptionTemplateRegions, AddressOf Me.detach_MemberCoreSanadExceptionTemplateRegions)
        ' Casting Nothing gives the default EntityRef. Until the reference is assigned, or loaded
        ' on a tracked object, the matching raw-key setter accepts new values.
        Me._BI_MemberSanadType1 = CType(Nothing, System.Data.Linq.EntityRef(Of BI_MemberSanadType))
        Me._BI_ProjectReqType1 = CType(Nothing, System.Data.Linq.EntityRef(Of BI_ProjectReqType))
        Me._MW_ExceptionCity1 = CType(Nothing, System.Data.Linq.EntityRef(Of MW_ExceptionCity))
        Me._MW_ExceptionMemberCoreSpecialization1 = CType(Nothing, System.Data.Linq.EntityRef(Of MW_ExceptionMemberCoreSpecialization))
        Me._MW_ExceptionTaskMemberCoreSpecializationType1 = CType(Nothing, System.Data.Linq.EntityRef(Of MW_ExceptionTaskMemberCoreSpecializationType))
        Me._MW_ExceptionTaskSuppType1 = CType(Nothing, System.Data.Linq.EntityRef(Of MW_ExceptionTaskSuppType))
        Me._MW_MemberCoreType1 = CType(Nothing, System.Data.Linq.EntityRef(Of MW_MemberCoreType))
        Me._BI_ProjectLicType1 = CType(Nothing, System.Data.Linq.EntityRef(Of BI_ProjectLicType))
    End Sub


    ''' <summary>
    ''' IsDbGenerated means the database supplies this value on insert. AutoSync.OnInsert makes LINQ
    ''' to SQL copy the new identity back into _ID after the insert, and child rows keyed on ID rely
    ''' on that value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Equal values return early, so assigning the current ID raises no events and records
            ' no change.
            If (Me._ID <> value) Then
                ' PropertyChanging has to fire before the field is written so a tracking context
                ' can still capture the original value. PropertyChanged follows with the property
                ' name.
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side and compares
            ' case-sensitively, so changing "abc" to "ABC" is a change, while Nothing to Nothing
            ' is not.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_MemberSanadType", DbType:="Int")> _
    Public Property BI_MemberSanadType() As System.Nullable(Of Integer)
        Get
            Return Me._BI_MemberSanadType
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable.Equals treats two empty values as equal. Clearing an already empty key
            ' raises nothing, but going from 3 to Nothing is a change.
            If (Me._BI_MemberSanadType.Equals(value) = false) Then
                ' Once BI_MemberSanadType1 holds a loaded or assigned entity, the raw key may no
                ' longer be edited directly. For example, after assigning an entity whose ID is 4,
                ' setting this property to 5 throws, while setting it to 4 passes because the
                ' equality check above returns first. Change the key through BI_MemberSanadType1
                ' instead.
                If (Me._BI_MemberSanadType1.HasLoadedOrAssignedValue = true) Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._BI_MemberSanadType = value
                Me.SendPropertyChanged("BI_MemberSanadType")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCoreType", DbType:="SmallInt")> _
    Public Property MW_MemberCoreType() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCoreType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Same guard for the SmallInt key. After MW_MemberCoreType1 has been loaded or
            ' assigned, a differing value throws rather than silently disagreeing with the
            ' reference.
            If (Me._MW_MemberCoreType.Equals(value) = false) Then
                If (Me._MW_MemberCoreType1.HasLoadedOrAssignedValue = true) Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_MemberCoreType = value
                Me.SendPropertyChanged("MW_MemberCoreType")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Metraj", DbType:="Float")> _
    Public Property Metraj() As System.Nullable(Of Double)
        Get
            Return Me._Metraj
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            ' A plain value column with no reference guard. Setting 12.5 over 12.5 raises no
            ' events.
            If (Me._Metraj.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Metraj = value
                Me.SendPropertyChanged("Metraj")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FloorCount", DbType:="Int")> _
    Public Property FloorCount() As System.Nullable(Of Integer)
        Get
            Return Me._FloorCount
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._FloorCount.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FloorCount = value
                Me.SendPropertyChanged("FloorCount")
            End If
        End Set
    End Property


    ''' <summary>
    ''' No setter relates FromMetraj to Metraj, or FromFloorCount to FloorCount. Each is stored
    ''' independently of its pair, with no ordering check.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromMetraj", DbType:="Float")> _
    Public Property FromMetraj() As System.Nullable(Of Double)
        Get
            Return Me._FromMetraj
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._FromMetraj.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FromMetraj = value
                Me.SendPropertyChanged("FromMetraj")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromFloorCount", DbType:="Int")> _
    Public Property FromFloorCount() As System.Nullable(Of Integer)
        Get
            Return Me._FromFloorCount
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._FromFloorCount.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FromFloorCount = value
                Me.SendPropertyChanged("FromFloorCount")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Stored in NVarChar(50) with no format check here. Any text is accepted and saved as given.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromDate", DbType:="NVarChar(50)")> _
    Public Property FromDate() As String
        Get
            Return Me._FromDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FromDate, value) = false) Then
                Me.SendPropertyChanging
                Me._FromDate = value
                Me.SendPropertyChanged("FromDate")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndDate", DbType:="NVarChar(50)")> _
    Public Property EndDate() As String
        Get
            Return Me._EndDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._EndDate, value) = false) Then
                Me.SendPropertyChanging
                Me._EndDate = value
                Me.SendPropertyChanged("EndDate")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AfterProjectDate", DbType:="NVarChar(50)")> _
    Public Property AfterProjectDate() As String
        Get
            Return Me._AfterProjectDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._AfterProjectDate, value) = false) Then
                Me.SendPropertyChanging
                Me._AfterProjectDate = value
                Me.SendPropertyChanged("AfterProjectDate")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Mapped to Int with no range check, so zero or negative counts are stored as given.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExceptionCount", DbType:="Int")> _
    Public Property ExceptionCount() As System.Nullable(Of Integer)
        Get
            Return Me._ExceptionCount
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._ExceptionCount.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ExceptionCount = value
                Me.SendPropertyChanged("ExceptionCount")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Follows the guarded pattern. The key can change directly only while
    ''' MW_ExceptionMemberCoreSpecialization1 is unassigned and not loaded.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ExceptionMemberCoreSpecialization", DbType:="SmallInt")> _
    Public Property MW_ExceptionMemberCoreSpecialization() As System.Nullable(Of Short)
        Get
            Return Me._MW_ExceptionMemberCoreSpecialization
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_ExceptionMemberCoreSpecialization.Equals(value) = false) Then
                If (Me._MW_ExceptionMemberCoreSpecialization1.HasLoadedOrAssignedValue = true) Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_ExceptionMemberCoreSpecialization = value
                Me.SendPropertyChanged("MW_ExceptionMemberCoreSpecialization")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Guarded the same way against MW_ExceptionCity1. On a reference that is loaded or assigned,
    ''' only a value equal to the current key gets past the check.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ExceptionCity", DbType:="SmallInt")> _
    Public Property MW_ExceptionCity() As System.Nullable(Of Short)
        Get
            Return Me._MW_ExceptionCity
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_ExceptionCity.Equals(value) = false) Then
                If (Me._MW_ExceptionCity1.HasLoadedOrAssignedValue = true) Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_ExceptionCity = value
                Me.SendPropertyChanged("MW_ExceptionCity")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Nothing here stamps Modifier or ModifiedDate automatically. The caller must set both before
    ''' saving if they are to change.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = false) Then
                Me.SendPropertyChanging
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
            If (String.Equals(Me._ModifiedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Creator and CreatedDate are also supplied by the caller. No code in this class fills them in
    ''' on insert.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")> _
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Creator.Equals(value) = false) Then
                Me.SendPropertyChanging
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
            If (String.Equals(Me._CreatedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectCapacity", DbType:="Int")> _
    Public Property ProjectCapacity() As System.Nullable(Of Integer)
        Get
            Return Me._ProjectCapacity
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._ProjectCapacity.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ProjectCapacity = value
                Me.SendPropertyChanged("ProjectCapacity")
            End If
        End Set
    End Property


    ''' <summary>
    ''' The column keeps two decimal places, so a Decimal with more places assigned here is not
    ''' stored exactly as held in memory.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectTaskCoff", DbType:="Decimal(18,2)")> _
    Public Property ProjectTaskCoff() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectTaskCoff
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._ProjectTaskCoff.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ProjectTaskCoff = value
                Me.SendPropertyChanged("ProjectTaskCoff")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LetterDate", DbType:="NVarChar(250)")> _
    Public Property LetterDate() As String
        Get
            Return Me._LetterDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._LetterDate, value) = false) Then
                Me.SendPropertyChanging
                Me._LetterDate = value
                Me.SendPropertyChanged("LetterDate")
            End If
        End Set
    End Property


    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LetterNo", DbType:="NVarChar(250)")> _
    Public Property LetterNo() As String
        Get
            Return Me._LetterNo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._LetterNo, value) = false) Then
                Me.SendPropertyChanging
                Me._LetterNo = value
                Me.SendPropertyChanged("LetterNo")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Unlike the other MW_ columns, this SmallInt has no paired reference or guard. It is only a
    ''' stored value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Validation", DbType:="SmallInt")> _
    Public Property MW_Validation() As System.Nullable(Of Short)
        Get
            Return Me._MW_Validation
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_Validation.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MW_Validation = value
                Me.SendPropertyChanged("MW_Validation")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Although declared as NVarChar(250), it is treated as free text. No numeric parsing or
    ''' validation happens in the setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GroupCount", DbType:="NVarChar(250)")> _
    Public Property GroupCount() As String
        Get
            Return Me._GroupCount
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._GroupCount, value) = false) Then
                Me.SendPropertyChanging
                Me._GroupCount = value
                Me.SendPropertyChanged("GroupCount")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Key for MW_ExceptionTaskSuppType1, guarded like the other reference-backed keys.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ExceptionTaskSuppType", DbType:="SmallInt")> _
    Public Property MW_ExceptionTaskSuppType() As System.Nullable(Of Short)
        Get
            Return Me._MW_ExceptionTaskSuppType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_ExceptionTaskSuppType.Equals(value) = false) Then
                If (Me._MW_ExceptionTaskSuppType1.HasLoadedOrAssignedValue = true) Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_ExceptionTaskSuppType = value
                Me.SendPropertyChanged("MW_ExceptionTaskSuppType")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Key for MW_ExceptionTaskMemberCoreSpecializationType1, guarded the same way.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ExceptionTaskMemberCoreSpecializationType", DbType:="SmallInt")> _
    Public Property MW_ExceptionTaskMemberCoreSpecializationType() As System.Nullable(Of Short)
        Get
            Return Me._MW_ExceptionTaskMemberCoreSpecializationType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_ExceptionTaskMemberCoreSpecializationType.Equals(value) = false) Then
                If (Me._MW_ExceptionTaskMemberCoreSpecializationType1.HasLoadedOrAssignedValue = true) Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_ExceptionTaskMemberCoreSpecializationType = value
                Me.SendPropertyChanged("MW_ExceptionTaskMemberCoreSpecializationType")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Key for BI_ProjectLicType1. It is an Int key, so the related entity's ID is copied into a
    ''' Nullable(Of Integer).
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ProjectLicType", DbType:="Int")> _
    Public Property BI_ProjectLicType() As System.Nullable(Of Integer)
        Get
            Return Me._BI_ProjectLicType
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BI_ProjectLicType.Equals(value) = false) Then
                If (Me._BI_ProjectLicType1.HasLoadedOrAssignedValue = true) Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._BI_ProjectLicType = value
                Me.SendPropertyChanged("BI_ProjectLicType")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Key for BI_ProjectReqType1, with the same load-or-assign guard.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ProjectReqType", DbType:="Int")> _
    Public Property BI_ProjectReqType() As System.Nullable(Of Integer)
        Get
            Return Me._BI_ProjectReqType
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BI_ProjectReqType.Equals(value) = false) Then
                If (Me._BI_ProjectReqType1.HasLoadedOrAssignedValue = true) Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._BI_ProjectReqType = value
                Me.SendPropertyChanged("BI_ProjectReqType")
            End If
        End Set
    End Property


    ''' <summary>
    ''' This is the parent side of the relation: ThisKey is ID and OtherKey is the office's
    ''' MemberCoreSanadExceptionTemplate column. No IsForeignKey is set, because the key lives on
    ''' the office rows.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSanadExceptionTemplate_MemberCoreSanadExceptionTemplateOffice", Storage:="_MemberCoreSanadExceptionTemplateOffices", ThisKey:="ID", OtherKey:="MemberCoreSanadExceptionTemplate")> _
    Public Property MemberCoreSanadExceptionTemplateOffices() As System.Data.Linq.EntitySet(Of MemberCoreSanadExceptionTemplateOffice)
        Get
            Return Me._MemberCoreSanadExceptionTemplateOffices
        End Get
        Set
            ' Assign replaces the whole contents. Removed offices pass through the detach callback
            ' and added ones through attach, so back-references stay consistent.
            Me._MemberCoreSanadExceptionTemplateOffices.Assign(value)
        End Set
    End Property


    ''' <summary>
    ''' Regions follow the same parent-side mapping as offices, matched on ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSanadExceptionTemplate_MemberCoreSanadExceptionTemplateRegion", Storage:="_MemberCoreSanadExceptionTemplateRegions", ThisKey:="ID", OtherKey:="MemberCoreSanadExceptionTemplate")> _
    Public Property MemberCoreSanadExceptionTemplateRegions() As System.Data.Linq.EntitySet(Of MemberCoreSanadExceptionTemplateRegion)
        Get
            Return Me._MemberCoreSanadExceptionTemplateRegions
        End Get
        Set
            ' Replacing the region set runs the region callbacks for each entity removed or added.
            Me._MemberCoreSanadExceptionTemplateRegions.Assign(value)
        End Set
    End Property


    ''' <summary>
    ''' This is the foreign-key side: this row's BI_MemberSanadType column matches the related row's
    ''' ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_MemberSanadType_MemberCoreSanadExceptionTemplate", Storage:="_BI_MemberSanadType1", ThisKey:="BI_MemberSanadType", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property BI_MemberSanadType1() As BI_MemberSanadType
        Get
            ' On a tracked object, reading Entity may run a deferred load and mark the reference
            ' as loaded, which then blocks direct edits of the raw key.
            Return Me._BI_MemberSanadType1.Entity
        End Get
        Set
            Dim previousValue As BI_MemberSanadType = Me._BI_MemberSanadType1.Entity
            ' The setter proceeds when the entity differs or the reference has not yet been loaded
            ' or assigned. Because of the second condition, the first assignment, even of Nothing
            ' or of the current entity, still runs and marks the reference as assigned.
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._BI_MemberSanadType1.HasLoadedOrAssignedValue = false)) Then
                ' Raised before anything is mutated, so the tracker can capture the old state of
                ' this object.
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' The reference is cleared before this template is removed from the old
                    ' entity's collection. Any call that comes back into this setter then finds
                    ' Nothing already stored and stops, instead of looping.
                    Me._BI_MemberSanadType1.Entity = Nothing
                    previousValue.MemberCoreSanadExceptionTemplates.Remove(Me)
                End If
                    ' The new entity is stored before it gains this template in its collection, so
                    ' a call coming back in sees the reference already matching.
                    Me._BI_MemberSanadType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    ' The template joins the new entity's collection, and the raw key is copied
                    ' from its ID. Assigning an entity with ID 7 leaves _BI_MemberSanadType at 7.
                    value.MemberCoreSanadExceptionTemplates.Add(Me)
                    Me._BI_MemberSanadType = value.ID
                Else
                    ' Assigning Nothing clears the raw key as well. The key field is written
                    ' directly, so only "BI_MemberSanadType1" is announced as changed, not
                    ' "BI_MemberSanadType".
                    Me._BI_MemberSanadType = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("BI_MemberSanadType1")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Same foreign-key pattern, linking the BI_ProjectReqType column to the related entity's ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectReqType_MemberCoreSanadExceptionTemplate", Storage:="_BI_ProjectReqType1", ThisKey:="BI_ProjectReqType", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property BI_ProjectReqType1() As BI_ProjectReqType
        Get
            Return Me._BI_ProjectReqType1.Entity
        End Get
        Set
            Dim previousValue As BI_ProjectReqType = Me._BI_ProjectReqType1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._BI_ProjectReqType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._BI_ProjectReqType1.Entity = Nothing
                    ' The old entity loses this template before the new one gains it, so at no
                    ' step does the template sit in both collections.
                    previousValue.MemberCoreSanadExceptionTemplates.Remove(Me)
                End If
                    Me._BI_ProjectReqType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreSanadExceptionTemplates.Add(Me)
                    ' The raw key takes the related ID directly, bypassing the guarded
                    ' BI_ProjectReqType setter and its exception.
                    Me._BI_ProjectReqType = value.ID
                Else
                    Me._BI_ProjectReqType = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("BI_ProjectReqType1")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Links the SmallInt MW_ExceptionCity column to the related entity's ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ExceptionCity_MemberCoreSanadExceptionTemplate", Storage:="_MW_ExceptionCity1", ThisKey:="MW_ExceptionCity", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MW_ExceptionCity1() As MW_ExceptionCity
        Get
            Return Me._MW_ExceptionCity1.Entity
        End Get
        Set
            Dim previousValue As MW_ExceptionCity = Me._MW_ExceptionCity1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MW_ExceptionCity1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_ExceptionCity1.Entity = Nothing
                    previousValue.MemberCoreSanadExceptionTemplates.Remove(Me)
                End If
                    Me._MW_ExceptionCity1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreSanadExceptionTemplates.Add(Me)
                    ' The related ID is stored into a Nullable(Of Short), so the related entity's
                    ' ID must fit that type for this assignment to compile under Option Strict.
                    Me._MW_ExceptionCity = value.ID
                Else
                    Me._MW_ExceptionCity = CType(Nothing, System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_ExceptionCity1")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Same pattern for the MW_ExceptionMemberCoreSpecialization column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ExceptionMemberCoreSpecialization_MemberCoreSanadExceptionTemplate", Storage:="_MW_ExceptionMemberCoreSpecialization1", ThisKey:="MW_ExceptionMemberCoreSpecialization", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MW_ExceptionMemberCoreSpecialization1() As MW_ExceptionMemberCoreSpecialization
        Get
            Return Me._MW_ExceptionMemberCoreSpecialization1.Entity
        End Get
        Set
            Dim previousValue As MW_ExceptionMemberCoreSpecialization = Me._MW_ExceptionMemberCoreSpecialization1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MW_ExceptionMemberCoreSpecialization1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                ' The removal step runs only when an entity was previously held. On the first
                ' assignment to an empty reference, only the new side is updated.
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_ExceptionMemberCoreSpecialization1.Entity = Nothing
                    previousValue.MemberCoreSanadExceptionTemplates.Remove(Me)
                End If
                    Me._MW_ExceptionMemberCoreSpecialization1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreSanadExceptionTemplates.Add(Me)
                    Me._MW_ExceptionMemberCoreSpecialization = value.ID
                Else
                    Me._MW_ExceptionMemberCoreSpecialization = CType(Nothing, System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_ExceptionMemberCoreSpecialization1")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Same pattern for the MW_ExceptionTaskMemberCoreSpecializationType column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ExceptionTaskMemberCoreSpecializationType_MemberCoreSanadExceptionTemplate", Storage:="_MW_ExceptionTaskMemberCoreSpecializationType1", ThisKey:="MW_ExceptionTaskMemberCoreSpecializationType", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MW_ExceptionTaskMemberCoreSpecializationType1() As MW_ExceptionTaskMemberCoreSpecializationType
        Get
            Return Me._MW_ExceptionTaskMemberCoreSpecializationType1.Entity
        End Get
        Set
            Dim previousValue As MW_ExceptionTaskMemberCoreSpecializationType = Me._MW_ExceptionTaskMemberCoreSpecializationType1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MW_ExceptionTaskMemberCoreSpecializationType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_ExceptionTaskMemberCoreSpecializationType1.Entity = Nothing
                    previousValue.MemberCoreSanadExceptionTemplates.Remove(Me)
                End If
                    Me._MW_ExceptionTaskMemberCoreSpecializationType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreSanadExceptionTemplates.Add(Me)
                    Me._MW_ExceptionTaskMemberCoreSpecializationType = value.ID
                Else
                    Me._MW_ExceptionTaskMemberCoreSpecializationType = CType(Nothing, System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_ExceptionTaskMemberCoreSpecializationType1")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Same pattern for the MW_ExceptionTaskSuppType column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ExceptionTaskSuppType_MemberCoreSanadExceptionTemplate", Storage:="_MW_ExceptionTaskSuppType1", ThisKey:="MW_ExceptionTaskSuppType", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MW_ExceptionTaskSuppType1() As MW_ExceptionTaskSuppType
        Get
            Return Me._MW_ExceptionTaskSuppType1.Entity
        End Get
        Set
            Dim previousValue As MW_ExceptionTaskSuppType = Me._MW_ExceptionTaskSuppType1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MW_ExceptionTaskSuppType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_ExceptionTaskSuppType1.Entity = Nothing
                    previousValue.MemberCoreSanadExceptionTemplates.Remove(Me)
                End If
                    Me._MW_ExceptionTaskSuppType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreSanadExceptionTemplates.Add(Me)
                    Me._MW_ExceptionTaskSuppType = value.ID
                Else
                    ' Clearing the reference also empties the raw SmallInt key, so the column is
                    ' saved as NULL.
                    Me._MW_ExceptionTaskSuppType = CType(Nothing, System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_ExceptionTaskSuppType1")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Same pattern for the MW_MemberCoreType column. This is the only path that changes that key
    ''' once the reference is loaded.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCoreType_MemberCoreSanadExceptionTemplate", Storage:="_MW_MemberCoreType1", ThisKey:="MW_MemberCoreType", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MW_MemberCoreType1() As MW_MemberCoreType
        Get
            Return Me._MW_MemberCoreType1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberCoreType = Me._MW_MemberCoreType1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MW_MemberCoreType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_MemberCoreType1.Entity = Nothing
                    previousValue.MemberCoreSanadExceptionTemplates.Remove(Me)
                End If
                    Me._MW_MemberCoreType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreSanadExceptionTemplates.Add(Me)
                    Me._MW_MemberCoreType = value.ID
                Else
                    Me._MW_MemberCoreType = CType(Nothing, System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberCoreType1")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Same pattern for the BI_ProjectLicType column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectLicType_MemberCoreSanadExceptionTemplate", Storage:="_BI_ProjectLicType1", ThisKey:="BI_ProjectLicType", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property BI_ProjectLicType1() As BI_ProjectLicType
        Get
            Return Me._BI_ProjectLicType1.Entity
        End Get
        Set
            Dim previousValue As BI_ProjectLicType = Me._BI_ProjectLicType1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._BI_ProjectLicType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._BI_ProjectLicType1.Entity = Nothing
                    previousValue.MemberCoreSanadExceptionTemplates.Remove(Me)
                End If
                    Me._BI_ProjectLicType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreSanadExceptionTemplates.Add(Me)
                    Me._BI_ProjectLicType = value.ID
                Else
                    Me._BI_ProjectLicType = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("BI_ProjectLicType1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Consumed through INotifyPropertyChanging. A tracking context can subscribe so it learns of
    ''' an edit before the value changes.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' One shared instance serves every Changing event, because the arguments do not name a
    ''' particular property. This avoids an allocation on each setter call.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' PropertyChangingEvent is the delegate field Visual Basic creates for the event. The event is
    ''' raised only when at least one handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Creates fresh arguments carrying the given name. Reference setters pass names such as
    ''' "BI_MemberSanadType1", so listeners see the reference property rather than the key column.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Called by the offices collection when an office is added to it. The parent is announced as
    ''' changing first, then the office's back-reference is pointed at this template.
    ''' </summary>
    Private Sub attach_MemberCoreSanadExceptionTemplateOffices(ByVal entity As MemberCoreSanadExceptionTemplateOffice)
        Me.SendPropertyChanging
        entity.MemberCoreSanadExceptionTemplate1 = Me
    End Sub

    ''' <summary>
    ''' Called when an office leaves the collection. It clears that office's back-reference so the
    ''' office no longer points at this template.
    ''' </summary>
    Private Sub detach_MemberCoreSanadExceptionTemplateOffices(ByVal entity As MemberCoreSanadExceptionTemplateOffice)
        Me.SendPropertyChanging
        entity.MemberCoreSanadExceptionTemplate1 = Nothing
    End Sub

    ''' <summary>
    ''' Region counterpart of the office attach callback. It points an added region's back-reference
    ''' at this template.
    ''' </summary>
    Private Sub attach_MemberCoreSanadExceptionTemplateRegions(ByVal entity As MemberCoreSanadExceptionTemplateRegion)
        Me.SendPropertyChanging
        entity.MemberCoreSanadExceptionTemplate1 = Me
    End Sub

    ''' <summary>
    ''' Clears a removed region's back-reference, after announcing the change on this template.
    ''' </summary>
    Private Sub detach_MemberCoreSanadExceptionTemplateRegions(ByVal entity As MemberCoreSanadExceptionTemplateRegion)
        Me.SendPropertyChanging
        entity.MemberCoreSanadExceptionTemplate1 = Nothing
    End Sub
End Class
