' Maps each row of the dbo.MemberCoreSessionCourtHistory table onto one object for LINQ to SQL,
' and keeps the object and its related entities consistent while it is tracked. Most columns are
' plain values that raise PropertyChanging before an edit and PropertyChanged after it, so the
' DataContext can record the original value. Five columns are foreign keys, each paired with an
' EntityRef; once that reference is loaded or assigned, the key can only be changed through the
' reference property, which also updates the other entity's MemberCoreSessionCourtHistories
' collection. Child MemberCoreSessionCourt rows live in an EntitySet whose attach and detach
' callbacks set or clear each child's back-reference.
Imports System
Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


''' <summary>
''' The Table attribute names the mapped table, and the two notification interfaces let a
''' DataContext track edits without keeping a full copy of every loaded row.
''' </summary>
<Table(Name:="dbo.MemberCoreSessionCourtHistory")>  _
Public Class MemberCoreSessionCourtHistory
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Holds the identity key; it stays at the Decimal default of zero until the database assigns a
    ''' value on insert.
    ''' </summary>
    Private _ID As Decimal
    
    Private _ParentID As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Key of the related OwnerComplainantProclamtion row, kept in step with the EntityRef in
    ''' _OwnerComplainantProclamtion1.
    ''' </summary>
    Private _OwnerComplainantProclamtion As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Key of the related OwnerComplainant row, kept in step with the EntityRef in
    ''' _OwnerComplainant1.
    ''' </summary>
    Private _OwnerComplainant As System.Nullable(Of Decimal)
    
    Private _VerdictComment As String
    
    Private _SessionDate As String
    
    Private _BeginTime As String
    
    Private _EndTime As String
    
    Private _NextSessionDate As String
    
    Private _FileUrl As String
    
    ''' <summary>
    ''' Two associations, through _MW_SessionCourtResultType1 and _MW_SessionCourtResultType11, both
    ''' read and write this one key column.
    ''' </summary>
    Private _MW_SessionCourtResultType As System.Nullable(Of Short)
    
    ''' <summary>
    ''' Plain nullable key with no EntityRef in this class, so its setter has no reference guard.
    ''' </summary>
    Private _MemberCore As System.Nullable(Of Decimal)
    
    Private _FishValue As System.Nullable(Of Long)
    
    Private _PayDateTime As String
    
    Private _RefNoPay As String
    
    Private _MW_CondemnationValidation As System.Nullable(Of Short)
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _SessionNO As System.Nullable(Of Decimal)
    
    Private _BeginInValidDate As String
    
    Private _EndInValidDate As String
    
    Private _BI_SessionCourtCondemnationType As System.Nullable(Of Short)
    
    Private _CondemnationMonth As System.Nullable(Of Short)
    
    ''' <summary>
    ''' Child rows whose MemberCoreSessionCourtHistory column holds this row's ID.
    ''' </summary>
    Private _MemberCoreSessionCourts As EntitySet(Of MemberCoreSessionCourt)
    
    Private _MW_CondemnationValidation1 As EntityRef(Of MW_CondemnationValidation)
    
    Private _MW_SessionCourtResultType1 As EntityRef(Of MW_SessionCourtResultType)
    
    ''' <summary>
    ''' Second reference over the same key column as _MW_SessionCourtResultType1, but typed to
    ''' MW_SessionCourtResultType1.
    ''' </summary>
    Private _MW_SessionCourtResultType11 As EntityRef(Of MW_SessionCourtResultType1)
    
    Private _OwnerComplainantProclamtion1 As EntityRef(Of OwnerComplainantProclamtion)
    
    Private _OwnerComplainant1 As EntityRef(Of OwnerComplainant)
    
    Public Sub New()
        MyBase.New
        ' The EntitySet is given the attach and detach callbacks so that adding a child to, or
        ' removing one from, this collection also updates that child's back-reference.
        Me._MemberCoreSessionCourts = New EntitySet(Of MemberCoreSessionCourt)(AddressOf Me.attach_MemberCoreSessionCourts, AddressOf Me.detach_MemberCoreSessionCourts)
        ' EntityRef is a structure; converting Nothing gives its default value, with no entity and
        ' HasLoadedOrAssignedValue False, so the foreign key setters accept changes until a
        ' reference is loaded or assigned.
        Me._MW_CondemnationValidation1 = CType(Nothing, EntityRef(Of MW_CondemnationValidation))
        Me._MW_SessionCourtResultType1 = CType(Nothing, EntityRef(Of MW_SessionCourtResultType))
        Me._MW_SessionCourtResultType11 = CType(Nothing, EntityRef(Of MW_SessionCourtResultType1))
        Me._OwnerComplainantProclamtion1 = CType(Nothing, EntityRef(Of OwnerComplainantProclamtion))
        Me._OwnerComplainant1 = CType(Nothing, EntityRef(Of OwnerComplainant))
    End Sub
    
    ''' <summary>
    ''' IsDbGenerated with AutoSync.OnInsert means the database assigns the identity value, and it
    ''' is copied back into _ID after the insert is submitted.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' Skipping equal values keeps repeated writes of the same ID from raising events or
            ' marking the entity as changed.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_ParentID", DbType:="Decimal(36,0)")>  _
    Public Property ParentID() As System.Nullable(Of Decimal)
        Get
            Return Me._ParentID
        End Get
        Set
            ' Nullable Equals treats two empty values as equal and an empty value as different
            ' from any number, so changing Nothing to 0 raises notifications while Nothing to
            ' Nothing does not.
            If ((Me._ParentID.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._ParentID = value
                Me.SendPropertyChanged("ParentID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_OwnerComplainantProclamtion", DbType:="Decimal(36,0)")>  _
    Public Property OwnerComplainantProclamtion() As System.Nullable(Of Decimal)
        Get
            Return Me._OwnerComplainantProclamtion
        End Get
        Set
            If ((Me._OwnerComplainantProclamtion.Equals(value) = false)  _
                        = true) Then
                ' Once the reference is loaded or assigned, changing the key here would leave the
                ' key and the referenced object disagreeing, so the setter throws and the change
                ' must go through OwnerComplainantProclamtion1.
                If Me._OwnerComplainantProclamtion1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._OwnerComplainantProclamtion = value
                Me.SendPropertyChanged("OwnerComplainantProclamtion")
            End If
        End Set
    End Property
    
    <Column(Storage:="_OwnerComplainant", DbType:="Decimal(36,0)")>  _
    Public Property OwnerComplainant() As System.Nullable(Of Decimal)
        Get
            Return Me._OwnerComplainant
        End Get
        Set
            If ((Me._OwnerComplainant.Equals(value) = false)  _
                        = true) Then
                ' Same guard as the proclamation key: with OwnerComplainant1 loaded or assigned,
                ' the key can only change through that property.
                If Me._OwnerComplainant1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._OwnerComplainant = value
                Me.SendPropertyChanged("OwnerComplainant")
            End If
        End Set
    End Property
    
    <Column(Storage:="_VerdictComment", DbType:="NVarChar(MAX)")>  _
    Public Property VerdictComment() As String
        Get
            Return Me._VerdictComment
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side without throwing and
            ' compares ordinally, so a change in letter case alone counts as a change.
            If (String.Equals(Me._VerdictComment, value) = false) Then
                Me.SendPropertyChanging
                Me._VerdictComment = value
                Me.SendPropertyChanged("VerdictComment")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NChar(10) is fixed length, so SQL Server pads shorter stored values with trailing spaces
    ''' when they are read back, and such a padded value does not equal its unpadded form in the
    ''' setter's comparison.
    ''' </summary>
    <Column(Storage:="_SessionDate", DbType:="NChar(10)")>  _
    Public Property SessionDate() As String
        Get
            Return Me._SessionDate
        End Get
        Set
            If (String.Equals(Me._SessionDate, value) = false) Then
                Me.SendPropertyChanging
                Me._SessionDate = value
                Me.SendPropertyChanged("SessionDate")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NChar(5) holds at most five characters; anything longer cannot be stored in this column.
    ''' </summary>
    <Column(Storage:="_BeginTime", DbType:="NChar(5)")>  _
    Public Property BeginTime() As String
        Get
            Return Me._BeginTime
        End Get
        Set
            If (String.Equals(Me._BeginTime, value) = false) Then
                Me.SendPropertyChanging
                Me._BeginTime = value
                Me.SendPropertyChanged("BeginTime")
            End If
        End Set
    End Property
    
    <Column(Storage:="_EndTime", DbType:="NChar(5)")>  _
    Public Property EndTime() As String
        Get
            Return Me._EndTime
        End Get
        Set
            If (String.Equals(Me._EndTime, value) = false) Then
                Me.SendPropertyChanging
                Me._EndTime = value
                Me.SendPropertyChanged("EndTime")
            End If
        End Set
    End Property
    
    <Column(Storage:="_NextSessionDate", DbType:="NChar(10)")>  _
    Public Property NextSessionDate() As String
        Get
            Return Me._NextSessionDate
        End Get
        Set
            If (String.Equals(Me._NextSessionDate, value) = false) Then
                Me.SendPropertyChanging
                Me._NextSessionDate = value
                Me.SendPropertyChanged("NextSessionDate")
            End If
        End Set
    End Property
    
    <Column(Storage:="_FileUrl", DbType:="NVarChar(250)")>  _
    Public Property FileUrl() As String
        Get
            Return Me._FileUrl
        End Get
        Set
            If (String.Equals(Me._FileUrl, value) = false) Then
                Me.SendPropertyChanging
                Me._FileUrl = value
                Me.SendPropertyChanged("FileUrl")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MW_SessionCourtResultType", DbType:="SmallInt")>  _
    Public Property MW_SessionCourtResultType() As System.Nullable(Of Short)
        Get
            Return Me._MW_SessionCourtResultType
        End Get
        Set
            If ((Me._MW_SessionCourtResultType.Equals(value) = false)  _
                        = true) Then
                ' Because both result type associations share this key, the setter refuses any
                ' change if either reference is loaded or assigned.
                If (Me._MW_SessionCourtResultType1.HasLoadedOrAssignedValue  _
                            OrElse Me._MW_SessionCourtResultType11.HasLoadedOrAssignedValue) Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_SessionCourtResultType = value
                Me.SendPropertyChanged("MW_SessionCourtResultType")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set
            If ((Me._MemberCore.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Maps a BigInt column to Long; values outside the Long range cannot be assigned.
    ''' </summary>
    <Column(Storage:="_FishValue", DbType:="BigInt")>  _
    Public Property FishValue() As System.Nullable(Of Long)
        Get
            Return Me._FishValue
        End Get
        Set
            If ((Me._FishValue.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._FishValue = value
                Me.SendPropertyChanged("FishValue")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Stored as free text up to 250 characters rather than as a date type, so nothing here checks
    ''' its format.
    ''' </summary>
    <Column(Storage:="_PayDateTime", DbType:="NVarChar(250)")>  _
    Public Property PayDateTime() As String
        Get
            Return Me._PayDateTime
        End Get
        Set
            If (String.Equals(Me._PayDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._PayDateTime = value
                Me.SendPropertyChanged("PayDateTime")
            End If
        End Set
    End Property
    
    <Column(Storage:="_RefNoPay", DbType:="NVarChar(250)")>  _
    Public Property RefNoPay() As String
        Get
            Return Me._RefNoPay
        End Get
        Set
            If (String.Equals(Me._RefNoPay, value) = false) Then
                Me.SendPropertyChanging
                Me._RefNoPay = value
                Me.SendPropertyChanged("RefNoPay")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MW_CondemnationValidation", DbType:="SmallInt")>  _
    Public Property MW_CondemnationValidation() As System.Nullable(Of Short)
        Get
            Return Me._MW_CondemnationValidation
        End Get
        Set
            If ((Me._MW_CondemnationValidation.Equals(value) = false)  _
                        = true) Then
                If Me._MW_CondemnationValidation1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_CondemnationValidation = value
                Me.SendPropertyChanged("MW_CondemnationValidation")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Modifier and Creator are nullable Int columns with no association in this class, so they
    ''' accept any Integer or Nothing.
    ''' </summary>
    <Column(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            If ((Me._Modifier.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property
    
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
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
    
    <Column(Storage:="_Creator", DbType:="Int")>  _
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set
            If ((Me._Creator.Equals(value) = false)  _
                        = true) Then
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
    
    ''' <summary>
    ''' Decimal(18,0) holds whole numbers of up to 18 digits, narrower than the Decimal(36,0) key
    ''' columns.
    ''' </summary>
    <Column(Storage:="_SessionNO", DbType:="Decimal(18,0)")>  _
    Public Property SessionNO() As System.Nullable(Of Decimal)
        Get
            Return Me._SessionNO
        End Get
        Set
            If ((Me._SessionNO.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._SessionNO = value
                Me.SendPropertyChanged("SessionNO")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' BeginInValidDate and EndInValidDate are stored as separate NChar(10) strings, and nothing in
    ''' this class checks how they relate to each other.
    ''' </summary>
    <Column(Storage:="_BeginInValidDate", DbType:="NChar(10)")>  _
    Public Property BeginInValidDate() As String
        Get
            Return Me._BeginInValidDate
        End Get
        Set
            If (String.Equals(Me._BeginInValidDate, value) = false) Then
                Me.SendPropertyChanging
                Me._BeginInValidDate = value
                Me.SendPropertyChanged("BeginInValidDate")
            End If
        End Set
    End Property
    
    <Column(Storage:="_EndInValidDate", DbType:="NChar(10)")>  _
    Public Property EndInValidDate() As String
        Get
            Return Me._EndInValidDate
        End Get
        Set
            If (String.Equals(Me._EndInValidDate, value) = false) Then
                Me.SendPropertyChanging
                Me._EndInValidDate = value
                Me.SendPropertyChanged("EndInValidDate")
            End If
        End Set
    End Property
    
    <Column(Storage:="_BI_SessionCourtCondemnationType", DbType:="SmallInt")>  _
    Public Property BI_SessionCourtCondemnationType() As System.Nullable(Of Short)
        Get
            Return Me._BI_SessionCourtCondemnationType
        End Get
        Set
            If ((Me._BI_SessionCourtCondemnationType.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._BI_SessionCourtCondemnationType = value
                Me.SendPropertyChanged("BI_SessionCourtCondemnationType")
            End If
        End Set
    End Property
    
    <Column(Storage:="_CondemnationMonth", DbType:="SmallInt")>  _
    Public Property CondemnationMonth() As System.Nullable(Of Short)
        Get
            Return Me._CondemnationMonth
        End Get
        Set
            If ((Me._CondemnationMonth.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._CondemnationMonth = value
                Me.SendPropertyChanged("CondemnationMonth")
            End If
        End Set
    End Property
    
    '''<summary>
    '''Foreign key table MemberCoreSessionCourt has a foreign key column that refers to this key.
    '''</summary>
    <Association(Name:="MemberCoreSessionCourtHistory_MemberCoreSessionCourt", Storage:="_MemberCoreSessionCourts", ThisKey:="ID", OtherKey:="MemberCoreSessionCourtHistory")>  _
    Public Property MemberCoreSessionCourts() As EntitySet(Of MemberCoreSessionCourt)
        Get
            ' Returns the same EntitySet instance for the object's lifetime; rows are loaded on
            ' demand by the DataContext.
            Return Me._MemberCoreSessionCourts
        End Get
        Set
            ' Assign replaces the contents of the existing EntitySet instead of the field, so the
            ' callbacks from the constructor stay attached and run for the items moved in or out.
            Me._MemberCoreSessionCourts.Assign(value)
        End Set
    End Property
    
    <Association(Name:="MW_CondemnationValidation_MemberCoreSessionCourtHistory", Storage:="_MW_CondemnationValidation1", ThisKey:="MW_CondemnationValidation", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_CondemnationValidation1() As MW_CondemnationValidation
        Get
            Return Me._MW_CondemnationValidation1.Entity
        End Get
        Set
            ' Keeping the old entity lets the setter take this row out of that entity's collection
            ' before linking the new one.
            Dim previousValue As MW_CondemnationValidation = Me._MW_CondemnationValidation1.Entity
            ' The second test lets the first assignment through even when it is Nothing, so the
            ' reference becomes marked as assigned and the key setter's guard takes effect from
            ' then on.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_CondemnationValidation1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_CondemnationValidation1.Entity = Nothing
                    previousValue.MemberCoreSessionCourtHistories.Remove(Me)
                End If
                Me._MW_CondemnationValidation1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreSessionCourtHistories.Add(Me)
                    ' Writing the field directly avoids the key property's setter, which would
                    ' throw now that the reference is assigned. For example, assigning an entity
                    ' whose ID is 3 leaves the key at 3.
                    Me._MW_CondemnationValidation = value.ID
                Else
                    ' Assigning Nothing clears the key as well, so the row is saved with no link
                    ' to a validation entry.
                    Me._MW_CondemnationValidation = CType(Nothing, System.Nullable(Of Short))
                End If
                ' The change is reported under the association name only, so a listener watching
                ' MW_CondemnationValidation is not told that the key changed.
                Me.SendPropertyChanged("MW_CondemnationValidation1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same pattern as MW_CondemnationValidation1, over the MW_SessionCourtResultType key shared
    ''' with MW_SessionCourtResultType11.
    ''' </summary>
    <Association(Name:="MW_SessionCourtResultType_MemberCoreSessionCourtHistory", Storage:="_MW_SessionCourtResultType1", ThisKey:="MW_SessionCourtResultType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_SessionCourtResultType1() As MW_SessionCourtResultType
        Get
            Return Me._MW_SessionCourtResultType1.Entity
        End Get
        Set
            Dim previousValue As MW_SessionCourtResultType = Me._MW_SessionCourtResultType1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_SessionCourtResultType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_SessionCourtResultType1.Entity = Nothing
                    previousValue.MemberCoreSessionCourtHistories.Remove(Me)
                End If
                Me._MW_SessionCourtResultType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreSessionCourtHistories.Add(Me)
                    ' This overwrites the key also used by MW_SessionCourtResultType11, without
                    ' changing that reference or its collection.
                    Me._MW_SessionCourtResultType = value.ID
                Else
                    Me._MW_SessionCourtResultType = CType(Nothing, System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_SessionCourtResultType1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Second association over the same key column, typed to MW_SessionCourtResultType1; both
    ''' associations store their key in the one field.
    ''' </summary>
    <Association(Name:="MW_SessionCourtResultType1_MemberCoreSessionCourtHistory", Storage:="_MW_SessionCourtResultType11", ThisKey:="MW_SessionCourtResultType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_SessionCourtResultType11() As MW_SessionCourtResultType1
        Get
            Return Me._MW_SessionCourtResultType11.Entity
        End Get
        Set
            Dim previousValue As MW_SessionCourtResultType1 = Me._MW_SessionCourtResultType11.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_SessionCourtResultType11.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_SessionCourtResultType11.Entity = Nothing
                    previousValue.MemberCoreSessionCourtHistories.Remove(Me)
                End If
                Me._MW_SessionCourtResultType11.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreSessionCourtHistories.Add(Me)
                    ' Writes the same shared field as the MW_SessionCourtResultType1 setter, so
                    ' the key reflects whichever of the two was set last.
                    Me._MW_SessionCourtResultType = value.ID
                Else
                    Me._MW_SessionCourtResultType = CType(Nothing, System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_SessionCourtResultType11")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Keeps OwnerComplainantProclamtion1 and the key field together; the key becomes the
    ''' referenced entity's ID, or Nothing when the reference is cleared.
    ''' </summary>
    <Association(Name:="OwnerComplainantProclamtion_MemberCoreSessionCourtHistory", Storage:="_OwnerComplainantProclamtion1", ThisKey:="OwnerComplainantProclamtion", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property OwnerComplainantProclamtion1() As OwnerComplainantProclamtion
        Get
            Return Me._OwnerComplainantProclamtion1.Entity
        End Get
        Set
            Dim previousValue As OwnerComplainantProclamtion = Me._OwnerComplainantProclamtion1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._OwnerComplainantProclamtion1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._OwnerComplainantProclamtion1.Entity = Nothing
                    previousValue.MemberCoreSessionCourtHistories.Remove(Me)
                End If
                Me._OwnerComplainantProclamtion1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreSessionCourtHistories.Add(Me)
                    Me._OwnerComplainantProclamtion = value.ID
                Else
                    Me._OwnerComplainantProclamtion = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("OwnerComplainantProclamtion1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same pattern for the owner complainant: old entity unlinked first, new one linked, then the
    ''' key copied from its ID.
    ''' </summary>
    <Association(Name:="OwnerComplainant_MemberCoreSessionCourtHistory", Storage:="_OwnerComplainant1", ThisKey:="OwnerComplainant", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property OwnerComplainant1() As OwnerComplainant
        Get
            Return Me._OwnerComplainant1.Entity
        End Get
        Set
            Dim previousValue As OwnerComplainant = Me._OwnerComplainant1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._OwnerComplainant1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._OwnerComplainant1.Entity = Nothing
                    previousValue.MemberCoreSessionCourtHistories.Remove(Me)
                End If
                Me._OwnerComplainant1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreSessionCourtHistories.Add(Me)
                    Me._OwnerComplainant = value.ID
                Else
                    Me._OwnerComplainant = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("OwnerComplainant1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Raised before any mapped value changes, so a tracking listener can capture the original
    ''' values.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    ''' <summary>
    ''' Raised after a change, with the name of the property that changed.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Sent before each change, using one shared argument object that names no particular property,
    ''' so a listener learns that something on this row is about to change but not what.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the backing delegate Visual Basic creates for the event; it is
        ' Nothing while no handler is attached.
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Called only after the field has been written, so handlers that read the property see the new
    ''' value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Shared by every instance and reused for each changing notification, so no new argument
    ''' object is allocated per edit.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Called by the EntitySet when a child is added; the changing notification comes first so this
    ''' row is tracked, then the child's back-reference is pointed at this entity.
    ''' </summary>
    Private Sub attach_MemberCoreSessionCourts(ByVal entity As MemberCoreSessionCourt)
        Me.SendPropertyChanging
        entity.MemberCoreSessionCourtHistory1 = Me
    End Sub
    
    ''' <summary>
    ''' Called by the EntitySet when a child is removed; it clears the child's back-reference after
    ''' the changing notification.
    ''' </summary>
    Private Sub detach_MemberCoreSessionCourts(ByVal entity As MemberCoreSessionCourt)
        Me.SendPropertyChanging
        entity.MemberCoreSessionCourtHistory1 = Nothing
    End Sub
End Class
