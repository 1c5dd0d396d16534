' Maps one row of dbo.ElectricRequestDiamonBranch for LINQ to SQL: an identity key, two text
' columns and two nullable foreign keys, one to an ElectricRequest and one to a BI_RequestUsage.
' Each foreign key is exposed twice, as a raw column property and as an association property, and
' the two stay linked through shared fields. The association setter writes the key field and keeps
' the parent's ElectricRequestDiamonBranches collection in step. The raw setter refuses to run
' once its association is loaded or assigned. Every setter raises PropertyChanging before and
' PropertyChanged after storing, with optional partial hooks around them, and does nothing when
' the value is unchanged.
Imports System.Data.Linq.Mapping
<Table(Name:="dbo.ElectricRequestDiamonBranch")> _
Partial Public Class ElectricRequestDiamonBranch
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Reused for every changing notification; its empty name means no particular property is
    ''' reported.
    ''' </summary>
    Private Shared emptyChangingEventArgs As  _
        System.ComponentModel.PropertyChangingEventArgs = _
        New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    ''' <summary>
    ''' Raw key of the parent ElectricRequest, kept in step with _ElectricRequest1 by the
    ''' ElectricRequest1 setter.
    ''' </summary>
    Private _ElectricRequest As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Raw key of the related BI_RequestUsage, stored as a nullable Integer, unlike the Decimal key
    ''' to ElectricRequest.
    ''' </summary>
    Private _BI_RequestUsage As System.Nullable(Of Integer)

    Private _PowerWat As String

    Private _CounterWat As String

    ''' <summary>
    ''' Reference to the BI_RequestUsage whose ID matches _BI_RequestUsage, as declared on the
    ''' BI_RequestUsage1 association.
    ''' </summary>
    Private _BI_RequestUsage1 As  _
        System.Data.Linq.EntityRef(Of BI_RequestUsage)

    Private _ElectricRequest1 As  _
        System.Data.Linq.EntityRef(Of ElectricRequest)

#Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(ByVal action As  _
            System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
    Partial Private Sub OnIDChanging(ByVal value As Decimal)
    End Sub
    Partial Private Sub OnIDChanged()
    End Sub
    Partial Private Sub OnElectricRequestChanging(ByVal value As  _
            System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnElectricRequestChanged()
    End Sub
    Partial Private Sub OnBI_RequestUsageChanging(ByVal value As  _
            System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnBI_RequestUsageChanged()
    End Sub
    Partial Private Sub OnPowerWatChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnPowerWatChanged()
    End Sub
    Partial Private Sub OnCounterWatChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnCounterWatChanged()
    End Sub
#End Region

    Public Sub New()
        MyBase.New()
        ' Both references start empty, neither loaded nor assigned, so both raw keys may be set
        ' freely until an association is touched.
        Me._BI_RequestUsage1 = _
            CType(Nothing, System.Data.Linq.EntityRef(Of BI_RequestUsage))
        Me._ElectricRequest1 = _
            CType(Nothing, System.Data.Linq.EntityRef(Of ElectricRequest))
        OnCreated()
    End Sub

    ''' <summary>
    ''' Primary key filled by the database identity on insert and read back into _ID afterwards.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:= _
            "Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, _
            IsDbGenerated:=true)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Assigning the current value is ignored, so no notifications fire and no hooks are
            ' called.
            If ((Me._ID = value) _
                        = false) Then
                Me.OnIDChanging(value)
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
                Me.OnIDChanged
            End If
        End Set
    End Property

    <Column(Storage:="_ElectricRequest", DbType:="Decimal(36,0)")> _
    Public Property ElectricRequest() As System.Nullable(Of Decimal)
        Get
            Return Me._ElectricRequest
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Comparing through Nullable Equals makes Nothing equal to Nothing, so repeating a
            ' cleared key is a no-op, while Nothing against any number is a change.
            If (Me._ElectricRequest.Equals(value) = false) Then
                ' Guards against a key that contradicts an already loaded or assigned
                ' ElectricRequest1; changes then have to go through the association property.
                If Me._ElectricRequest1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.OnElectricRequestChanging(value)
                ' The changing notification precedes the store, so a listener sees the object
                ' while it still holds the old value.
                Me.SendPropertyChanging
                Me._ElectricRequest = value
                Me.SendPropertyChanged("ElectricRequest")
                Me.OnElectricRequestChanged
            End If
        End Set
    End Property

    <Column(Storage:="_BI_RequestUsage", DbType:="Int")> _
    Public Property BI_RequestUsage() As System.Nullable(Of Integer)
        Get
            Return Me._BI_RequestUsage
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BI_RequestUsage.Equals(value) = false) Then
                ' Same guard for the BI_RequestUsage key: once BI_RequestUsage1 is loaded or
                ' assigned, writing the number here throws
                ' ForeignKeyReferenceAlreadyHasValueException.
                If Me._BI_RequestUsage1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.OnBI_RequestUsageChanging(value)
                Me.SendPropertyChanging
                Me._BI_RequestUsage = value
                Me.SendPropertyChanged("BI_RequestUsage")
                Me.OnBI_RequestUsageChanged
            End If
        End Set
    End Property

    <Column(Storage:="_PowerWat", DbType:="NVarChar(250)")> _
    Public Property PowerWat() As String
        Get
            Return Me._PowerWat
        End Get
        Set(ByVal value As String)
            ' String.Equals works with Nothing on either side, so clearing the text or setting it
            ' for the first time counts as a change.
            If (String.Equals(Me._PowerWat, value) = false) Then
                Me.OnPowerWatChanging(value)
                Me.SendPropertyChanging
                Me._PowerWat = value
                Me.SendPropertyChanged("PowerWat")
                Me.OnPowerWatChanged
            End If
        End Set
    End Property

    <Column(Storage:="_CounterWat", DbType:="NVarChar(250)")> _
    Public Property CounterWat() As String
        Get
            Return Me._CounterWat
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._CounterWat, value) = false) Then
                Me.OnCounterWatChanging(value)
                Me.SendPropertyChanging
                Me._CounterWat = value
                Me.SendPropertyChanged("CounterWat")
                Me.OnCounterWatChanged
            End If
        End Set
    End Property

    <Association(Name:="BI_RequestUsage_ElectricRequestDiamonBranch", Storage:="_BI_RequestUsage1", ThisKey:="BI_RequestUsage", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property BI_RequestUsage1() As BI_RequestUsage
        Get
            Return Me._BI_RequestUsage1.Entity
        End Get
        Set(ByVal value As BI_RequestUsage)
            Dim previousValue As BI_RequestUsage = Me._BI_RequestUsage1.Entity
            ' Runs when the entity differs, or when it is the same but the reference has never
            ' been loaded or assigned, which lets assigning Nothing mark the association as
            ' assigned.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_RequestUsage1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_RequestUsage1.Entity = Nothing
                    ' Clears the reference first, then takes this row out of the old
                    ' BI_RequestUsage's collection, so the old parent no longer lists it.
                    previousValue.ElectricRequestDiamonBranches.Remove(Me)
                End If
                Me._BI_RequestUsage1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ElectricRequestDiamonBranches.Add(Me)
                    ' Copies the parent's ID into the key field directly, bypassing the
                    ' BI_RequestUsage setter, which would now throw. For example, assigning a
                    ' BI_RequestUsage with ID 7 leaves BI_RequestUsage equal to 7 and puts this
                    ' row in that parent's ElectricRequestDiamonBranches.
                    Me._BI_RequestUsage = value.ID
                Else
                    ' A Nothing parent clears the key, so the row no longer points at any
                    ' BI_RequestUsage.
                    Me._BI_RequestUsage = CType(Nothing,System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("BI_RequestUsage1")
            End If
        End Set
    End Property

    <Association(Name:="ElectricRequest_ElectricRequestDiamonBranch", Storage:="_ElectricRequest1", ThisKey:="ElectricRequest", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property ElectricRequest1() As ElectricRequest
        Get
            Return Me._ElectricRequest1.Entity
        End Get
        Set(ByVal value As ElectricRequest)
            ' Captured before any change so the old parent's collection can be updated after the
            ' reference is cleared.
            Dim previousValue As ElectricRequest = Me._ElectricRequest1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._ElectricRequest1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._ElectricRequest1.Entity = Nothing
                    previousValue.ElectricRequestDiamonBranches.Remove(Me)
                End If
                Me._ElectricRequest1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ElectricRequestDiamonBranches.Add(Me)
                    Me._ElectricRequest = value.ID
                Else
                    ' Clearing the association also clears the raw key, so both read Nothing
                    ' afterwards.
                    Me._ElectricRequest = CType(Nothing,System.Nullable(Of Decimal))
                End If
                ' Only the association name is reported; no separate notification is raised for
                ' ElectricRequest even though its field changed here.
                Me.SendPropertyChanged("ElectricRequest1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler _
        Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler _
        Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' The delegate field behind the event is Nothing when there are no subscribers, and then
        ' no argument object is created.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
