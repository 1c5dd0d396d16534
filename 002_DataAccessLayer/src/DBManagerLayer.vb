' Defines LINQ to SQL entity classes for three tables: two payment tables whose rows point at a
' MemberCore row and at a request row, and a small lookup table whose rows own a set of
' PlanRequest rows. Every mapped setter follows one sequence: skip if the value is unchanged,
' raise PropertyChanging, store the field, then raise PropertyChanged with the property name,
' which is how a change tracker notices edits. Each foreign key appears twice, as a raw key column
' and as an entity reference. The reference setter keeps the key and the parent's child collection
' in step, and the key setter refuses edits once the reference is loaded or assigned.
Imports Persia
Imports System.Data.SqlClient

''' <summary>
''' Maps one row of dbo.PlanMemberCoreActivityRequestTotalListToPay. Each row links to both a
''' MemberCore and a MemberCoreActivityRequest, and the association setters add the row to the child
''' collection of each parent.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.PlanMemberCoreActivityRequestTotalListToPay")> _
Public Class PlanMemberCoreActivityRequestTotalListToPay
    Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A single shared args object with an empty property name serves every PropertyChanging raise.
    ''' Handlers therefore cannot tell from it which property is about to change; only
    ''' PropertyChanged carries the name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _MemberCoreActivityRequest As Global.System.Nullable(Of Decimal)

    ''' <summary>
    ''' Confirmation times are stored as free text of up to 250 characters, so this layer does no
    ''' date parsing or validation.
    ''' </summary>
    Private _ConfirmDateTime As String

    Private _UserConfirmDateTime As String

    Private _MemberCoreValueToPay As Global.System.Nullable(Of Long)

    Private _MemberCore As Global.System.Nullable(Of Decimal)

    ''' <summary>
    ''' Holds the MemberCore entity for the _MemberCore key once it is loaded or assigned. The
    ''' setters of MemberCore and MemberCore1 keep the two values in agreement.
    ''' </summary>
    Private _MemberCore1 As Global.System.Data.Linq.EntityRef(Of MemberCore)

    Private _MemberCoreActivityRequest1 As Global.System.Data.Linq.EntityRef(Of MemberCoreActivityRequest)

    Public Sub New()
        MyBase.New()

        ' Casting Nothing to the EntityRef structure yields its default value: an empty reference
        ' whose HasLoadedOrAssignedValue is False. Until an entity is loaded or assigned, the raw
        ' key setters therefore accept changes.
        Me._MemberCore1 = CType(Nothing, Global.System.Data.Linq.EntityRef(Of MemberCore))
        Me._MemberCoreActivityRequest1 = CType(Nothing, Global.System.Data.Linq.EntityRef(Of MemberCoreActivityRequest))
    End Sub

    ''' <summary>
    ''' The database generates ID on insert, and AutoSync.OnInsert copies it back after submission.
    ''' A new object keeps 0 until that happens.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Unchanged values raise no events. For example, setting 5 on an ID that is already 5
            ' does nothing.
            If ((Me._ID = value) _
                        = false) Then
                ' The changing event must be raised before the field is written, so that a
                ' listener still sees the old value at that moment.
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivityRequest", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreActivityRequest() As Global.System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreActivityRequest
        End Get
        Set(ByVal value As Global.System.Nullable(Of Decimal))
            ' Nullable Equals treats two empty values as equal but treats Nothing and 0 as
            ' different. Going from Nothing to 0 therefore counts as a change and raises both
            ' events.
            If (Me._MemberCoreActivityRequest.Equals(value) = false) Then
                ' Once the request entity has been loaded or assigned, the raw key cannot be
                ' edited directly and this throws. Change MemberCoreActivityRequest1 instead,
                ' which also rewrites this key.
                If Me._MemberCoreActivityRequest1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MemberCoreActivityRequest = value
                Me.SendPropertyChanged("MemberCoreActivityRequest")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ConfirmDateTime", DbType:="NVarChar(250)")> _
    Public Property ConfirmDateTime() As String
        Get
            Return Me._ConfirmDateTime
        End Get
        Set(ByVal value As String)
            ' String.Equals here is an ordinal, case-sensitive comparison that treats two Nothing
            ' values as equal. Nothing versus an empty string counts as a change.
            If (String.Equals(Me._ConfirmDateTime, value) = false) Then
                Me.SendPropertyChanging()
                Me._ConfirmDateTime = value
                Me.SendPropertyChanged("ConfirmDateTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserConfirmDateTime", DbType:="NVarChar(250)")> _
    Public Property UserConfirmDateTime() As String
        Get
            Return Me._UserConfirmDateTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UserConfirmDateTime, value) = false) Then
                Me.SendPropertyChanging()
                Me._UserConfirmDateTime = value
                Me.SendPropertyChanged("UserConfirmDateTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreValueToPay", DbType:="BigInt")> _
    Public Property MemberCoreValueToPay() As Global.System.Nullable(Of Long)
        Get
            Return Me._MemberCoreValueToPay
        End Get
        Set(ByVal value As Global.System.Nullable(Of Long))
            If (Me._MemberCoreValueToPay.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._MemberCoreValueToPay = value
                Me.SendPropertyChanged("MemberCoreValueToPay")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As Global.System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As Global.System.Nullable(Of Decimal))
            If (Me._MemberCore.Equals(value) = false) Then
                ' This is the same guard as on MemberCoreActivityRequest: after MemberCore1 holds
                ' an entity, the link must be changed through MemberCore1.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_PlanMemberCoreActivityRequestTotalListToPay", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            ' The previous parent is captured first so that this row can be taken out of that
            ' parent's PlanMemberCoreActivityRequestTotalListToPays collection before it joins the
            ' new one.
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            ' The body also runs when nothing has been loaded or assigned yet, even if both sides
            ' are Nothing. For example, on a new object, assigning Nothing still clears
            ' _MemberCore and marks the reference as assigned. After that, the MemberCore key
            ' setter throws on any change.
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before the row is removed from the old parent's
                    ' collection. If that collection calls back into this setter with Nothing, the
                    ' check above finds the reference already Nothing and assigned, so the work
                    ' does not repeat.
                    Me._MemberCore1.Entity = Nothing
                    previousValue.PlanMemberCoreActivityRequestTotalListToPays.Remove(Me)
                End If
                ' The reference is stored before the new parent's collection is touched, so the
                ' equality check short-circuits any callback from Add that assigns the same parent
                ' again.
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.PlanMemberCoreActivityRequestTotalListToPays.Add(Me)
                    ' The key field is written directly, because the MemberCore property would now
                    ' throw with the reference assigned. The key takes the parent's ID; for
                    ' example, a parent with ID 12 leaves MemberCore equal to 12.
                    Me._MemberCore = value.ID
                Else
                    ' With no parent, the key becomes an empty Nullable, so the column is written
                    ' as NULL.
                    Me._MemberCore = CType(Nothing, Global.System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivityRequest_PlanMemberCoreActivityRequestTotalListToPay", Storage:="_MemberCoreActivityRequest1", ThisKey:="MemberCoreActivityRequest", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCoreActivityRequest1() As MemberCoreActivityRequest
        Get
            Return Me._MemberCoreActivityRequest1.Entity
        End Get
        Set(ByVal value As MemberCoreActivityRequest)
            ' Mirrors MemberCore1 for the request parent. The old parent's collection loses this
            ' row, the new one gains it, and _MemberCoreActivityRequest follows value.ID or
            ' becomes Nothing.
            Dim previousValue As MemberCoreActivityRequest = Me._MemberCoreActivityRequest1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MemberCoreActivityRequest1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCoreActivityRequest1.Entity = Nothing
                    previousValue.PlanMemberCoreActivityRequestTotalListToPays.Remove(Me)
                End If
                Me._MemberCoreActivityRequest1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.PlanMemberCoreActivityRequestTotalListToPays.Add(Me)
                    Me._MemberCoreActivityRequest = value.ID
                Else
                    Me._MemberCoreActivityRequest = CType(Nothing, Global.System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCoreActivityRequest1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' Nothing is raised when no handler is attached. PropertyChangingEvent is the hidden
        ' delegate field that Visual Basic creates behind the PropertyChanging event.
        If (Not (PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (PropertyChangedEvent) Is Nothing) Then
            ' A new args object is built for each raise, because each one carries its own property
            ' name.
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
'________________________________________________________________________________________________________________________________


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.PlanMemberCoreActivityRequestToPay")> _
Public Class PlanMemberCoreActivityRequestToPay
    Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Shared empty-name args, as in the first class. This class maps
    ''' dbo.PlanMemberCoreActivityRequestToPay: a single payment entry with amount, comment,
    ''' reference number, audit fields and a link to one MemberCore.
    ''' </summary>
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    ''' <summary>
    ''' This request key has no entity reference in this class, so its setter has no
    ''' loaded-reference guard and accepts a new value at any time.
    ''' </summary>
    Private _MemberCoreActivityRequest As Global.System.Nullable(Of Decimal)

    Private _MemberCoreValue As Global.System.Nullable(Of Long)

    Private _DatePayMemberCore As String

    Private _MemberValueComment As String

    ''' <summary>
    ''' Modifier and Creator are plain Int columns with no association, so nothing here checks them
    ''' against another table.
    ''' </summary>
    Private _Modifier As Global.System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As Global.System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _UserInfo As String

    Private _RefPayNo As String

    Private _MemberCore As Global.System.Nullable(Of Decimal)

    Private _UserConfirmDateTime As String

    Private _MemberCore1 As Global.System.Data.Linq.EntityRef(Of MemberCore)

    Public Sub New()
        MyBase.New()
        ' Only one EntityRef exists in this class, so only the MemberCore key carries the
        ' loaded-reference guard.
        Me._MemberCore1 = CType(Nothing, Global.System.Data.Linq.EntityRef(Of MemberCore))
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            If ((Me._ID = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivityRequest", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreActivityRequest() As Global.System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreActivityRequest
        End Get
        Set(ByVal value As Global.System.Nullable(Of Decimal))
            ' Unlike the guarded key setters, this setter throws no
            ' ForeignKeyReferenceAlreadyHasValueException; it only compares, notifies and stores.
            If (Me._MemberCoreActivityRequest.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._MemberCoreActivityRequest = value
                Me.SendPropertyChanged("MemberCoreActivityRequest")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreValue", DbType:="BigInt")> _
    Public Property MemberCoreValue() As Global.System.Nullable(Of Long)
        Get
            Return Me._MemberCoreValue
        End Get
        Set(ByVal value As Global.System.Nullable(Of Long))
            If (Me._MemberCoreValue.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._MemberCoreValue = value
                Me.SendPropertyChanged("MemberCoreValue")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DatePayMemberCore", DbType:="NVarChar(250)")> _
    Public Property DatePayMemberCore() As String
        Get
            Return Me._DatePayMemberCore
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._DatePayMemberCore, value) = false) Then
                Me.SendPropertyChanging()
                Me._DatePayMemberCore = value
                Me.SendPropertyChanged("DatePayMemberCore")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberValueComment", DbType:="NVarChar(2500)")> _
    Public Property MemberValueComment() As String
        Get
            Return Me._MemberValueComment
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._MemberValueComment, value) = false) Then
                Me.SendPropertyChanging()
                Me._MemberValueComment = value
                Me.SendPropertyChanged("MemberValueComment")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As Global.System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is a fixed-length column, so SQL Server pads shorter text with spaces. A value
    ''' read back may carry trailing blanks and compare unequal to the unpadded string set earlier,
    ''' and text longer than 10 characters does not fit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ModifiedDate, value) = false) Then
                Me.SendPropertyChanging()
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")> _
    Public Property Creator() As Global.System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            If (Me._Creator.Equals(value) = false) Then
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
            If (String.Equals(Me._CreatedDate, value) = false) Then
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserInfo", DbType:="NVarChar(250)")> _
    Public Property UserInfo() As String
        Get
            Return Me._UserInfo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UserInfo, value) = false) Then
                Me.SendPropertyChanging()
                Me._UserInfo = value
                Me.SendPropertyChanged("UserInfo")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RefPayNo", DbType:="NVarChar(250)")> _
    Public Property RefPayNo() As String
        Get
            Return Me._RefPayNo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._RefPayNo, value) = false) Then
                Me.SendPropertyChanging()
                Me._RefPayNo = value
                Me.SendPropertyChanged("RefPayNo")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As Global.System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As Global.System.Nullable(Of Decimal))
            If (Me._MemberCore.Equals(value) = false) Then
                ' Once MemberCore1 is loaded or assigned, an attempt to change the key here
                ' throws; change the link through MemberCore1 instead.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserConfirmDateTime", DbType:="NVarChar(250)")> _
    Public Property UserConfirmDateTime() As String
        Get
            Return Me._UserConfirmDateTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UserConfirmDateTime, value) = false) Then
                Me.SendPropertyChanging()
                Me._UserConfirmDateTime = value
                Me.SendPropertyChanged("UserConfirmDateTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_PlanMemberCoreActivityRequestToPay", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            ' Keeps this row in step with the parent's PlanMemberCoreActivityRequestToPays
            ' collection, using the same remove, assign, add and key-copy order as the total-list
            ' class.
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.PlanMemberCoreActivityRequestToPays.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.PlanMemberCoreActivityRequestToPays.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = CType(Nothing, Global.System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If (Not (PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
'________________________________________________________________________________________________________
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_PlanRequestType")> _
Public Class MW_PlanRequestType
    Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Shared empty-name args for the lookup class that maps dbo.MW_PlanRequestType. Each row owns
    ''' the PlanRequest rows whose MW_PlanRequestType key equals its ID.
    ''' </summary>
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' ID is a SmallInt primary key that the database does not generate, so the caller must supply
    ''' it before insert. Its values range from -32768 to 32767.
    ''' </summary>
    Private _ID As Short

    Private _Description As String

    Private _PlanRequests As Global.System.Data.Linq.EntitySet(Of PlanRequest)

    Public Sub New()
        MyBase.New()
        ' The EntitySet receives attach and detach callbacks that it calls when a PlanRequest is
        ' added to or removed from it. This keeps each child's back-reference in step with edits
        ' to the collection.
        Me._PlanRequests = New Global.System.Data.Linq.EntitySet(Of PlanRequest)(AddressOf Me.attach_PlanRequests, AddressOf Me.detach_PlanRequests)
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Short)
            If ((Me._ID = value) _
                        = false) Then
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
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The association runs from this ID to PlanRequest.MW_PlanRequestType and has no IsForeignKey
    ''' flag, because the key column lives on the child table.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_PlanRequestType_PlanRequest", Storage:="_PlanRequests", ThisKey:="ID", OtherKey:="MW_PlanRequestType")> _
    Public Property PlanRequests() As Global.System.Data.Linq.EntitySet(Of PlanRequest)
        Get
            Return Me._PlanRequests
        End Get
        Set(ByVal value As Global.System.Data.Linq.EntitySet(Of PlanRequest))
            ' Assign replaces the contents of the existing set rather than the set object itself.
            ' The instance built in the constructor, together with its attach and detach
            ' callbacks, therefore stays in use.
            Me._PlanRequests.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If (Not (PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_PlanRequests(ByVal entity As PlanRequest)
        ' The lookup raises PropertyChanging for itself because its collection is changing. It
        ' then points the child at this row, so both sides of the link agree.
        Me.SendPropertyChanging()
        entity.MW_PlanRequestType1 = Me
    End Sub

    Private Sub detach_PlanRequests(ByVal entity As PlanRequest)
        ' Detaching only clears the child's reference to this row; the PlanRequest object itself
        ' is not deleted here.
        Me.SendPropertyChanging()
        entity.MW_PlanRequestType1 = Nothing
    End Sub
End Class
'________________________________________________________________________________________________________________________________
