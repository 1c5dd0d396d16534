' Maps one row of the dbo.MemberCoreSessionCourt table for LINQ to SQL, with each column held in a
' private field and exposed through a property. Every property setter does nothing when the new
' value equals the stored one. Otherwise it raises PropertyChanging before the write and
' PropertyChanged after it, which lets a change tracker record the original values. Several key
' columns are paired with an EntityRef reference property, and the reference setters keep the key,
' the reference and the parent's MemberCoreSessionCourts collection in step. Once a reference has
' been loaded or assigned, its key can only be changed through the reference property. Two
' references share the MW_SessionCourtResultType key.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Collections.Generic
''' <summary>
''' LINQ to SQL maps each property that has a Column attribute to a column of this table. Each
''' Storage name tells it which private field to read and write directly, so rows loaded from the
''' database fill the fields without running the setters or raising events.
''' </summary>
<Table(Name:="dbo.MemberCoreSessionCourt")>
Public Class MemberCoreSessionCourt
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Holds the identity primary key. For a new object it stays at the Decimal default of zero
    ''' until an insert is submitted and the generated value is read back.
    ''' </summary>
    Private _ID As Decimal
    Private _ParentID As Nullable(Of Decimal)
    ''' <summary>
    ''' The raw foreign key value. It must agree with _OwnerComplainantProclamtion1, and the
    ''' reference setter overwrites it directly.
    ''' </summary>
    Private _OwnerComplainantProclamtion As Nullable(Of Decimal)
    Private _OwnerComplainant As Nullable(Of Decimal)
    Private _VerdictComment As String
    ''' <summary>
    ''' Dates and times are stored as text, not as DateTime. NChar columns are fixed length, so SQL
    ''' Server pads a shorter value with trailing spaces, and the value read back can then differ
    ''' from the one written.
    ''' </summary>
    Private _SessionDate As String
    Private _BeginTime As String
    Private _EndTime As String
    Private _NextSessionDate As String
    Private _FileUrl As String
    Private _MW_SessionCourtResultType As Nullable(Of Short)
    ''' <summary>
    ''' Unlike the other Decimal key fields, this one has no EntityRef partner in this class, so
    ''' nothing locks it against direct change.
    ''' </summary>
    Private _MemberCore As Nullable(Of Decimal)
    Private _FishValue As Nullable(Of Long)
    Private _PayDateTime As String
    Private _RefNoPay As String
    Private _MW_CondemnationValidation As Nullable(Of Short)
    Private _Modifier As Nullable(Of Integer)
    Private _ModifiedDate As String
    Private _Creator As Nullable(Of Integer)
    Private _CreatedDate As String
    Private _MemberCoreSessionCourtHistory As Nullable(Of Decimal)
    Private _SessionNO As Nullable(Of Decimal)
    Private _BeginInValidDate As String
    Private _EndInValidDate As String
    Private _BI_SessionCourtCondemnationType As Nullable(Of Short)
    Private _CondemnationMonth As Nullable(Of Short)

