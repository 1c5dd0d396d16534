' Represents one row of dbo.MemberCoreEducationLog as a LINQ to SQL entity that announces changes
' to its own values. Each column setter compares the new value with its backing field. Only when
' they differ does it raise PropertyChanging, store the value and raise PropertyChanged, which
' lets a change-tracking data context or a bound UI see edits. Nine foreign-key columns each share
' state with an EntityRef field that holds the parent object. The association setters keep the
' key, the reference and the parent's MemberCoreEducationLogs collection in step. Once a reference
' is loaded or assigned, its key can change only through the association property.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
''' <summary>
''' The Table attribute ties each instance to one row of the named table. The two interfaces expose
''' the change events raised at the end of the class, so listeners hear of edits as they happen.
''' </summary>
<Table(Name:="dbo.MemberCoreEducationLog")> _
Public Class MemberCoreEducationLog
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' This args object is created once for the type and shared by every instance and every
    ''' PropertyChanging call. Raising the event therefore allocates nothing, but listeners cannot
    ''' learn from these args which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' LINQ to SQL reads and writes these fields directly, as named by each Column Storage setting.
    ''' Rows loaded from the database therefore fill them without running the property setters or
    ''' raising change events.
    ''' </summary>
    Private _ID As Decimal

    Private _Description As String

    Private _MemberCore As Decimal

    ''' <summary>
    ''' Nothing in a nullable key field means the row points at no parent of that kind. Whenever the
    ''' matching EntityRef below is assigned, the field is overwritten with that parent's ID.
    ''' </summary>
    Private _BI_Country As System.Nullable(Of Integer)

    Private _BI_City As System.Nullable(Of Integer)

    Private _BI_Province As System.Nullable(Of Integer)

    Private _BI_UniversityType As System.Nullable(Of Short)

    Private _BI_EducationDegree As System.Nullable(Of Short)

    Private _BI_EducationField As System.Nullable(Of Short)

    ''' <summary>
    ''' Several dates are held as free-form strings, limited only by their column lengths. This
    ''' class neither parses them nor checks their format.
    ''' </summary>
    Private _EnterDate As String

    Private _ExitDate As String

    ''' <summary>
    ''' Unlike the string date fields, this one is a real Date mapped to a SQL date column.
    ''' </summary>
    Private _EngExitDate As System.Nullable(Of Date)

    Private _UniversityName As String

    Private _ConfirmEduDate As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _AvarageScore As String

    Private _BI_CollageType As System.Nullable(Of Integer)

    Private _BI_CityCollage As System.Nullable(Of Integer)

    Private _ExtraID As System.Nullable(Of Decimal)

    Private _EstelamNum As String

    Private _EstelamDate As String

    Private _EstelamJavab As System.Nullable(Of Byte)

    Private _EstelamJavabDate As String

    ''' <summary>
    ''' Each EntityRef holds the deferred-loaded or explicitly assigned parent object for one
    ''' foreign key. Its HasLoadedOrAssignedValue flag decides whether the matching key property may
    ''' still be set directly.
    ''' </summary>
    Private _BI_City1 As EntityRef(Of BI_City)

    Private _BI_CityCollage1 As EntityRef(Of BI_CityCollage)

    Private _BI_CollageType1 As EntityRef(Of BI_CollageType)

    Private _BI_Country1 As EntityRef(Of BI_Country)

    Private _BI_EducationDegree1 As EntityRef(Of BI_EducationDegree)

    Private _BI_EducationField1 As EntityRef(Of BI_EducationField)

    Private _BI_Province1 As EntityRef(Of BI_Province)

    Private _BI_UniversityType1 As EntityRef(Of BI_UniversityType)

    Private _MemberCore1 As EntityRef(Of MemberCore)

    ''' <summary>
    ''' Starts every reference empty, so no parent counts as loaded or assigned yet and every key
    ''' property stays settable until a parent is attached.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' CType(Nothing, ...) yields the default EntityRef structure: its Entity is Nothing and
        ' its HasLoadedOrAssignedValue is False.
        Me._BI_City1 = CType(Nothing, EntityRef(Of BI_City))
        Me._BI_CityCollage1 = CType(Nothing, EntityRef(Of BI_CityCollage))
        Me._BI_CollageType1 = CType(Nothing, EntityRef(Of BI_CollageType))
        Me._BI_Country1 = CType(Nothing, EntityRef(Of BI_Country))
        Me._BI_EducationDegree1 = CType(Nothing, EntityRef(Of BI_EducationDegree))
        Me._BI_EducationField1 = CType(Nothing, EntityRef(Of BI_EducationField))
        Me._BI_Province1 = CType(Nothing, EntityRef(Of BI_Province))
        Me._BI_UniversityType1 = CType(Nothing, EntityRef(Of BI_UniversityType))
        Me._MemberCore1 = CType(Nothing, EntityRef(Of MemberCore))
    End Sub

    ''' <summary>
    ''' The database assigns this identity value on insert. IsDbGenerated keeps LINQ to SQL from
    ''' sending a value for it, and AutoSync.OnInsert copies the new value back into _ID after the
    ''' row is inserted. A new object reads 0 until then.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Skipping equal values keeps a repeated assignment from raising either change event.
            If (Me._ID <> value) Then
                Me.SendPropertyChanging()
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
            ' The shared String.Equals accepts Nothing on either side and compares ordinally.
            ' Nothing and an empty string therefore count as different, and switching between them
            ' raises both events.
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    ''' <summary>
    ''' MemberCore is the only required foreign key. Its Decimal cannot hold Nothing, so a row with
    ''' no parent carries 0 here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0) NOT NULL")> _
    Public Property MemberCore() As Decimal
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As Decimal)
            If ((Me._MemberCore = value) _
                        = False) Then
                ' Once MemberCore1 has been loaded or set, changing this key directly would leave
                ' it disagreeing with the referenced object, so the setter throws. Assign
                ' MemberCore1 instead, which writes the key itself.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_Country", DbType:="Int")> _
    Public Property BI_Country() As System.Nullable(Of Integer)
        Get
            Return Me._BI_Country
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Equals treats two Nothings as equal and Nothing against a value as
            ' different. Setting 5 over Nothing, or Nothing over 5, goes through; setting Nothing
            ' over Nothing does nothing.
            If (Me._BI_Country.Equals(value) = False) Then
                ' The exception comes before any event is raised, so a rejected assignment leaves
                ' both the key and the listeners untouched.
                If Me._BI_Country1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BI_Country = value
                Me.SendPropertyChanged("BI_Country")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like BI_Country, this key is locked once BI_City1 holds a loaded or assigned parent.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_City", DbType:="Int")> _
    Public Property BI_City() As System.Nullable(Of Integer)
        Get
            Return Me._BI_City
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BI_City.Equals(value) = False) Then
                If Me._BI_City1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BI_City = value
                Me.SendPropertyChanged("BI_City")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Locked once BI_Province1 holds a loaded or assigned parent, so set it before attaching a
    ''' province object.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_Province", DbType:="Int")> _
    Public Property BI_Province() As System.Nullable(Of Integer)
        Get
            Return Me._BI_Province
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BI_Province.Equals(value) = False) Then
                If Me._BI_Province1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BI_Province = value
                Me.SendPropertyChanged("BI_Province")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The SmallInt column maps to a nullable Short. The key is locked once BI_UniversityType1
    ''' holds a parent.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_UniversityType", DbType:="SmallInt")> _
    Public Property BI_UniversityType() As System.Nullable(Of Short)
        Get
            Return Me._BI_UniversityType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If Not Me._BI_UniversityType.Equals(value) Then
                If Me._BI_UniversityType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BI_UniversityType = value
                Me.SendPropertyChanged("BI_UniversityType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallInt key, locked once BI_EducationDegree1 holds a parent.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_EducationDegree", DbType:="SmallInt")> _
    Public Property BI_EducationDegree() As System.Nullable(Of Short)
        Get
            Return Me._BI_EducationDegree
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If Not Me._BI_EducationDegree.Equals(value) Then
                If Me._BI_EducationDegree1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BI_EducationDegree = value
                Me.SendPropertyChanged("BI_EducationDegree")
            End If
        End Set
    End Property

    ''' <summary>
    ''' SmallInt key, locked once BI_EducationField1 holds a parent.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_EducationField", DbType:="SmallInt")> _
    Public Property BI_EducationField() As System.Nullable(Of Short)
        Get
            Return Me._BI_EducationField
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If Not Me._BI_EducationField.Equals(value) Then
                If Me._BI_EducationField1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BI_EducationField = value
                Me.SendPropertyChanged("BI_EducationField")
            End If
        End Set
    End Property

    ''' <summary>
    ''' EnterDate and ExitDate are up to 50 characters of text. Nothing here relates ExitDate to
    ''' EngExitDate, so keeping the string and Date forms consistent is up to callers.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EnterDate", DbType:="NVarChar(50)")> _
    Public Property EnterDate() As String
        Get
            Return Me._EnterDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._EnterDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._EnterDate = value
                Me.SendPropertyChanged("EnterDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExitDate", DbType:="NVarChar(50)")> _
    Public Property ExitDate() As String
        Get
            Return Me._ExitDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ExitDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ExitDate = value
                Me.SendPropertyChanged("ExitDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Uses Nullable Equals like the key setters, but has no EntityRef, so it can be changed
    ''' directly at any time.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EngExitDate", DbType:="Date")> _
    Public Property EngExitDate() As System.Nullable(Of Date)
        Get
            Return Me._EngExitDate
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If Not Me._EngExitDate.Equals(value) Then
                Me.SendPropertyChanging()
                Me._EngExitDate = value
                Me.SendPropertyChanged("EngExitDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UniversityName", DbType:="NVarChar(250)")> _
    Public Property UniversityName() As String
        Get
            Return Me._UniversityName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UniversityName, value) = False) Then
                Me.SendPropertyChanging()
                Me._UniversityName = value
                Me.SendPropertyChanged("UniversityName")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ConfirmEduDate", DbType:="NVarChar(50)")> _
    Public Property ConfirmEduDate() As String
        Get
            Return Me._ConfirmEduDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ConfirmEduDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ConfirmEduDate = value
                Me.SendPropertyChanged("ConfirmEduDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Modifier and Creator are plain nullable integers with no association, so unlike the BI_ keys
    ''' their setters never throw.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If Not Me._Modifier.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is fixed-length, so SQL Server pads shorter stored values with trailing spaces. A
    ''' value read back can be longer than the one written, and the ordinal String.Equals check
    ''' treats the two as different.
    ''' </summary>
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
            If Not Me._Creator.Equals(value) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same fixed-length NChar(10) storage as ModifiedDate, with the same trailing-space padding on
    ''' shorter values.
    ''' </summary>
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
    ''' Kept as text of up to 50 characters. No numeric range or format is enforced here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AvarageScore", DbType:="NVarChar(50)")> _
    Public Property AvarageScore() As String
        Get
            Return Me._AvarageScore
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._AvarageScore, value) = False) Then
                Me.SendPropertyChanging()
                Me._AvarageScore = value
                Me.SendPropertyChanged("AvarageScore")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Int key, locked once BI_CollageType1 holds a parent.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_CollageType", DbType:="Int")> _
    Public Property BI_CollageType() As System.Nullable(Of Integer)
        Get
            Return Me._BI_CollageType
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If Not Me._BI_CollageType.Equals(value) Then
                If Me._BI_CollageType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BI_CollageType = value
                Me.SendPropertyChanged("BI_CollageType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Int key, locked once BI_CityCollage1 holds a parent.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_CityCollage", DbType:="Int")> _
    Public Property BI_CityCollage() As System.Nullable(Of Integer)
        Get
            Return Me._BI_CityCollage
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If Not Me._BI_CityCollage.Equals(value) Then
                If Me._BI_CityCollage1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BI_CityCollage = value
                Me.SendPropertyChanged("BI_CityCollage")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(18,0) column with no association, so it is never locked against direct assignment.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExtraID", DbType:="Decimal(18,0)")> _
    Public Property ExtraID() As System.Nullable(Of Decimal)
        Get
            Return Me._ExtraID
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If Not Me._ExtraID.Equals(value) Then
                Me.SendPropertyChanging()
                Me._ExtraID = value
                Me.SendPropertyChanged("ExtraID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Free text of up to 20 characters, compared ordinally like the other string columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EstelamNum", DbType:="NVarChar(20)")> _
    Public Property EstelamNum() As String
        Get
            Return Me._EstelamNum
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._EstelamNum, value) = False) Then
                Me.SendPropertyChanging()
                Me._EstelamNum = value
                Me.SendPropertyChanged("EstelamNum")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Char(10) is fixed-length and non-Unicode. Shorter values come back padded with spaces, and
    ''' characters outside the column's code page may not survive the round trip.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EstelamDate", DbType:="Char(10)")> _
    Public Property EstelamDate() As String
        Get
            Return Me._EstelamDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._EstelamDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._EstelamDate = value
                Me.SendPropertyChanged("EstelamDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' TinyInt maps to a nullable Byte, so only 0 through 255 or Nothing can be held.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EstelamJavab", DbType:="TinyInt")> _
    Public Property EstelamJavab() As System.Nullable(Of Byte)
        Get
            Return Me._EstelamJavab
        End Get
        Set(ByVal value As System.Nullable(Of Byte))
            If Not Me._EstelamJavab.Equals(value) Then
                Me.SendPropertyChanging()
                Me._EstelamJavab = value
                Me.SendPropertyChanged("EstelamJavab")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same fixed-length Char(10) storage and padding as EstelamDate.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EstelamJavabDate", DbType:="Char(10)")> _
    Public Property EstelamJavabDate() As String
        Get
            Return Me._EstelamJavabDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._EstelamJavabDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._EstelamJavabDate = value
                Me.SendPropertyChanged("EstelamJavabDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Joins this row's BI_City key to the parent's ID. IsForeignKey marks this side as the one
    ''' that stores the key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_MemberCoreEducationLog", Storage:="_BI_City1", ThisKey:="BI_City", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_City1() As BI_City
        Get
            Return Me._BI_City1.Entity
        End Get
        Set(ByVal value As BI_City)
            ' The old parent is captured first because the reference is cleared before the old
            ' parent's collection is updated.
            Dim previousValue As BI_City = Me._BI_City1.Entity
            ' The second test lets an assignment run even when it repeats the current value on a
            ' reference never loaded or assigned, such as setting Nothing on a new object.
            ' Assigning Entity then marks the reference as assigned, which locks the BI_City key.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_City1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' Clearing the reference before removing this row from the old parent's
                    ' collection means anything reading BI_City1 during that removal already sees
                    ' no parent.
                    Me._BI_City1.Entity = Nothing
                    previousValue.MemberCoreEducationLogs.Remove(Me)
                End If
                Me._BI_City1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' The new parent's collection gains this row, and the key field is written
                    ' directly rather than through BI_City, which would throw now that the
                    ' reference is assigned. For a parent whose ID is 7, _BI_City becomes 7 and no
                    ' separate BI_City event is raised.
                    value.MemberCoreEducationLogs.Add(Me)
                    Me._BI_City = value.ID
                Else
                    ' Detaching the parent sets the key to Nothing, so the column is written as
                    ' NULL.
                    Me._BI_City = Nothing
                End If
                ' Only the association name is reported, even though the BI_City key may also have
                ' changed.
                Me.SendPropertyChanged("BI_City1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same detach, attach and key-copy steps as BI_City1, driving the BI_CityCollage key and that
    ''' parent's collection.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_CityCollage_MemberCoreEducationLog", Storage:="_BI_CityCollage1", ThisKey:="BI_CityCollage", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_CityCollage1() As BI_CityCollage
        Get
            Return Me._BI_CityCollage1.Entity
        End Get
        Set(ByVal value As BI_CityCollage)
            Dim previousValue As BI_CityCollage = Me._BI_CityCollage1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_CityCollage1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_CityCollage1.Entity = Nothing
                    previousValue.MemberCoreEducationLogs.Remove(Me)
                End If
                Me._BI_CityCollage1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreEducationLogs.Add(Me)
                    Me._BI_CityCollage = value.ID
                Else
                    Me._BI_CityCollage = Nothing
                End If
                Me.SendPropertyChanged("BI_CityCollage1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same steps as BI_City1, applied to the BI_CollageType key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_CollageType_MemberCoreEducationLog", Storage:="_BI_CollageType1", ThisKey:="BI_CollageType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_CollageType1() As BI_CollageType
        Get
            Return Me._BI_CollageType1.Entity
        End Get
        Set(ByVal value As BI_CollageType)
            Dim previousValue As BI_CollageType = Me._BI_CollageType1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_CollageType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_CollageType1.Entity = Nothing
                    previousValue.MemberCoreEducationLogs.Remove(Me)
                End If
                Me._BI_CollageType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreEducationLogs.Add(Me)
                    Me._BI_CollageType = value.ID
                Else
                    Me._BI_CollageType = Nothing
                End If
                Me.SendPropertyChanged("BI_CollageType1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same steps as BI_City1. Assigning a country with ID 3 sets _BI_Country to 3, and assigning
    ''' Nothing sets it to Nothing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_Country_MemberCoreEducationLog", Storage:="_BI_Country1", ThisKey:="BI_Country", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_Country1() As BI_Country
        Get
            Return Me._BI_Country1.Entity
        End Get
        Set(ByVal value As BI_Country)
            Dim previousValue As BI_Country = Me._BI_Country1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_Country1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_Country1.Entity = Nothing
                    previousValue.MemberCoreEducationLogs.Remove(Me)
                End If
                Me._BI_Country1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreEducationLogs.Add(Me)
                    Me._BI_Country = value.ID
                Else
                    Me._BI_Country = Nothing
                End If
                Me.SendPropertyChanged("BI_Country1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same steps as BI_City1, driving the SmallInt BI_EducationDegree key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EducationDegree_MemberCoreEducationLog", Storage:="_BI_EducationDegree1", ThisKey:="BI_EducationDegree", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_EducationDegree1() As BI_EducationDegree
        Get
            Return Me._BI_EducationDegree1.Entity
        End Get
        Set(ByVal value As BI_EducationDegree)
            Dim previousValue As BI_EducationDegree = Me._BI_EducationDegree1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_EducationDegree1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_EducationDegree1.Entity = Nothing
                    previousValue.MemberCoreEducationLogs.Remove(Me)
                End If
                Me._BI_EducationDegree1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreEducationLogs.Add(Me)
                    Me._BI_EducationDegree = value.ID
                Else
                    Me._BI_EducationDegree = Nothing
                End If
                Me.SendPropertyChanged("BI_EducationDegree1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same steps as BI_City1, driving the SmallInt BI_EducationField key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EducationField_MemberCoreEducationLog", Storage:="_BI_EducationField1", ThisKey:="BI_EducationField", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_EducationField1() As BI_EducationField
        Get
            Return Me._BI_EducationField1.Entity
        End Get
        Set(ByVal value As BI_EducationField)
            Dim previousValue As BI_EducationField = Me._BI_EducationField1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_EducationField1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_EducationField1.Entity = Nothing
                    previousValue.MemberCoreEducationLogs.Remove(Me)
                End If
                Me._BI_EducationField1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreEducationLogs.Add(Me)
                    Me._BI_EducationField = value.ID
                Else
                    Me._BI_EducationField = Nothing
                End If
                Me.SendPropertyChanged("BI_EducationField1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same steps as BI_City1, applied to the BI_Province key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_Province_MemberCoreEducationLog", Storage:="_BI_Province1", ThisKey:="BI_Province", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_Province1() As BI_Province
        Get
            Return Me._BI_Province1.Entity
        End Get
        Set(ByVal value As BI_Province)
            Dim previousValue As BI_Province = Me._BI_Province1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_Province1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_Province1.Entity = Nothing
                    previousValue.MemberCoreEducationLogs.Remove(Me)
                End If
                Me._BI_Province1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreEducationLogs.Add(Me)
                    Me._BI_Province = value.ID
                Else
                    Me._BI_Province = Nothing
                End If
                Me.SendPropertyChanged("BI_Province1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same steps as BI_City1, driving the SmallInt BI_UniversityType key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_UniversityType_MemberCoreEducationLog", Storage:="_BI_UniversityType1", ThisKey:="BI_UniversityType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_UniversityType1() As BI_UniversityType
        Get
            Return Me._BI_UniversityType1.Entity
        End Get
        Set(ByVal value As BI_UniversityType)
            Dim previousValue As BI_UniversityType = Me._BI_UniversityType1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_UniversityType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_UniversityType1.Entity = Nothing
                    previousValue.MemberCoreEducationLogs.Remove(Me)
                End If
                Me._BI_UniversityType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreEducationLogs.Add(Me)
                    Me._BI_UniversityType = value.ID
                Else
                    Me._BI_UniversityType = Nothing
                End If
                Me.SendPropertyChanged("BI_UniversityType1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The required MemberCore association follows the same steps, but its key is a non-nullable
    ''' Decimal.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreEducationLog", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreEducationLogs.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreEducationLogs.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    ' With no parent, the key falls back to the Decimal default of 0, because a
                    ' non-nullable field cannot store Nothing. A row detached from its MemberCore
                    ' reads 0 here.
                    Me._MemberCore = CType(Nothing, Decimal)
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised before any value is stored. LINQ to SQL listens to it to keep the row's original
    ''' values before the first edit.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after a value is stored and names the property that changed. Association setters
    ''' report the association name, not the key.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' PropertyChangingEvent is the backing delegate VB creates for the event, and checking it
    ''' skips the raise when nobody is subscribed. Being Overridable, subclasses can change how the
    ''' notice is sent.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If PropertyChangingEvent IsNot Nothing Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A new args object is built on each call so every notification carries its own name. Callers
    ''' pass the property name as a string literal, so renaming a property means updating that
    ''' literal too.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
