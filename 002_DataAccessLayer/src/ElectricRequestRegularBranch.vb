' Maps one row of dbo.ElectricRequestRegularBranch for LINQ to SQL. The row holds four text
' columns Ampertakphaz25 through Amperthreephaz32, two integer totals SumCount and SumWat, and two
' optional parent links, one to an ElectricRequest and one to a BI_RequestUsage. Column setters
' raise PropertyChanging and PropertyChanged only when a value really changes, which is how a
' DataContext learns of edits. Each parent link has a scalar key and an entity reference. The
' reference setters move this row between the parents' ElectricRequestRegularBranches collections
' and copy the parent's ID into the key, while the key setters throw once the matching reference
' holds a value.
Imports Persia
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.ElectricRequestRegularBranch")> _
Public Class ElectricRequestRegularBranch
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A single shared args instance with an empty name is reused for every PropertyChanging raise
    ''' in this class, so listeners learn that something will change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _ElectricRequest As System.Nullable(Of Decimal)

    Private _BI_RequestUsage As System.Nullable(Of Integer)

    Private _Ampertakphaz25 As String

    Private _Ampertakphaz32 As String

    Private _Amperthreephaz25 As String

    Private _Amperthreephaz32 As String

    Private _SumCount As System.Nullable(Of Integer)

    Private _SumWat As System.Nullable(Of Integer)

    ''' <summary>
    ''' This reference and _ElectricRequest1 are independent, one per parent; each is paired by its
    ''' association attribute with its own key field.
    ''' </summary>
    Private _BI_RequestUsage1 As EntityRef(Of BI_RequestUsage)

    Private _ElectricRequest1 As EntityRef(Of ElectricRequest)

    Public Sub New()
        MyBase.New()
        ' Both references start neither loaded nor assigned, so both raw keys stay writable until
        ' their reference is first used.
        Me._BI_RequestUsage1 = New EntityRef(Of BI_RequestUsage)()
        Me._ElectricRequest1 = New EntityRef(Of ElectricRequest)()
    End Sub

    ''' <summary>
    ''' IDENTITY with IsDbGenerated means the database assigns ID on insert, and AutoSync.OnInsert
    ''' copies that value back into _ID after the insert; until then a new object's ID stays 0.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Decimal equality is by value, so 7 and 7.00 count as the same key and assigning one
            ' over the other raises nothing.
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_ElectricRequest", DbType:="Decimal(36,0)")> _
    Public Property ElectricRequest() As System.Nullable(Of Decimal)
        Get
            Return Me._ElectricRequest
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._ElectricRequest.Equals(value) = False) Then
                ' Once ElectricRequest1 is loaded or assigned, the raw key could only drift from
                ' the reference, so changing it throws; go through ElectricRequest1.
                If Me._ElectricRequest1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._ElectricRequest = value
                Me.SendPropertyChanged("ElectricRequest")
            End If
        End Set
    End Property

    <Column(Storage:="_BI_RequestUsage", DbType:="Int")> _
    Public Property BI_RequestUsage() As System.Nullable(Of Integer)
        Get
            Return Me._BI_RequestUsage
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BI_RequestUsage.Equals(value) = False) Then
                ' The same guard applies to the usage link: once BI_RequestUsage1 holds a value,
                ' this Integer key can change only through that reference.
                If Me._BI_RequestUsage1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BI_RequestUsage = value
                Me.SendPropertyChanged("BI_RequestUsage")
            End If
        End Set
    End Property

    ''' <summary>
    ''' These four columns hold text rather than numbers, so this class does no numeric check, and
    ''' String.Equals treats Nothing and "" as different values.
    ''' </summary>
    <Column(Storage:="_Ampertakphaz25", DbType:="NVarChar(250)")> _
    Public Property Ampertakphaz25() As String
        Get
            Return Me._Ampertakphaz25
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Ampertakphaz25, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ampertakphaz25 = value
                Me.SendPropertyChanged("Ampertakphaz25")
            End If
        End Set
    End Property

    <Column(Storage:="_Ampertakphaz32", DbType:="NVarChar(250)")> _
    Public Property Ampertakphaz32() As String
        Get
            Return Me._Ampertakphaz32
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Ampertakphaz32, value) = False) Then
                Me.SendPropertyChanging()
                Me._Ampertakphaz32 = value
                Me.SendPropertyChanged("Ampertakphaz32")
            End If
        End Set
    End Property

    <Column(Storage:="_Amperthreephaz25", DbType:="NVarChar(250)")> _
    Public Property Amperthreephaz25() As String
        Get
            Return Me._Amperthreephaz25
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Amperthreephaz25, value) = False) Then
                Me.SendPropertyChanging()
                Me._Amperthreephaz25 = value
                Me.SendPropertyChanged("Amperthreephaz25")
            End If
        End Set
    End Property

    <Column(Storage:="_Amperthreephaz32", DbType:="NVarChar(250)")> _
    Public Property Amperthreephaz32() As String
        Get
            Return Me._Amperthreephaz32
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Amperthreephaz32, value) = False) Then
                Me.SendPropertyChanging()
                Me._Amperthreephaz32 = value
                Me.SendPropertyChanged("Amperthreephaz32")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing in this class derives SumCount or SumWat from other columns; they hold whatever the
    ''' caller stores.
    ''' </summary>
    <Column(Storage:="_SumCount", DbType:="Int")> _
    Public Property SumCount() As System.Nullable(Of Integer)
        Get
            Return Me._SumCount
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' With _SumCount at 3, assigning 3 does nothing, while assigning Nothing counts as a
            ' change and raises both events.
            If (Me._SumCount.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._SumCount = value
                Me.SendPropertyChanged("SumCount")
            End If
        End Set
    End Property

    <Column(Storage:="_SumWat", DbType:="Int")> _
    Public Property SumWat() As System.Nullable(Of Integer)
        Get
            Return Me._SumWat
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._SumWat.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._SumWat = value
                Me.SendPropertyChanged("SumWat")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This association ties the BI_RequestUsage column to the usage's ID, with this row as the
    ''' child side holding the key.
    ''' </summary>
    <Association(Name:="BI_RequestUsage_ElectricRequestRegularBranch", Storage:="_BI_RequestUsage1", ThisKey:="BI_RequestUsage", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_RequestUsage1() As BI_RequestUsage
        Get
            Return Me._BI_RequestUsage1.Entity
        End Get
        Set(ByVal value As BI_RequestUsage)
            Dim previousValue As BI_RequestUsage = Me._BI_RequestUsage1.Entity
            ' The body runs when the usage differs or the reference was never loaded or assigned,
            ' so assigning Nothing to a new object still marks the link as set.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_RequestUsage1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before this row leaves the old usage's collection,
                    ' so that collection update does not find this row still pointing at the old
                    ' usage.
                    Me._BI_RequestUsage1.Entity = Nothing
                    previousValue.ElectricRequestRegularBranches.Remove(Me)
                End If
                Me._BI_RequestUsage1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' Joining the new usage's collection and copying its ID keeps the key and the
                    ' reference in step. The field is written directly, so the BI_RequestUsage
                    ' setter's guard and events are skipped and only BI_RequestUsage1 is reported
                    ' as changed.
                    value.ElectricRequestRegularBranches.Add(Me)
                    Me._BI_RequestUsage = value.ID
                Else
                    ' Assigning Nothing detaches the row: the key becomes Nothing while the
                    ' reference stays marked as assigned, so later writes to BI_RequestUsage still
                    ' throw.
                    Me._BI_RequestUsage = Nothing
                End If
                Me.SendPropertyChanged("BI_RequestUsage1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The request link follows the same pattern as the usage link, joining the local
    ''' ElectricRequest column to the request's ID.
    ''' </summary>
    <Association(Name:="ElectricRequest_ElectricRequestRegularBranch", Storage:="_ElectricRequest1", ThisKey:="ElectricRequest", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property ElectricRequest1() As ElectricRequest
        Get
            Return Me._ElectricRequest1.Entity
        End Get
        Set(ByVal value As ElectricRequest)
            Dim previousValue As ElectricRequest = Me._ElectricRequest1.Entity
            ' The body is skipped only when the same request is already loaded or assigned; any
            ' other assignment re-links the row and updates the key.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._ElectricRequest1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._ElectricRequest1.Entity = Nothing
                    ' The old request's collection loses this row before the new one gains it, so
                    ' the row is never listed under two requests at once.
                    previousValue.ElectricRequestRegularBranches.Remove(Me)
                End If
                Me._ElectricRequest1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ElectricRequestRegularBranches.Add(Me)
                    ' The request's ID is copied into the raw key without the ElectricRequest
                    ' setter, avoiding its guard, which would throw now that the reference holds a
                    ' value.
                    Me._ElectricRequest = value.ID
                Else
                    Me._ElectricRequest = Nothing
                End If
                Me.SendPropertyChanged("ElectricRequest1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raised before any field is written so a tracker can record the original values; it is
    ''' skipped when no handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Raised after the write with the property's name, so a listener can read the new value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
