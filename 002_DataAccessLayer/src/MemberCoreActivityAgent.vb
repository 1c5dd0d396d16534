' Maps rows of dbo.MemberCoreActivityAgent to objects for LINQ to SQL: a database-generated
' Decimal key, text and audit columns, and four optional foreign keys to ProjectNID,
' MemberCoreActivity, MemberCore and MW_Validation. Each scalar setter compares the new value with
' the stored one. Only if they differ does it raise PropertyChanging, store the value and raise
' PropertyChanged with the property's name. Each foreign key is paired with an EntityRef-backed
' property whose name ends in 1. Setting that property updates the raw key and moves this object
' between the related objects' MemberCoreActivityAgents collections. Once a reference is loaded or
' assigned, its raw key setter refuses changes, so keys then change only through the reference
' properties.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.MemberCoreActivityAgent")> _
Public Class MemberCoreActivityAgent
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One instance serves every changing notification; its empty name tells listeners only that
    ''' this object is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    ''' <summary>
    ''' Raw foreign key values; each stays in step with the EntityRef field of the same name plus 1,
    ''' declared below.
    ''' </summary>
    Private _ProjectNID As Nullable(Of Decimal)

    Private _MemberCoreActivity As Nullable(Of Decimal)

    Private _MemberCore As Nullable(Of Decimal)

    Private _RefCode As String

    Private _Modifier As Nullable(Of Integer)

    ''' <summary>
    ''' Dates are kept as strings in NChar(10) columns rather than date types; the fixed-length
    ''' column pads shorter values with trailing spaces when stored.
    ''' </summary>
    Private _ModifiedDate As String

    Private _Creator As Nullable(Of Integer)

    Private _CreatedDate As String

    Private _Comment As String

    Private _MW_Validation As Nullable(Of Short)

    Private _FileUrl As String

    Private _FullNameAgent As String

    Private _DeleteLetterNo As String

    Private _DeleteLetterComment As String

    ''' <summary>
    ''' EntityRef fields hold the related objects; each starts empty and is filled either by loading
    ''' or by assignment through its property.
    ''' </summary>
    Private _MW_Validation1 As EntityRef(Of MW_Validation)

    Private _MemberCoreActivity1 As EntityRef(Of MemberCoreActivity)

    Private _ProjectNID1 As EntityRef(Of ProjectNID)

    Private _MemberCore1 As EntityRef(Of MemberCore)

#Region "Extensibility Method Definitions"
#End Region

    ''' <summary>
    ''' EntityRef is a structure, so assigning Nothing resets each field to its default state, with
    ''' no entity and nothing loaded or assigned.
    ''' </summary>
    Public Sub New()
        _MW_Validation1 = Nothing
        _MemberCoreActivity1 = Nothing
        _ProjectNID1 = Nothing
        _MemberCore1 = Nothing
    End Sub

    ''' <summary>
    ''' The database generates this value on insert, and AutoSync.OnInsert copies it back into the
    ''' object after the insert is submitted, so a new object holds 0 here until then.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_ProjectNID", DbType:="Decimal(36,0)")> _
    Public Property ProjectNID() As Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Nullable Equals counts two empty values as equal, so writing Nothing over Nothing
            ' does nothing. The exception fires whenever ProjectNID1 has been loaded or assigned,
            ' even if it was assigned Nothing, because after that only the reference setter may
            ' move the key.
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

    <Column(Storage:="_MemberCoreActivity", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreActivity() As Nullable(Of Decimal)
        Get
            Return Me._MemberCoreActivity
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._MemberCoreActivity.Equals(value) = False) Then
                ' Same guard as ProjectNID, tied to MemberCoreActivity1.
                If Me._MemberCoreActivity1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MemberCoreActivity = value
                Me.SendPropertyChanged("MemberCoreActivity")
            End If
        End Set
    End Property

    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._MemberCore.Equals(value) = False) Then
                ' Same guard, tied to MemberCore1.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Column(Storage:="_RefCode", DbType:="NVarChar(250)")> _
    Public Property RefCode() As String
        Get
            Return Me._RefCode
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals compares Nothing on either side without error, and Nothing
            ' over Nothing raises no events.
            If (String.Equals(Me._RefCode, value) = False) Then
                Me.SendPropertyChanging()
                Me._RefCode = value
                Me.SendPropertyChanged("RefCode")
            End If
        End Set
    End Property

    <Column(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Modifier and Creator are plain Int columns with no association in this class, so
            ' unlike the key columns they can change at any time.
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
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

    <Column(Storage:="_Creator", DbType:="Int")> _
    Public Property Creator() As Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._Creator.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    <Column(Storage:="_CreatedDate", DbType:="NChar(10)")> _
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
    ''' Comment and FullNameAgent allow up to 2500 characters in the database; the setter does not
    ''' check length, so the limit applies only in the database.
    ''' </summary>
    <Column(Storage:="_Comment", DbType:="NVarChar(2500)")> _
    Public Property Comment() As String
        Get
            Return Me._Comment
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Comment, value) = False) Then
                Me.SendPropertyChanging()
                Me._Comment = value
                Me.SendPropertyChanged("Comment")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_Validation", DbType:="SmallInt")> _
    Public Property MW_Validation() As Nullable(Of Short)
        Get
            Return Me._MW_Validation
        End Get
        Set(ByVal value As Nullable(Of Short))
            If (Me._MW_Validation.Equals(value) = False) Then
                ' Same guard, tied to MW_Validation1.
                If Me._MW_Validation1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_Validation = value
                Me.SendPropertyChanged("MW_Validation")
            End If
        End Set
    End Property

    <Column(Storage:="_FileUrl", DbType:="NVarChar(250)")> _
    Public Property FileUrl() As String
        Get
            Return Me._FileUrl
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FileUrl, value) = False) Then
                Me.SendPropertyChanging()
                Me._FileUrl = value
                Me.SendPropertyChanged("FileUrl")
            End If
        End Set
    End Property

    <Column(Storage:="_FullNameAgent", DbType:="NVarChar(2500)")> _
    Public Property FullNameAgent() As String
        Get
            Return Me._FullNameAgent
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FullNameAgent, value) = False) Then
                Me.SendPropertyChanging()
                Me._FullNameAgent = value
                Me.SendPropertyChanged("FullNameAgent")
            End If
        End Set
    End Property

    ''' <summary>
    ''' DeleteLetterNo and DeleteLetterComment are plain text columns; nothing in this class deletes
    ''' or filters rows by them.
    ''' </summary>
    <Column(Storage:="_DeleteLetterNo", DbType:="NVarChar(50)")> _
    Public Property DeleteLetterNo() As String
        Get
            Return Me._DeleteLetterNo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._DeleteLetterNo, value) = False) Then
                Me.SendPropertyChanging()
                Me._DeleteLetterNo = value
                Me.SendPropertyChanged("DeleteLetterNo")
            End If
        End Set
    End Property

    <Column(Storage:="_DeleteLetterComment", DbType:="NVarChar(MAX)")> _
    Public Property DeleteLetterComment() As String
        Get
            Return Me._DeleteLetterComment
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._DeleteLetterComment, value) = False) Then
                Me.SendPropertyChanging()
                Me._DeleteLetterComment = value
                Me.SendPropertyChanged("DeleteLetterComment")
            End If
        End Set
    End Property

    <Association(Name:="MW_Validation_MemberCoreActivityAgent", Storage:="_MW_Validation1", ThisKey:="MW_Validation", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_Validation1() As MW_Validation
        Get
            Return Me._MW_Validation1.Entity
        End Get
        Set(ByVal value As MW_Validation)
            Dim previousValue As MW_Validation = Me._MW_Validation1.Entity
            ' Proceeds when the new object differs, or when the reference has never been loaded or
            ' assigned. In the second case even assigning Nothing marks it as assigned, and after
            ' that the raw MW_Validation setter throws on any change.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' Clearing the stored object before Remove means any callback from the old
                    ' parent's collection into this setter finds Nothing in place and returns
                    ' without acting.
                    Me._MW_Validation1.Entity = Nothing
                    previousValue.MemberCoreActivityAgents.Remove(Me)
                End If
                Me._MW_Validation1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' Adding to the new parent's collection and copying its ID keep both sides and
                    ' the raw key in agreement; a validation with ID 3 leaves MW_Validation at 3,
                    ' and Nothing leaves it empty.
                    value.MemberCoreActivityAgents.Add(Me)
                    Me._MW_Validation = value.ID
                Else
                    Me._MW_Validation = Nothing
                End If
                ' Only the reference property is reported by name; no separate PropertyChanged is
                ' raised for MW_Validation, even though its backing field changed.
                Me.SendPropertyChanged("MW_Validation1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' DeleteRule CASCADE is mapping metadata declaring that deleting the MemberCoreActivity row
    ''' deletes its agent rows in the database.
    ''' </summary>
    <Association(Name:="MemberCoreActivity_MemberCoreActivityAgent", Storage:="_MemberCoreActivity1", ThisKey:="MemberCoreActivity", OtherKey:="ID", IsForeignKey:=True, DeleteRule:="CASCADE")> _
    Public Property MemberCoreActivity1() As MemberCoreActivity
        Get
            Return Me._MemberCoreActivity1.Entity
        End Get
        Set(ByVal value As MemberCoreActivity)
            Dim previousValue As MemberCoreActivity = Me._MemberCoreActivity1.Entity
            ' Same flow as MW_Validation1, moving this object between MemberCoreActivity
            ' collections and syncing the MemberCoreActivity key.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MemberCoreActivity1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCoreActivity1.Entity = Nothing
                    previousValue.MemberCoreActivityAgents.Remove(Me)
                End If
                Me._MemberCoreActivity1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreActivityAgents.Add(Me)
                    Me._MemberCoreActivity = value.ID
                Else
                    Me._MemberCoreActivity = Nothing
                End If
                Me.SendPropertyChanged("MemberCoreActivity1")
            End If
        End Set
    End Property

    <Association(Name:="ProjectNID_MemberCoreActivityAgent", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set(ByVal value As ProjectNID)
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            ' Same flow for the ProjectNID link: leave the old ProjectNID's collection, join the
            ' new one, then copy its ID or clear the key.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.MemberCoreActivityAgents.Remove(Me)
                End If
                Me._ProjectNID1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreActivityAgents.Add(Me)
                    Me._ProjectNID = value.ID
                Else
                    Me._ProjectNID = Nothing
                End If
                Me.SendPropertyChanged("ProjectNID1")
            End If
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreActivityAgent", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            ' Same flow for MemberCore; the four reference setters differ only in the field, key
            ' and collection they touch.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreActivityAgents.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreActivityAgents.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = Nothing
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden field behind the event, so the check skips raising
        ' when nobody has subscribed. The method is called before each field write, so listeners
        ' can still read the old value.
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            ' A new args object is built on each call because it carries the name of the property
            ' that changed.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
