' Maps one row of dbo.ElectricRequestUnit for LINQ to SQL. The row holds a unit count, a Metraj
' value, a comment, and optional links to an ElectricRequest and a BI_RequestUsage. Column setters
' raise PropertyChanging before and PropertyChanged after a real change, giving a DataContext what
' it needs to track edits. Each link is stored twice, as a raw key and as an entity reference. The
' reference setters keep the key and the parents' ElectricRequestUnits collections consistent,
' while the raw key setters throw once the matching reference is loaded or assigned.
Imports Persia
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.ElectricRequestUnit")> _
Public Class ElectricRequestUnit
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' The empty-named args are created once and shared by every instance, so a PropertyChanging
    ''' raise does not say which property changes.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _ElectricRequest As System.Nullable(Of Decimal)

    Private _BI_RequestUsage As System.Nullable(Of Integer)

    Private _UnitCount As System.Nullable(Of Short)

    Private _Metraj As System.Nullable(Of Double)

    Private _UnitComment As String

    Private _BI_RequestUsage1 As EntityRef(Of BI_RequestUsage)

    Private _ElectricRequest1 As EntityRef(Of ElectricRequest)

    ''' <summary>
    ''' Both references start neither loaded nor assigned; until one is used, its raw key can be
    ''' written directly.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._BI_RequestUsage1 = New EntityRef(Of BI_RequestUsage)()
        Me._ElectricRequest1 = New EntityRef(Of ElectricRequest)()
    End Sub

    ''' <summary>
    ''' The database generates ID on insert and AutoSync.OnInsert writes it back into _ID, so a new
    ''' object reads 0 until it is inserted.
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

    <Column(Storage:="_ElectricRequest", DbType:="Decimal(36,0)")> _
    Public Property ElectricRequest() As System.Nullable(Of Decimal)
        Get
            Return Me._ElectricRequest
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._ElectricRequest.Equals(value) = False) Then
                ' A change to the raw key is refused while ElectricRequest1 holds a value, because
                ' the key and the reference would then name different requests.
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
                ' The usage key is guarded the same way against BI_RequestUsage1.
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
    ''' The Short type keeps UnitCount within -32768 to 32767, matching the SmallInt column's range.
    ''' </summary>
    <Column(Storage:="_UnitCount", DbType:="SmallInt")> _
    Public Property UnitCount() As System.Nullable(Of Short)
        Get
            Return Me._UnitCount
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._UnitCount.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._UnitCount = value
                Me.SendPropertyChanged("UnitCount")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Double equality counts NaN equal to NaN, so reassigning NaN raises nothing, while 0.1 + 0.2
    ''' differs from 0.3 and is treated as a change.
    ''' </summary>
    <Column(Storage:="_Metraj", DbType:="Float")> _
    Public Property Metraj() As System.Nullable(Of Double)
        Get
            Return Me._Metraj
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._Metraj.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Metraj = value
                Me.SendPropertyChanged("Metraj")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The comment column allows up to 2500 characters, but the setter checks no length;
    ''' String.Equals still treats Nothing and "" as different.
    ''' </summary>
    <Column(Storage:="_UnitComment", DbType:="NVarChar(2500)")> _
    Public Property UnitComment() As String
        Get
            Return Me._UnitComment
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UnitComment, value) = False) Then
                Me.SendPropertyChanging()
                Me._UnitComment = value
                Me.SendPropertyChanged("UnitComment")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Links the BI_RequestUsage column to the usage's ID, with this unit as the child side holding
    ''' the key.
    ''' </summary>
    <Association(Name:="BI_RequestUsage_ElectricRequestUnit", Storage:="_BI_RequestUsage1", ThisKey:="BI_RequestUsage", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_RequestUsage1() As BI_RequestUsage
        Get
            Return Me._BI_RequestUsage1.Entity
        End Get
        Set(ByVal value As BI_RequestUsage)
            Dim previousValue As BI_RequestUsage = Me._BI_RequestUsage1.Entity
            ' The body also runs for an unloaded, unassigned reference, so assigning Nothing to a
            ' new unit marks the link as set and leaves the key Nothing.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_RequestUsage1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' Clearing the reference first means the old usage's collection is updated
                    ' while this unit no longer points back at it.
                    Me._BI_RequestUsage1.Entity = Nothing
                    previousValue.ElectricRequestUnits.Remove(Me)
                End If
                Me._BI_RequestUsage1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' The unit joins the new usage's collection and takes its ID; the field is
                    ' written directly, so the BI_RequestUsage setter's guard, which would now
                    ' throw, is bypassed.
                    value.ElectricRequestUnits.Add(Me)
                    Me._BI_RequestUsage = value.ID
                Else
                    Me._BI_RequestUsage = Nothing
                End If
                Me.SendPropertyChanged("BI_RequestUsage1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same pattern for the request link: the local ElectricRequest column matches the request's
    ''' ID.
    ''' </summary>
    <Association(Name:="ElectricRequest_ElectricRequestUnit", Storage:="_ElectricRequest1", ThisKey:="ElectricRequest", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property ElectricRequest1() As ElectricRequest
        Get
            Return Me._ElectricRequest1.Entity
        End Get
        Set(ByVal value As ElectricRequest)
            Dim previousValue As ElectricRequest = Me._ElectricRequest1.Entity
            ' The body is skipped only for the same request that is already loaded or assigned;
            ' any other value re-links the unit.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._ElectricRequest1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._ElectricRequest1.Entity = Nothing
                    previousValue.ElectricRequestUnits.Remove(Me)
                End If
                Me._ElectricRequest1.Entity = value
                ' Adding to the new request's collection and copying its ID keeps both sides and
                ' the key in agreement; for example, a request with ID 15 leaves ElectricRequest =
                ' 15.
                If (Not (value) Is Nothing) Then
                    value.ElectricRequestUnits.Add(Me)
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
    ''' Raised before each field write so a tracker can keep the original state; skipped when no
    ''' handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Raised after the write, named after the property that changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