#Region "EntityRefs"
    ''' <summary>
    ''' Each EntityRef is created with the object, so these fields are never Nothing.
    ''' HasLoadedOrAssignedValue is false until the referenced row is loaded or a value is assigned
    ''' through the matching reference property.
    ''' </summary>
    Private _MW_CondemnationValidation1 As EntityRef(Of MW_CondemnationValidation) = New EntityRef(Of MW_CondemnationValidation)()
    Private _MW_SessionCourtResultType1 As EntityRef(Of MW_SessionCourtResultType) = New EntityRef(Of MW_SessionCourtResultType)()
    ''' <summary>
    ''' A second reference, to the type MW_SessionCourtResultType1, that is keyed on the same
    ''' _MW_SessionCourtResultType field as the previous one.
    ''' </summary>
    Private _MW_SessionCourtResultType11 As EntityRef(Of MW_SessionCourtResultType1) = New EntityRef(Of MW_SessionCourtResultType1)()
    Private _OwnerComplainantProclamtion1 As EntityRef(Of OwnerComplainantProclamtion) = New EntityRef(Of OwnerComplainantProclamtion)()
    Private _MemberCoreSessionCourtHistory1 As EntityRef(Of MemberCoreSessionCourtHistory) = New EntityRef(Of MemberCoreSessionCourtHistory)()
    Private _OwnerComplainant1 As EntityRef(Of OwnerComplainant) = New EntityRef(Of OwnerComplainant)()

#End Region

    ''' <summary>
    ''' IsDbGenerated stops the value from being sent on insert. AutoSync.OnInsert reads the
    ''' IDENTITY value back into _ID after SubmitChanges inserts the row.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property ID() As Decimal
        Get
            Return _ID
        End Get
        Set(ByVal value As Decimal)
            ' Decimal is not nullable here, so a plain <> comparison is enough to skip assignments
            ' that change nothing.
            If _ID <> value Then
                SendPropertyChanging()
                _ID = value
                SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_ParentID", DbType:="Decimal(36,0)")>
    Public Property ParentID() As Nullable(Of Decimal)
        Get
            Return _ParentID
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Nullable Equals treats two empty values as equal, so setting Nothing over Nothing
            ' raises no events. Setting 5 over Nothing, or the reverse, counts as a change.
            If Not _ParentID.Equals(value) Then
                SendPropertyChanging()
                _ParentID = value
                SendPropertyChanged("ParentID")
            End If
        End Set
    End Property

    <Column(Storage:="_OwnerComplainantProclamtion", DbType:="Decimal(36,0)")>
    Public Property OwnerComplainantProclamtion() As Nullable(Of Decimal)
        Get
            Return _OwnerComplainantProclamtion
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not _OwnerComplainantProclamtion.Equals(value) Then
                ' Once the referenced row is loaded or assigned, changing only the key would leave
                ' the key and the reference pointing at different rows. The setter throws instead,
                ' so from then on callers must assign OwnerComplainantProclamtion1.
                If _OwnerComplainantProclamtion1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                ' The changing event must come before the field is written, so that a tracker
                ' listening to it can still see the old state.
                SendPropertyChanging()
                _OwnerComplainantProclamtion = value
                SendPropertyChanged("OwnerComplainantProclamtion")
            End If
        End Set
    End Property

    <Column(Storage:="_OwnerComplainant", DbType:="Decimal(36,0)")>
    Public Property OwnerComplainant() As Nullable(Of Decimal)
        Get
            Return _OwnerComplainant
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not _OwnerComplainant.Equals(value) Then
                ' Same lock as the other key properties: the key is frozen once _OwnerComplainant1
                ' has a loaded or assigned row.
                If _OwnerComplainant1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                SendPropertyChanging()
                _OwnerComplainant = value
                SendPropertyChanged("OwnerComplainant")
            End If
        End Set
    End Property

    <Column(Storage:="_VerdictComment", DbType:="NVarChar(MAX)")>
    Public Property VerdictComment() As String
        Get
            Return _VerdictComment
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side, and Nothing is not equal to
            ' an empty string. Replacing Nothing with "" therefore counts as a change and raises
            ' both events.
            If Not [String].Equals(_VerdictComment, value) Then
                SendPropertyChanging()
                _VerdictComment = value
                SendPropertyChanged("VerdictComment")
            End If
        End Set
    End Property

    <Column(Storage:="_SessionDate", DbType:="NChar(10)")>
    Public Property SessionDate() As String
        Get
            Return _SessionDate
        End Get
        Set(ByVal value As String)
            If Not [String].Equals(_SessionDate, value) Then
                SendPropertyChanging()
                _SessionDate = value
                SendPropertyChanged("SessionDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A five-character fixed-length text column for a time value. The property accepts any string,
    ''' so the code here does not enforce the format or the length.
    ''' </summary>
    <Column(Storage:="_BeginTime", DbType:="NChar(5)")>
    Public Property BeginTime() As String
        Get
            Return _BeginTime
        End Get
        Set(ByVal value As String)
            If Not [String].Equals(_BeginTime, value) Then
                SendPropertyChanging()
                _BeginTime = value
                SendPropertyChanged("BeginTime")
            End If
        End Set
    End Property

    <Column(Storage:="_EndTime", DbType:="NChar(5)")>
    Public Property EndTime() As String
        Get
            Return _EndTime
        End Get
        Set(ByVal value As String)
            If Not [String].Equals(_EndTime, value) Then
                SendPropertyChanging()
                _EndTime = value
                SendPropertyChanged("EndTime")
            End If
        End Set
    End Property

    <Column(Storage:="_NextSessionDate", DbType:="NChar(10)")>
    Public Property NextSessionDate() As String
        Get
            Return _NextSessionDate
        End Get
        Set(ByVal value As String)
            If Not [String].Equals(_NextSessionDate, value) Then
                SendPropertyChanging()
                _NextSessionDate = value
                SendPropertyChanged("NextSessionDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column holds at most 250 characters. The property itself does not check the length.
    ''' </summary>
    <Column(Storage:="_FileUrl", DbType:="NVarChar(250)")>
    Public Property FileUrl() As String
        Get
            Return _FileUrl
        End Get
        Set(ByVal value As String)
            If Not [String].Equals(_FileUrl, value) Then
                SendPropertyChanging()
                _FileUrl = value
                SendPropertyChanged("FileUrl")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_SessionCourtResultType", DbType:="SmallInt")>
    Public Property MW_SessionCourtResultType() As Nullable(Of Short)
        Get
            Return _MW_SessionCourtResultType
        End Get
        Set(ByVal value As Nullable(Of Short))
            If Not _MW_SessionCourtResultType.Equals(value) Then
                ' The key is shared by two references, so it locks as soon as either of them has a
                ' loaded or assigned value.
                If _MW_SessionCourtResultType1.HasLoadedOrAssignedValue OrElse _MW_SessionCourtResultType11.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                SendPropertyChanging()
                _MW_SessionCourtResultType = value
                SendPropertyChanged("MW_SessionCourtResultType")
            End If
        End Set
    End Property

    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")>
    Public Property MemberCore() As Nullable(Of Decimal)
        Get
            Return _MemberCore
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not _MemberCore.Equals(value) Then
                SendPropertyChanging()
                _MemberCore = value
                SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    ''' <summary>
    ''' BigInt maps to Long. Nothing is stored as NULL.
    ''' </summary>
    <Column(Storage:="_FishValue", DbType:="BigInt")>
    Public Property FishValue() As Nullable(Of Long)
        Get
            Return _FishValue
        End Get
        Set(ByVal value As Nullable(Of Long))
            If Not _FishValue.Equals(value) Then
                SendPropertyChanging()
                _FishValue = value
                SendPropertyChanged("FishValue")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The payment time is free text of up to 250 characters, not a date type, so the code here
    ''' does not check its format.
    ''' </summary>
    <Column(Storage:="_PayDateTime", DbType:="NVarChar(250)")>
    Public Property PayDateTime() As String
        Get
            Return _PayDateTime
        End Get
        Set(ByVal value As String)
            If Not [String].Equals(_PayDateTime, value) Then
                SendPropertyChanging()
                _PayDateTime = value
                SendPropertyChanged("PayDateTime")
            End If
        End Set
    End Property

    <Column(Storage:="_RefNoPay", DbType:="NVarChar(250)")>
    Public Property RefNoPay() As String
        Get
            Return _RefNoPay
        End Get
        Set(ByVal value As String)
            If Not [String].Equals(_RefNoPay, value) Then
                SendPropertyChanging()
                _RefNoPay = value
                SendPropertyChanged("RefNoPay")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Locked by _MW_CondemnationValidation1 in the same way as the other paired keys.
    ''' </summary>
    <Column(Storage:="_MW_CondemnationValidation", DbType:="SmallInt")>
    Public Property MW_CondemnationValidation() As Nullable(Of Short)
        Get
            Return _MW_CondemnationValidation
        End Get
        Set(ByVal value As Nullable(Of Short))
            If Not _MW_CondemnationValidation.Equals(value) Then
                If _MW_CondemnationValidation1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                SendPropertyChanging()
                _MW_CondemnationValidation = value
                SendPropertyChanged("MW_CondemnationValidation")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The creator and modifier are stored as Int values. Their dates are separate ten-character
    ''' text columns.
    ''' </summary>
    <Column(Storage:="_Modifier", DbType:="Int")>
    Public Property Modifier() As Nullable(Of Integer)
        Get
            Return _Modifier
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If Not _Modifier.Equals(value) Then
                SendPropertyChanging()
                _Modifier = value
                SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>
    Public Property ModifiedDate() As String
        Get
            Return _ModifiedDate
        End Get
        Set(ByVal value As String)
            If Not [String].Equals(_ModifiedDate, value) Then
                SendPropertyChanging()
                _ModifiedDate = value
                SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_Creator", DbType:="Int")>
    Public Property Creator() As Nullable(Of Integer)
        Get
            Return _Creator
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If Not _Creator.Equals(value) Then
                SendPropertyChanging()
                _Creator = value
                SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    <Column(Storage:="_CreatedDate", DbType:="NChar(10)")>
    Public Property CreatedDate() As String
        Get
            Return _CreatedDate
        End Get
        Set(ByVal value As String)
            If Not [String].Equals(_CreatedDate, value) Then
                SendPropertyChanging()
                _CreatedDate = value
                SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_MemberCoreSessionCourtHistory", DbType:="Decimal(36,0)")>
    Public Property MemberCoreSessionCourtHistory() As Nullable(Of Decimal)
        Get
            Return _MemberCoreSessionCourtHistory
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Once _MemberCoreSessionCourtHistory1 is loaded or assigned, this key can only change
            ' through MemberCoreSessionCourtHistory1.
            If Not _MemberCoreSessionCourtHistory.Equals(value) Then
                If _MemberCoreSessionCourtHistory1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                SendPropertyChanging()
                _MemberCoreSessionCourtHistory = value
                SendPropertyChanged("MemberCoreSessionCourtHistory")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(18,0) is narrower than the Decimal(36,0) used by the ID and key columns.
    ''' </summary>
    <Column(Storage:="_SessionNO", DbType:="Decimal(18,0)")>
    Public Property SessionNO() As Nullable(Of Decimal)
        Get
            Return _SessionNO
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If Not _SessionNO.Equals(value) Then
                SendPropertyChanging()
                _SessionNO = value
                SendPropertyChanged("SessionNO")
            End If
        End Set
    End Property

    <Column(Storage:="_BeginInValidDate", DbType:="NChar(10)")>
    Public Property BeginInValidDate() As String
        Get
            Return _BeginInValidDate
        End Get
        Set(ByVal value As String)
            If Not [String].Equals(_BeginInValidDate, value) Then
                SendPropertyChanging()
                _BeginInValidDate = value
                SendPropertyChanged("BeginInValidDate")
            End If
        End Set
    End Property

    <Column(Storage:="_EndInValidDate", DbType:="NChar(10)")>
    Public Property EndInValidDate() As String
        Get
            Return _EndInValidDate
        End Get
        Set(ByVal value As String)
            If Not [String].Equals(_EndInValidDate, value) Then
                SendPropertyChanging()
                _EndInValidDate = value
                SendPropertyChanged("EndInValidDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This SmallInt column has no reference property in this class, so its setter has no lock
    ''' check.
    ''' </summary>
    <Column(Storage:="_BI_SessionCourtCondemnationType", DbType:="SmallInt")>
    Public Property BI_SessionCourtCondemnationType() As Nullable(Of Short)
        Get
            Return _BI_SessionCourtCondemnationType
        End Get
        Set(ByVal value As Nullable(Of Short))
            If Not _BI_SessionCourtCondemnationType.Equals(value) Then
                SendPropertyChanging()
                _BI_SessionCourtCondemnationType = value
                SendPropertyChanged("BI_SessionCourtCondemnationType")
            End If
        End Set
    End Property

    <Column(Storage:="_CondemnationMonth", DbType:="SmallInt")>
    Public Property CondemnationMonth() As Nullable(Of Short)
        Get
            Return _CondemnationMonth
        End Get
        Set(ByVal value As Nullable(Of Short))
            If Not _CondemnationMonth.Equals(value) Then
                SendPropertyChanging()
                _CondemnationMonth = value
                SendPropertyChanged("CondemnationMonth")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ThisKey names the local key property and OtherKey names the parent's ID. IsForeignKey marks
    ''' this class as the child side, whose parent holds the MemberCoreSessionCourts collection.
    ''' </summary>
    <Association(Name:="MW_CondemnationValidation_MemberCoreSessionCourt", Storage:="_MW_CondemnationValidation1", ThisKey:="MW_CondemnationValidation", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_CondemnationValidation1() As MW_CondemnationValidation
        Get
            ' Returns the referenced row. If deferred loading is set up for this object, the first
            ' read can query the database.
            Return _MW_CondemnationValidation1.Entity
        End Get
        Set(ByVal value As MW_CondemnationValidation)
            Dim previousValue As MW_CondemnationValidation = _MW_CondemnationValidation1.Entity
            ' The setter also runs when the value is unchanged but nothing has been loaded or
            ' assigned yet. For a new object, assigning Nothing has previousValue and value both
            ' Nothing, yet it still marks the reference as assigned and clears the key.
            If Not Object.Equals(previousValue, value) OrElse Not _MW_CondemnationValidation1.HasLoadedOrAssignedValue Then
                SendPropertyChanging()
                If previousValue IsNot Nothing Then
                    ' The reference is cleared before the old parent's collection is updated. If
                    ' that removal sets this property back to Nothing, the setter then finds no
                    ' change and does not run again.
                    _MW_CondemnationValidation1.Entity = Nothing
                    previousValue.MemberCoreSessionCourts.Remove(Me)
                End If
                _MW_CondemnationValidation1.Entity = value
                If value IsNot Nothing Then
                    ' Adding to the new parent's collection keeps both sides of the relationship
                    ' in agreement in memory before anything is submitted.
                    value.MemberCoreSessionCourts.Add(Me)
                    ' The key field is written directly. Going through the
                    ' MW_CondemnationValidation property would throw, because the reference now
                    ' has an assigned value.
                    _MW_CondemnationValidation = value.ID
                Else
                    ' Clearing the reference also clears the key, so the column is written as
                    ' NULL.
                    _MW_CondemnationValidation = CType(Nothing, Nullable(Of Short))
                End If
                ' Only the reference property's name is announced. The key field changed too, but
                ' no separate event is raised for it.
                SendPropertyChanged("MW_CondemnationValidation1")
            End If
        End Set
    End Property

    <Association(Name:="MW_SessionCourtResultType_MemberCoreSessionCourt", Storage:="_MW_SessionCourtResultType1", ThisKey:="MW_SessionCourtResultType", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_SessionCourtResultType1() As MW_SessionCourtResultType
        Get
            ' Returns the MW_SessionCourtResultType row, which is loaded on demand if deferred
            ' loading is available.
            Return _MW_SessionCourtResultType1.Entity
        End Get
        Set(ByVal value As MW_SessionCourtResultType)
            Dim previousValue As MW_SessionCourtResultType = _MW_SessionCourtResultType1.Entity
            ' Like the other reference setters, this one proceeds either when the row actually
            ' changes or when nothing has been loaded or assigned yet.
            If Not Object.Equals(previousValue, value) OrElse Not _MW_SessionCourtResultType1.HasLoadedOrAssignedValue Then
                SendPropertyChanging()
                If previousValue IsNot Nothing Then
                    _MW_SessionCourtResultType1.Entity = Nothing
                    previousValue.MemberCoreSessionCourts.Remove(Me)
                End If
                _MW_SessionCourtResultType1.Entity = value
                If value IsNot Nothing Then
                    value.MemberCoreSessionCourts.Add(Me)
                    ' This writes the shared key field that MW_SessionCourtResultType11 also
                    ' writes.
                    _MW_SessionCourtResultType = value.ID
                Else
                    _MW_SessionCourtResultType = CType(Nothing, Nullable(Of Short))
                End If
                SendPropertyChanged("MW_SessionCourtResultType1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Both result-type references store into _MW_SessionCourtResultType, so the later assignment
    ''' decides the key. For example, assigning a MW_SessionCourtResultType row with ID 3, then a
    ''' MW_SessionCourtResultType1 row with ID 5, leaves the key at 5 while both references stay
    ''' set.
    ''' </summary>
    <Association(Name:="MW_SessionCourtResultType1_MemberCoreSessionCourt", Storage:="_MW_SessionCourtResultType11", ThisKey:="MW_SessionCourtResultType", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_SessionCourtResultType11() As MW_SessionCourtResultType1
        Get
            Return _MW_SessionCourtResultType11.Entity
        End Get
        Set(ByVal value As MW_SessionCourtResultType1)
            Dim previousValue As MW_SessionCourtResultType1 = _MW_SessionCourtResultType11.Entity
            If Not Object.Equals(previousValue, value) OrElse Not _MW_SessionCourtResultType11.HasLoadedOrAssignedValue Then
                SendPropertyChanging()
                If previousValue IsNot Nothing Then
                    _MW_SessionCourtResultType11.Entity = Nothing
                    ' The old parent's collection is on the MW_SessionCourtResultType1 type, a
                    ' separate collection from the one updated by MW_SessionCourtResultType1.
                    previousValue.MemberCoreSessionCourts.Remove(Me)
                End If
                _MW_SessionCourtResultType11.Entity = value
                If value IsNot Nothing Then
                    value.MemberCoreSessionCourts.Add(Me)
                    ' The parent's ID is stored into a Nullable(Of Short) field.
                    _MW_SessionCourtResultType = value.ID
                Else
                    _MW_SessionCourtResultType = CType(Nothing, Nullable(Of Short))
                End If
                SendPropertyChanged("MW_SessionCourtResultType11")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Links the OwnerComplainantProclamtion key to the parent's ID, with this class on the child
    ''' side.
    ''' </summary>
    <Association(Name:="OwnerComplainantProclamtion_MemberCoreSessionCourt", Storage:="_OwnerComplainantProclamtion1", ThisKey:="OwnerComplainantProclamtion", OtherKey:="ID", IsForeignKey:=True)>
    Public Property OwnerComplainantProclamtion1() As OwnerComplainantProclamtion
        Get
            Return _OwnerComplainantProclamtion1.Entity
        End Get
        Set(ByVal value As OwnerComplainantProclamtion)
            Dim previousValue As OwnerComplainantProclamtion = _OwnerComplainantProclamtion1.Entity
            ' The setter proceeds on a real change, or on the first assignment when nothing has
            ' been loaded yet.
            If Not Object.Equals(previousValue, value) OrElse Not _OwnerComplainantProclamtion1.HasLoadedOrAssignedValue Then
                SendPropertyChanging()
                If previousValue IsNot Nothing Then
                    _OwnerComplainantProclamtion1.Entity = Nothing
                    previousValue.MemberCoreSessionCourts.Remove(Me)
                End If
                _OwnerComplainantProclamtion1.Entity = value
                If value IsNot Nothing Then
                    value.MemberCoreSessionCourts.Add(Me)
                    ' The parent's ID becomes the Decimal key, and the key property's lock is
                    ' bypassed on purpose.
                    _OwnerComplainantProclamtion = value.ID
                Else
                    _OwnerComplainantProclamtion = CType(Nothing, Nullable(Of Decimal))
                End If
                SendPropertyChanged("OwnerComplainantProclamtion1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Links the MemberCoreSessionCourtHistory key to the parent's ID.
    ''' </summary>
    <Association(Name:="MemberCoreSessionCourtHistory_MemberCoreSessionCourt", Storage:="_MemberCoreSessionCourtHistory1", ThisKey:="MemberCoreSessionCourtHistory", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MemberCoreSessionCourtHistory1() As MemberCoreSessionCourtHistory
        Get
            Return _MemberCoreSessionCourtHistory1.Entity
        End Get
        Set(ByVal value As MemberCoreSessionCourtHistory)
            Dim previousValue As MemberCoreSessionCourtHistory = _MemberCoreSessionCourtHistory1.Entity
            ' The first assignment, even of Nothing, marks the reference as assigned and from then
            ' on locks the MemberCoreSessionCourtHistory key property.
            If Not Object.Equals(previousValue, value) OrElse Not _MemberCoreSessionCourtHistory1.HasLoadedOrAssignedValue Then
                SendPropertyChanging()
                If previousValue IsNot Nothing Then
                    _MemberCoreSessionCourtHistory1.Entity = Nothing
                    previousValue.MemberCoreSessionCourts.Remove(Me)
                End If
                _MemberCoreSessionCourtHistory1.Entity = value
                If value IsNot Nothing Then
                    value.MemberCoreSessionCourts.Add(Me)
                    ' Writing the key field directly avoids the throw that the key property would
                    ' now raise.
                    _MemberCoreSessionCourtHistory = value.ID
                Else
                    _MemberCoreSessionCourtHistory = CType(Nothing, Nullable(Of Decimal))
                End If
                SendPropertyChanged("MemberCoreSessionCourtHistory1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Links the OwnerComplainant key to the parent's ID.
    ''' </summary>
    <Association(Name:="OwnerComplainant_MemberCoreSessionCourt", Storage:="_OwnerComplainant1", ThisKey:="OwnerComplainant", OtherKey:="ID", IsForeignKey:=True)>
    Public Property OwnerComplainant1() As OwnerComplainant
        Get
            Return _OwnerComplainant1.Entity
        End Get
        Set(ByVal value As OwnerComplainant)
            Dim previousValue As OwnerComplainant = _OwnerComplainant1.Entity
            If Not Object.Equals(previousValue, value) OrElse Not _OwnerComplainant1.HasLoadedOrAssignedValue Then
                SendPropertyChanging()
                If previousValue IsNot Nothing Then
                    _OwnerComplainant1.Entity = Nothing
                    ' The row is detached from the old complainant's collection after the
                    ' reference is cleared, matching the order in the other reference setters.
                    previousValue.MemberCoreSessionCourts.Remove(Me)
                End If
                _OwnerComplainant1.Entity = value
                If value IsNot Nothing Then
                    value.MemberCoreSessionCourts.Add(Me)
                    _OwnerComplainant = value.ID
                Else
                    ' An empty reference stores Nothing in the key, which is written as a NULL
                    ' column.
                    _OwnerComplainant = CType(Nothing, Nullable(Of Decimal))
                End If
                SendPropertyChanged("OwnerComplainant1")
            End If
        End Set
    End Property

#Region "PropertyChanged"

    ''' <summary>
    ''' Called by every setter before its field changes. It is Overridable so a derived class can
    ''' add its own behaviour.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the delegate field that Visual Basic declares for the
        ' PropertyChanging event. It is Nothing when no handler is attached.
        If (PropertyChangingEvent IsNot Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Raises PropertyChanged with the name of the property whose setter called it. For reference
    ''' properties, that is the reference's own name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (PropertyChangedEvent IsNot Nothing) Then
            ' New arguments are created on each call because each event carries a different
            ' property name.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    ''' <summary>
    ''' One shared instance with an empty property name serves every PropertyChanging event, so
    ''' handlers learn that the object is about to change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs([String].Empty)

    ''' <summary>
    ''' These events implement the two notification interfaces. A change tracker or data-bound UI
    ''' subscribes to them to learn about edits.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
#End Region
End Class
