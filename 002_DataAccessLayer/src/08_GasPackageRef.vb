' Maps two database tables, dbo.PlanMemberCoreRefParam and dbo.GasPackageRefHistory, to LINQ to
' SQL entity classes. Each property setter follows the same path: it skips equal values, raises
' PropertyChanging, stores the field, then raises PropertyChanged with the property name, so a
' DataContext can track edits. Every foreign key is held twice, as a raw key field and as an
' EntityRef to the parent entity. Association setters keep both in step and also update the
' parent's child collection. Once a reference has been loaded or assigned, the raw key can only be
' changed through the association property.
Imports System
Imports System.Linq.Expressions
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Entity for one dbo.PlanMemberCoreRefParam row, with optional links to a MemberCore, a
''' BI_PlanRefStartDate and a MW_MemberTask parent.
''' </summary>
<Table(Name:="dbo.PlanMemberCoreRefParam")> _
Public Class PlanMemberCoreRefParam
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging event,
    ''' so no allocation happens per change and listeners are not told which property is about to
    ''' change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal
    ''' <summary>
    ''' Raw nullable key values for the three associations; each is kept equal to the ID of the
    ''' matching EntityRef entity below whenever that reference is assigned.
    ''' </summary>
    Private _MemberCore As System.Nullable(Of Decimal)
    Private _BI_PlanRefStartDate As System.Nullable(Of Decimal)
    Private _DeclareDate As String
    Private _IssuingDate As String
    Private _NoneActive As System.Nullable(Of Integer)
    Private _NoneActiveCo As System.Nullable(Of Integer)
    Private _eValue As System.Nullable(Of Double)
    Private _MW_MemberTask As System.Nullable(Of Short)
    ''' <summary>
    ''' EntityRef fields back the association properties; their HasLoadedOrAssignedValue flag
    ''' decides whether the raw key setters may still run.
    ''' </summary>
    Private _BI_PlanRefStartDate1 As EntityRef(Of BI_PlanRefStartDate)
    Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
    Private _MemberCore1 As EntityRef(Of MemberCore)

    ''' <summary>
    ''' EntityRef is a structure, so assigning Nothing leaves each reference empty with
    ''' HasLoadedOrAssignedValue False, which lets the raw key setters work until a parent is
    ''' attached.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._BI_PlanRefStartDate1 = Nothing
        Me._MW_MemberTask1 = Nothing
        Me._MemberCore1 = Nothing
    End Sub

    ''' <summary>
    ''' Identity primary key filled by the database; AutoSync OnInsert reads the generated value
    ''' back into _ID after an insert, so new rows carry 0 until submitted.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Equal values return early, so assigning the current ID raises no events.
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property


    ''' <summary>
    ''' Raw key of the MemberCore parent; Nothing means no parent row.
    ''' </summary>
    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable Equals treats two Nothing values as equal, so clearing an already empty key
            ' raises no events.
            If (Me._MemberCore.Equals(value) _
                        = False) Then
                ' When a MemberCore entity is loaded or assigned, changing only the raw key would
                ' split it from MemberCore1, so the change is refused and must go through
                ' MemberCore1 instead.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                ' Changing is raised before the field is written and Changed after, so a tracker
                ' can record the old value before it is lost.
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same guard pattern as MemberCore, tied to the BI_PlanRefStartDate1 reference.
    ''' </summary>
    <Column(Storage:="_BI_PlanRefStartDate", DbType:="Decimal(18,0)")> _
    Public Property BI_PlanRefStartDate() As System.Nullable(Of Decimal)
        Get
            Return Me._BI_PlanRefStartDate
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._BI_PlanRefStartDate.Equals(value) _
                        = False) Then
                If Me._BI_PlanRefStartDate1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._BI_PlanRefStartDate = value
                Me.SendPropertyChanged("BI_PlanRefStartDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Plain text column of up to 250 characters with no association, so its setter has no key
    ''' guard.
    ''' </summary>
    <Column(Storage:="_DeclareDate", DbType:="NVarChar(250)")> _
    Public Property DeclareDate() As String
        Get
            Return Me._DeclareDate
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side and compares ordinally, so
            ' "a" and "A" count as different and both raise events.
            If (String.Equals(Me._DeclareDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._DeclareDate = value
                Me.SendPropertyChanged("DeclareDate")
            End If
        End Set
    End Property

    <Column(Storage:="_IssuingDate", DbType:="NVarChar(250)")> _
    Public Property IssuingDate() As String
        Get
            Return Me._IssuingDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._IssuingDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._IssuingDate = value
                Me.SendPropertyChanged("IssuingDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Integer columns with no association; any value, including Nothing, can be set at any time.
    ''' </summary>
    <Column(Storage:="_NoneActive", DbType:="Int")> _
    Public Property NoneActive() As System.Nullable(Of Integer)
        Get
            Return Me._NoneActive
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._NoneActive.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._NoneActive = value
                Me.SendPropertyChanged("NoneActive")
            End If
        End Set
    End Property

    <Column(Storage:="_NoneActiveCo", DbType:="Int")> _
    Public Property NoneActiveCo() As System.Nullable(Of Integer)
        Get
            Return Me._NoneActiveCo
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._NoneActiveCo.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._NoneActiveCo = value
                Me.SendPropertyChanged("NoneActiveCo")
            End If
        End Set
    End Property

    <Column(Storage:="_eValue", DbType:="Float")> _
    Public Property eValue() As System.Nullable(Of Double)
        Get
            Return Me._eValue
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            ' Double equality treats NaN as equal to NaN, so storing NaN twice raises events only
            ' the first time.
            If (Me._eValue.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._eValue = value
                Me.SendPropertyChanged("eValue")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Key for the MW_MemberTask parent, stored as SmallInt and guarded by MW_MemberTask1 the same
    ''' way as the other keys.
    ''' </summary>
    <Column(Storage:="_MW_MemberTask", DbType:="SmallInt")> _
    Public Property MW_MemberTask() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_MemberTask.Equals(value) = False) Then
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
    ''' Navigation to the BI_PlanRefStartDate parent, joined on this row's BI_PlanRefStartDate key
    ''' and the parent's ID.
    ''' </summary>
    <Association(Name:="BI_PlanRefStartDate_PlanMemberCoreRefParam", Storage:="_BI_PlanRefStartDate1", ThisKey:="BI_PlanRefStartDate", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_PlanRefStartDate1() As BI_PlanRefStartDate
        Get
            Return Me._BI_PlanRefStartDate1.Entity
        End Get
        Set(ByVal value As BI_PlanRefStartDate)
            Dim previousValue As BI_PlanRefStartDate = Me._BI_PlanRefStartDate1.Entity
            ' Runs when the entity differs, or when the reference was never loaded or assigned, so
            ' assigning Nothing to a fresh reference still marks it as assigned.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._BI_PlanRefStartDate1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' The old parent is detached before the new one is attached, so this row never
                ' sits in two parents' collections at once.
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before Remove; if Remove reassigns this property
                    ' with Nothing, that call sees Nothing on both sides with the flag set and
                    ' does nothing.
                    Me._BI_PlanRefStartDate1.Entity = Nothing
                    previousValue.PlanMemberCoreRefParams.Remove(Me)
                End If
                ' The reference is set before Add for the same reason: a reentrant assignment of
                ' the same parent during Add finds it equal and returns.
                Me._BI_PlanRefStartDate1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.PlanMemberCoreRefParams.Add(Me)
                    ' The parent's ID is copied straight into the field rather than through the
                    ' key property, which would throw now that the reference is assigned; no
                    ' separate change event is raised for the key.
                    Me._BI_PlanRefStartDate = value.ID
                Else
                    ' Detaching the parent also clears the key, so the row is saved with a NULL
                    ' foreign key.
                    Me._BI_PlanRefStartDate = CType(Nothing, System.Nullable(Of Decimal))
                End If
                ' Only the association name is reported, even though the key field changed too.
                Me.SendPropertyChanged("BI_PlanRefStartDate1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as BI_PlanRefStartDate1; the parent's ID is a Short here and is copied into
    ''' _MW_MemberTask.
    ''' </summary>
    <Association(Name:="MW_MemberTask_PlanMemberCoreRefParam", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberTask1() As MW_MemberTask
        Get
            Return Me._MW_MemberTask1.Entity
        End Get
        Set(ByVal value As MW_MemberTask)
            Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberTask1.Entity = Nothing
                    previousValue.PlanMemberCoreRefParams.Remove(Me)
                End If
                Me._MW_MemberTask1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.PlanMemberCoreRefParams.Add(Me)
                    Me._MW_MemberTask = value.ID
                Else
                    Me._MW_MemberTask = CType(Nothing, System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberTask1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same pattern for the MemberCore parent, keeping _MemberCore equal to the attached entity's
    ''' ID, or Nothing after detaching.
    ''' </summary>
    <Association(Name:="MemberCore_PlanMemberCoreRefParam", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.PlanMemberCoreRefParams.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.PlanMemberCoreRefParams.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' PropertyChanging and PropertyChanged implement the interfaces that LINQ to SQL change
    ''' tracking listens to.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Called by every setter before a field is written; it always passes the shared empty-name
    ''' arguments.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field behind the event; with no handlers
        ' attached nothing is raised.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Creates new arguments with the given name only when a handler is attached, so rows with no
    ''' listeners allocate nothing.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class

