' Maps three database tables to LINQ to SQL entity classes whose attributes tell the DataContext
' which column and key each field stores. Every property setter follows one pattern: compare with
' the stored value, raise PropertyChanging, write the field, then raise PropertyChanged with the
' property name, so nothing fires when the value is unchanged. Foreign-key columns pair with an
' EntityRef reference property, and parent classes hold an EntitySet of children. The reference
' setters and the set's attach and detach callbacks keep both sides and the key column in step.
' Once a reference is loaded or assigned, its raw key column can no longer be set.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Rows of dbo.AccountNumberCity; each row optionally points to one BI_City row through the BI_City
''' key column, mirrored by the BI_City1 reference.
''' </summary>
<Table(Name:="dbo.AccountNumberCity")>
Public Class AccountNumberCity
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging event,
    ''' so handlers learn that the object is about to change but not which property; that is enough
    ''' for LINQ to SQL change tracking to record original values before the first edit.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Integer
    Private _BI_City As Nullable(Of Integer)
    Private _AccountNumber As String
    Private _ShebaCode As String
    Private _Modifier As Nullable(Of Integer)
    Private _ModifiedDate As String
    Private _Creator As Nullable(Of Integer)
    Private _CreatedDate As String
    ''' <summary>
    ''' Reference to the parent city; HasLoadedOrAssignedValue on it reports whether it has been
    ''' loaded or set, which the BI_City setter checks before allowing a raw key change.
    ''' </summary>
    Private _BI_City1 As EntityRef(Of Global.DataAccessLayer.BI_City)

    Public Sub New()
        MyBase.New()
        ' Resets the reference to its default, unloaded state, so BI_City stays writable until the
        ' reference is loaded or assigned.
        Me._BI_City1 = CType(Nothing, EntityRef(Of Global.DataAccessLayer.BI_City))
    End Sub

    ''' <summary>
    ''' Identity key filled by the database; AutoSync.OnInsert copies the generated value back into
    ''' _ID after the row is inserted, so a new object reads 0 until changes are submitted.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(value As Integer)
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_BI_City", DbType:="Int")>
    Public Property BI_City() As Nullable(Of Integer)
        Get
            Return Me._BI_City
        End Get
        Set(value As Nullable(Of Integer))
            ' Nullable Equals treats two Nothing values as equal and otherwise compares the
            ' values, so setting Nothing over Nothing or 5 over 5 raises no events.
            If (Me._BI_City.Equals(value) = False) Then
                ' Once the BI_City1 reference is loaded or assigned, the key may only change
                ' through that reference; writing the raw key here would let the two disagree, so
                ' it throws instead.
                If Me._BI_City1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BI_City = value
                Me.SendPropertyChanged("BI_City")
            End If
        End Set
    End Property

    <Column(Storage:="_AccountNumber", DbType:="NVarChar(250)")>
    Public Property AccountNumber() As String
        Get
            Return Me._AccountNumber
        End Get
        Set(value As String)
            ' Shared String.Equals is ordinal and case-sensitive and accepts Nothing, so changing
            ' "ab" to "AB" counts as a change, and Nothing and an empty string are treated as
            ' different values.
            If (String.Equals(Me._AccountNumber, value) = False) Then
                Me.SendPropertyChanging()
                Me._AccountNumber = value
                Me.SendPropertyChanged("AccountNumber")
            End If
        End Set
    End Property

    <Column(Storage:="_ShebaCode", DbType:="NVarChar(250)")>
    Public Property ShebaCode() As String
        Get
            Return Me._ShebaCode
        End Get
        Set(value As String)
            If (String.Equals(Me._ShebaCode, value) = False) Then
                Me.SendPropertyChanging()
                Me._ShebaCode = value
                Me.SendPropertyChanged("ShebaCode")
            End If
        End Set
    End Property

    <Column(Storage:="_Modifier", DbType:="Int")>
    Public Property Modifier() As Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Dates are kept as text in a fixed-width NChar(10) column, so the database pads shorter
    ''' strings with spaces and a value read back can differ from the one written.
    ''' </summary>
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(value As String)
            If (String.Equals(Me._ModifiedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_Creator", DbType:="Int")>
    Public Property Creator() As Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._Creator.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    <Column(Storage:="_CreatedDate", DbType:="NChar(10)")>
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(value As String)
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' IsForeignKey marks this side as the child: the BI_City column holds the ID of the city row,
    ''' and the city's AccountNumberCities is the matching collection the setter below keeps in
    ''' step.
    ''' </summary>
    <Association(Name:="BI_City_AccountNumberCity", Storage:="_BI_City1", ThisKey:="BI_City", OtherKey:="ID", IsForeignKey:=True)>
    Public Property BI_City1() As Global.DataAccessLayer.BI_City
        Get
            Return Me._BI_City1.Entity
        End Get
        Set(value As Global.DataAccessLayer.BI_City)
            Dim previousValue As Global.DataAccessLayer.BI_City = Me._BI_City1.Entity
            ' Runs when the city differs or when the reference was never loaded or assigned; the
            ' second case lets assigning Nothing to a fresh object still mark the reference as
            ' assigned and clear the key.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._BI_City1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' The reference is cleared before leaving the old city's collection, so if that
                ' collection calls back into this setter it finds nothing left to change and
                ' returns instead of recursing.
                If ((previousValue Is Nothing) = False) Then
                    Me._BI_City1.Entity = Nothing
                    previousValue.AccountNumberCities.Remove(Me)
                End If
                ' Example: moving from a city with ID 5 to one with ID 7 drops this row from the
                ' first city's AccountNumberCities, adds it to the second, and leaves _BI_City at
                ' 7.
                Me._BI_City1.Entity = value
                If ((value Is Nothing) = False) Then
                    value.AccountNumberCities.Add(Me)
                    ' The backing field is written directly because the BI_City setter would throw
                    ' now that the reference is assigned.
                    Me._BI_City = New Nullable(Of Integer)(value.ID)
                Else
                    ' With no city the key becomes an empty Nullable, which is stored as NULL.
                    Me._BI_City = New Nullable(Of Integer)()
                End If
                Me.SendPropertyChanged("BI_City1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raised before any field is written, which is when change tracking must still see the old
    ''' values; the handler check avoids raising to no listeners.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Builds new event args per call carrying the property name, and only when a handler is
    ''' attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Lookup table in the disjunction schema; its ID key is not generated by the database, so the
''' value set on ID is the one inserted.
''' </summary>
<Table(Name:="disjunction.MW_DisjunctionType")>
Public Class MW_DisjunctionType
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Short
    Private _Description As String
    ''' <summary>
    ''' Child rows whose MW_DisjunctionType column holds this row's ID.
    ''' </summary>
    Private _DisjunctionCores As EntitySet(Of DisjunctionCore)

    Public Sub New()
        MyBase.New()
        ' The callbacks run whenever an entity is added to or removed from the set, and they
        ' update the child's reference so both sides of the link agree.
        Me._DisjunctionCores = New EntitySet(Of DisjunctionCore)(AddressOf Me.attach_DisjunctionCores, AddressOf Me.detach_DisjunctionCores)
    End Sub

    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)>
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(value As Short)
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_Description", DbType:="NVarChar(250)")>
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(value As String)
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Association(Name:="MW_DisjunctionType_DisjunctionCore", Storage:="_DisjunctionCores", ThisKey:="ID", OtherKey:="MW_DisjunctionType")>
    Public Property DisjunctionCores() As EntitySet(Of DisjunctionCore)
        Get
            Return Me._DisjunctionCores
        End Get
        Set(value As EntitySet(Of DisjunctionCore))
            ' Assign copies the given items into the existing set instead of replacing the field,
            ' keeping the same EntitySet and its callbacks; the callbacks fire for items that
            ' enter or leave.
            Me._DisjunctionCores.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Marks this parent as changing, then points the added child at this row through its
    ''' MW_DisjunctionType1 reference.
    ''' </summary>
    Private Sub attach_DisjunctionCores(ByVal entity As DisjunctionCore)
        Me.SendPropertyChanging()
        entity.MW_DisjunctionType1 = Me
    End Sub

    ''' <summary>
    ''' Clears the removed child's reference, mirroring attach; nothing here deletes the child, it
    ''' is only unlinked.
    ''' </summary>
    Private Sub detach_DisjunctionCores(ByVal entity As DisjunctionCore)
        Me.SendPropertyChanging()
        entity.MW_DisjunctionType1 = Nothing
    End Sub
End Class

''' <summary>
''' Rows of dbo.AddressBookAgent, each with two optional parents: an address book type through a
''' SmallInt key and a member through a Decimal key, each mirrored by an EntityRef reference.
''' </summary>
<Table(Name:="dbo.AddressBookAgent")>
Public Class AddressBookAgent
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal
    Private _Description As String
    Private _MW_AddressBookType As Nullable(Of Short)
    Private _MemberCore As Nullable(Of Decimal)
    Private _Modifier As Nullable(Of Integer)
    Private _ModifiedDate As String
    Private _Creator As Nullable(Of Integer)
    Private _CreatedDate As String
    Private _MW_AddressBookType1 As EntityRef(Of Global.DataAccessLayer.MW_AddressBookType)
    Private _MemberCore1 As EntityRef(Of Global.DataAccessLayer.MemberCore)

    Public Sub New()
        MyBase.New()
        Me._MW_AddressBookType1 = CType(Nothing, EntityRef(Of Global.DataAccessLayer.MW_AddressBookType))
        Me._MemberCore1 = CType(Nothing, EntityRef(Of Global.DataAccessLayer.MemberCore))
    End Sub

    ''' <summary>
    ''' Decimal identity key; as with the other identity key, the generated value is copied back
    ''' into _ID after insert.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(value As Decimal)
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter does not check length, so a string longer than the column allows only fails when
    ''' the change is submitted.
    ''' </summary>
    <Column(Storage:="_Description", DbType:="NVarChar(4000)")>
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(value As String)
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_AddressBookType", DbType:="SmallInt")>
    Public Property MW_AddressBookType() As Nullable(Of Short)
        Get
            Return Me._MW_AddressBookType
        End Get
        Set(value As Nullable(Of Short))
            If (Me._MW_AddressBookType.Equals(value) = False) Then
                ' The type key is frozen here once MW_AddressBookType1 has been loaded or
                ' assigned, for the same reason as BI_City.
                If Me._MW_AddressBookType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_AddressBookType = value
                Me.SendPropertyChanged("MW_AddressBookType")
            End If
        End Set
    End Property

    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")>
    Public Property MemberCore() As Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._MemberCore.Equals(value) = False) Then
                ' Same guard for the member key against MemberCore1.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Column(Storage:="_Modifier", DbType:="Int")>
    Public Property Modifier() As Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(value As String)
            If (String.Equals(Me._ModifiedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_Creator", DbType:="Int")>
    Public Property Creator() As Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._Creator.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    <Column(Storage:="_CreatedDate", DbType:="NChar(10)")>
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(value As String)
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    <Association(Name:="MW_AddressBookType_AddressBookAgent", Storage:="_MW_AddressBookType1", ThisKey:="MW_AddressBookType", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_AddressBookType1() As Global.DataAccessLayer.MW_AddressBookType
        Get
            Return Me._MW_AddressBookType1.Entity
        End Get
        Set(value As Global.DataAccessLayer.MW_AddressBookType)
            Dim previousValue As Global.DataAccessLayer.MW_AddressBookType = Me._MW_AddressBookType1.Entity
            ' Both reference setters in this class follow the BI_City1 sequence: unlink from the
            ' old parent's AddressBookAgents, link into the new one, then copy its ID into the key
            ' field, here a Short.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MW_AddressBookType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    Me._MW_AddressBookType1.Entity = Nothing
                    previousValue.AddressBookAgents.Remove(Me)
                End If
                Me._MW_AddressBookType1.Entity = value
                If ((value Is Nothing) = False) Then
                    value.AddressBookAgents.Add(Me)
                    ' Example: a type with ID 3 leaves _MW_AddressBookType at 3; assigning Nothing
                    ' later empties it.
                    Me._MW_AddressBookType = New Nullable(Of Short)(value.ID)
                Else
                    Me._MW_AddressBookType = New Nullable(Of Short)()
                End If
                Me.SendPropertyChanged("MW_AddressBookType1")
            End If
        End Set
    End Property

    <Association(Name:="MemberCore_AddressBookAgent", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MemberCore1() As Global.DataAccessLayer.MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(value As Global.DataAccessLayer.MemberCore)
            Dim previousValue As Global.DataAccessLayer.MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.AddressBookAgents.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If ((value Is Nothing) = False) Then
                    value.AddressBookAgents.Add(Me)
                    ' Copies the member's Decimal ID straight into the backing field, bypassing
                    ' the MemberCore setter that would throw now the reference is assigned.
                    Me._MemberCore = New Nullable(Of Decimal)(value.ID)
                Else
                    Me._MemberCore = New Nullable(Of Decimal)()
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Each call creates args with the property name, so listeners can tell which property changed,
    ''' unlike the shared empty args used for PropertyChanging.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