''' <summary>
''' Entity for one dbo.GasPackageRefHistory row, required to belong to a GasPackage and a
''' MemberCore, with an optional MW_GasDistanseType parent.
''' </summary>
<Table(Name:="dbo.GasPackageRefHistory")> _
Public Class GasPackageRefHistory
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Shared empty-name arguments, used in the same way as in PlanMemberCoreRefParam.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal
    ''' <summary>
    ''' GasPackage and MemberCore keys are non-nullable Decimals, unlike the nullable keys of the
    ''' first class, so an unset key reads as 0.
    ''' </summary>
    Private _GasPackage As Decimal
    Private _RefDateTime As String
    Private _MemberCore As Decimal
    Private _ExpireDateTime As String
    Private _ScoreMinus As System.Nullable(Of Double)
    Private _MW_GasPackageRef As Short
    Private _AnswerDateTime As String
    Private _RefDateTimeEng As System.Nullable(Of Date)
    Private _ExpireDateTimeEng As System.Nullable(Of Date)
    Private _MW_GasDistanseType As System.Nullable(Of Short)
    Private _Phi As System.Nullable(Of Double)
    ''' <summary>
    ''' EntityRef fields for the three parents; each key setter checks the matching flag here before
    ''' writing.
    ''' </summary>
    Private _MW_GasDistanseType1 As EntityRef(Of MW_GasDistanseType)
    Private _MemberCore1 As EntityRef(Of MemberCore)
    Private _GasPackage1 As EntityRef(Of GasPackage)

    ''' <summary>
    ''' Leaves all three references empty so the raw keys can be set directly before any parent is
    ''' attached.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._MW_GasDistanseType1 = Nothing
        Me._MemberCore1 = Nothing
        Me._GasPackage1 = Nothing
    End Sub

    ''' <summary>
    ''' Database identity key, read back into _ID on insert by AutoSync.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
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

    ''' <summary>
    ''' Required key of the GasPackage parent, NOT NULL in the column mapping.
    ''' </summary>
    <Column(Storage:="_GasPackage", DbType:="Decimal(36,0) NOT NULL")> _
    Public Property GasPackage() As Decimal
        Get
            Return Me._GasPackage
        End Get
        Set(ByVal value As Decimal)
            If ((Me._GasPackage = value) _
                        = False) Then
                ' Refused once GasPackage1 is loaded or assigned; reassign GasPackage1 instead.
                If Me._GasPackage1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._GasPackage = value
                Me.SendPropertyChanged("GasPackage")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Required text column; CanBeNull False marks the column as non-nullable in the mapping,
    ''' though the setter itself accepts Nothing.
    ''' </summary>
    <Column(Storage:="_RefDateTime", DbType:="NVarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property RefDateTime() As String
        Get
            Return Me._RefDateTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._RefDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._RefDateTime = value
                Me.SendPropertyChanged("RefDateTime")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Required key of the MemberCore parent, guarded by MemberCore1 like GasPackage.
    ''' </summary>
    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0) NOT NULL")> _
    Public Property MemberCore() As Decimal
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As Decimal)
            If ((Me._MemberCore = value) _
                        = False) Then
                ' Throws ForeignKeyReferenceAlreadyHasValueException after MemberCore1 is loaded
                ' or assigned.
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
    ''' Required 50-character text column, independent of ExpireDateTimeEng; neither setter touches
    ''' the other.
    ''' </summary>
    <Column(Storage:="_ExpireDateTime", DbType:="NVarChar(50) NOT NULL", CanBeNull:=False)> _
    Public Property ExpireDateTime() As String
        Get
            Return Me._ExpireDateTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ExpireDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._ExpireDateTime = value
                Me.SendPropertyChanged("ExpireDateTime")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable floating-point column; equal values, including two Nothing values, raise no events.
    ''' </summary>
    <Column(Storage:="_ScoreMinus", DbType:="Float")> _
    Public Property ScoreMinus() As System.Nullable(Of Double)
        Get
            Return Me._ScoreMinus
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._ScoreMinus.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ScoreMinus = value
                Me.SendPropertyChanged("ScoreMinus")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Required SmallInt column with no association in this class, so it has no key guard.
    ''' </summary>
    <Column(Storage:="_MW_GasPackageRef", DbType:="SmallInt NOT NULL")> _
    Public Property MW_GasPackageRef() As Short
        Get
            Return Me._MW_GasPackageRef
        End Get
        Set(ByVal value As Short)
            If ((Me._MW_GasPackageRef = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._MW_GasPackageRef = value
                Me.SendPropertyChanged("MW_GasPackageRef")
            End If
        End Set
    End Property

    <Column(Storage:="_AnswerDateTime", DbType:="NVarChar(50)")> _
    Public Property AnswerDateTime() As String
        Get
            Return Me._AnswerDateTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._AnswerDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._AnswerDateTime = value
                Me.SendPropertyChanged("AnswerDateTime")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable DateTime columns stored separately from the text date columns; no code here keeps
    ''' the two forms in agreement.
    ''' </summary>
    <Column(Storage:="_RefDateTimeEng", DbType:="DateTime")> _
    Public Property RefDateTimeEng() As System.Nullable(Of Date)
        Get
            Return Me._RefDateTimeEng
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._RefDateTimeEng.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._RefDateTimeEng = value
                Me.SendPropertyChanged("RefDateTimeEng")
            End If
        End Set
    End Property

    <Column(Storage:="_ExpireDateTimeEng", DbType:="DateTime")> _
    Public Property ExpireDateTimeEng() As System.Nullable(Of Date)
        Get
            Return Me._ExpireDateTimeEng
        End Get
        Set(ByVal value As System.Nullable(Of Date))
            If (Me._ExpireDateTimeEng.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ExpireDateTimeEng = value
                Me.SendPropertyChanged("ExpireDateTimeEng")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Optional key of the MW_GasDistanseType parent; Nothing means no parent.
    ''' </summary>
    <Column(Storage:="_MW_GasDistanseType", DbType:="SmallInt")> _
    Public Property MW_GasDistanseType() As System.Nullable(Of Short)
        Get
            Return Me._MW_GasDistanseType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_GasDistanseType.Equals(value) = False) Then
                ' Refused once MW_GasDistanseType1 holds a loaded or assigned entity.
                If Me._MW_GasDistanseType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_GasDistanseType = value
                Me.SendPropertyChanged("MW_GasDistanseType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable floating-point column with no association or guard.
    ''' </summary>
    <Column(Storage:="_Phi", DbType:="Float")> _
    Public Property Phi() As System.Nullable(Of Double)
        Get
            Return Me._Phi
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._Phi.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Phi = value
                Me.SendPropertyChanged("Phi")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Navigation to the optional MW_GasDistanseType parent; detaching it sets the key back to
    ''' Nothing.
    ''' </summary>
    <Association(Name:="MW_GasDistanseType_GasPackageRefHistory", Storage:="_MW_GasDistanseType1", ThisKey:="MW_GasDistanseType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_GasDistanseType1() As MW_GasDistanseType
        Get
            Return Me._MW_GasDistanseType1.Entity
        End Get
        Set(ByVal value As MW_GasDistanseType)
            Dim previousValue As MW_GasDistanseType = Me._MW_GasDistanseType1.Entity
            ' Same entry rule as in PlanMemberCoreRefParam: runs on a different entity or on a
            ' reference never loaded or assigned.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MW_GasDistanseType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_GasDistanseType1.Entity = Nothing
                    previousValue.GasPackageRefHistories.Remove(Me)
                End If
                Me._MW_GasDistanseType1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' Attaching adds this row to the parent's GasPackageRefHistories and copies
                    ' the parent's Short ID into the key.
                    value.GasPackageRefHistories.Add(Me)
                    Me._MW_GasDistanseType = value.ID
                Else
                    Me._MW_GasDistanseType = CType(Nothing, System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_GasDistanseType1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Navigation to the required MemberCore parent, joined on MemberCore and the parent's ID.
    ''' </summary>
    <Association(Name:="MemberCore_GasPackageRefHistory", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    ' The reference is emptied before removal, so a reentrant assignment of
                    ' Nothing during Remove is a no-op.
                    previousValue.GasPackageRefHistories.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasPackageRefHistories.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    ' The key is not nullable, so detaching the parent stores CType(Nothing,
                    ' Decimal), which is 0; for example, detaching a parent with ID 42 leaves
                    ' MemberCore at 0 rather than NULL.
                    Me._MemberCore = CType(Nothing, Decimal)
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Navigation to the required GasPackage parent, updating GasPackageRefHistories on the old and
    ''' new parents.
    ''' </summary>
    <Association(Name:="GasPackage_GasPackageRefHistory", Storage:="_GasPackage1", ThisKey:="GasPackage", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property GasPackage1() As GasPackage
        Get
            Return Me._GasPackage1.Entity
        End Get
        Set(ByVal value As GasPackage)
            Dim previousValue As GasPackage = Me._GasPackage1.Entity
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._GasPackage1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._GasPackage1.Entity = Nothing
                    previousValue.GasPackageRefHistories.Remove(Me)
                End If
                Me._GasPackage1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasPackageRefHistories.Add(Me)
                    ' The parent's ID goes straight into _GasPackage, avoiding the guarded
                    ' GasPackage setter, which would throw now that the reference is assigned.
                    Me._GasPackage = value.ID
                Else
                    ' As with MemberCore, detaching stores 0 because the key column is a
                    ' non-nullable Decimal.
                    Me._GasPackage = CType(Nothing, Decimal)
                End If
                Me.SendPropertyChanged("GasPackage1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Events implemented for change tracking, matching those in PlanMemberCoreRefParam.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raises PropertyChanging with the shared empty-name arguments, only when a handler is
    ''' attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Raises PropertyChanged with the given property name, allocating arguments only when someone
    ''' listens.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
