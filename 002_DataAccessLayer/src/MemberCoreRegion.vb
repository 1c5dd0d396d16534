' MemberCoreRegion maps rows of dbo.MemberCoreRegion for LINQ to SQL. It holds the scalar column
' values plus four EntityRef links to the MemberCoreRegionHistory, BI_EsRegion, MemberCoreLicense
' and MemberCore rows its key columns point at. Every setter raises PropertyChanging before a
' change and PropertyChanged after it, so a DataContext tracking the entity can capture the
' original values. The key setters refuse changes once the matching link is loaded or assigned.
' The link setters move this object between the parents' MemberCoreRegions collections and copy
' the parent's ID into the key column, so the key and the link stay in step.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.MemberCoreRegion")> _
Public Class MemberCoreRegion
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' Shared and reused for every PropertyChanging raise, so no arguments object is allocated per
    ''' change; the empty name means listeners are not told which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Decimal
    
    Private _MemberCore As Decimal
    
    Private _MemberCoreLicense As System.Nullable(Of Decimal)
    
    Private _BI_EsRegion As System.Nullable(Of Integer)
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _RegionFromDate As String
    
    Private _RegionEndDate As String
    
    Private _MemberCoreRegionHistory As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Each EntityRef holds the related entity itself, while the matching plain field above holds
    ''' only its key value; the two are kept consistent by the setters below.
    ''' </summary>
    Private _MemberCoreRegionHistory1 As EntityRef(Of MemberCoreRegionHistory)
    
    Private _BI_EsRegion1 As EntityRef(Of BI_EsRegion)
    
    Private _MemberCoreLicense1 As EntityRef(Of MemberCoreLicense)
    
    Private _MemberCore1 As EntityRef(Of MemberCore)
    
    ''' <summary>
    ''' The EntityRefs start empty, so HasLoadedOrAssignedValue is False and the key setters accept
    ''' new values until a link is loaded or assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._MemberCoreRegionHistory1 = New EntityRef(Of MemberCoreRegionHistory)()
        Me._BI_EsRegion1 = New EntityRef(Of BI_EsRegion)()
        Me._MemberCoreLicense1 = New EntityRef(Of MemberCoreLicense)()
        Me._MemberCore1 = New EntityRef(Of MemberCore)()
    End Sub
    
    ''' <summary>
    ''' Identity column: the database generates the value and AutoSync.OnInsert copies it back after
    ''' insert, so a new, unsubmitted object still holds 0.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' Comparing first means assigning the current value raises no events and leaves the
            ' entity unchanged for tracking.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0) NOT NULL")>  _
    Public Property MemberCore() As Decimal
        Get
            Return Me._MemberCore
        End Get
        Set
            If ((Me._MemberCore = value)  _
                        = false) Then
                ' Once MemberCore1 is loaded or assigned, the key can only change through
                ' MemberCore1; changing the raw key here would leave the link pointing at a
                ' different row, so it throws instead.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MemberCoreLicense", DbType:="Decimal(36,0)")>  _
    Public Property MemberCoreLicense() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreLicense
        End Get
        Set
            ' Nullable Equals treats two empty values as equal, so setting Nothing over Nothing is
            ' a no-op; a differing value is blocked, as with MemberCore, while MemberCoreLicense1
            ' holds a value.
            If (Me._MemberCoreLicense.Equals(value) = false) Then
                If Me._MemberCoreLicense1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MemberCoreLicense = value
                Me.SendPropertyChanged("MemberCoreLicense")
            End If
        End Set
    End Property
    
    <Column(Storage:="_BI_EsRegion", DbType:="Int")>  _
    Public Property BI_EsRegion() As System.Nullable(Of Integer)
        Get
            Return Me._BI_EsRegion
        End Get
        Set
            ' Same guard as MemberCoreLicense, tied to the BI_EsRegion1 link.
            If (Me._BI_EsRegion.Equals(value) = false) Then
                If Me._BI_EsRegion1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._BI_EsRegion = value
                Me.SendPropertyChanged("BI_EsRegion")
            End If
        End Set
    End Property
    
    <Column(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            ' Modifier and Creator have no association, so only the change check guards them.
            If (Me._Modifier.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NChar(10) is a fixed-width column, so the database pads shorter text with spaces and the
    ''' value read back can differ from the value set.
    ''' </summary>
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side, so a null old or new value
            ' compares without throwing.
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
            If (Me._Creator.Equals(value) = false) Then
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
    ''' The region date range is stored as free text; nothing here parses it or checks that the
    ''' start comes before the end.
    ''' </summary>
    <Column(Storage:="_RegionFromDate", DbType:="NVarChar(50)")>  _
    Public Property RegionFromDate() As String
        Get
            Return Me._RegionFromDate
        End Get
        Set
            If (String.Equals(Me._RegionFromDate, value) = false) Then
                Me.SendPropertyChanging
                Me._RegionFromDate = value
                Me.SendPropertyChanged("RegionFromDate")
            End If
        End Set
    End Property
    
    <Column(Storage:="_RegionEndDate", DbType:="NVarChar(50)")>  _
    Public Property RegionEndDate() As String
        Get
            Return Me._RegionEndDate
        End Get
        Set
            If (String.Equals(Me._RegionEndDate, value) = false) Then
                Me.SendPropertyChanging
                Me._RegionEndDate = value
                Me.SendPropertyChanged("RegionEndDate")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MemberCoreRegionHistory", DbType:="Decimal(36,0)")>  _
    Public Property MemberCoreRegionHistory() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreRegionHistory
        End Get
        Set
            If (Me._MemberCoreRegionHistory.Equals(value) = false) Then
                ' Same guard as the other key columns, tied to the MemberCoreRegionHistory1 link.
                If Me._MemberCoreRegionHistory1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MemberCoreRegionHistory = value
                Me.SendPropertyChanged("MemberCoreRegionHistory")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Foreign-key side of the link: this object's MemberCoreRegionHistory column matches the ID of
    ''' a MemberCoreRegionHistory row.
    ''' </summary>
    <Association(Name:="MemberCoreRegionHistory_MemberCoreRegion", Storage:="_MemberCoreRegionHistory1", ThisKey:="MemberCoreRegionHistory", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCoreRegionHistory1() As MemberCoreRegionHistory
        Get
            Return Me._MemberCoreRegionHistory1.Entity
        End Get
        Set
            Dim previousValue As MemberCoreRegionHistory = Me._MemberCoreRegionHistory1.Entity
            ' The OrElse lets the first assignment go through even when it equals the current
            ' empty value, so assigning Nothing still marks the link as assigned.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCoreRegionHistory1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' Entity is cleared before Remove. Remove runs the parent's detach callback,
                    ' which sets this property to Nothing again; that nested call finds nothing
                    ' changed and returns instead of recursing.
                    Me._MemberCoreRegionHistory1.Entity = Nothing
                    previousValue.MemberCoreRegions.Remove(Me)
                End If
                Me._MemberCoreRegionHistory1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' Entity is set before Add for the same reason: the parent's attach callback
                    ' assigns this property, finds the same value and returns.
                    value.MemberCoreRegions.Add(Me)
                    ' The key is copied from the parent. If the parent has not been inserted yet,
                    ' its ID is still 0 at this point.
                    Me._MemberCoreRegionHistory = value.ID
                Else
                    Me._MemberCoreRegionHistory = Nothing
                End If
                Me.SendPropertyChanged("MemberCoreRegionHistory1")
            End If
        End Set
    End Property
    
    <Association(Name:="BI_EsRegion_MemberCoreRegion", Storage:="_BI_EsRegion1", ThisKey:="BI_EsRegion", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_EsRegion1() As BI_EsRegion
        Get
            Return Me._BI_EsRegion1.Entity
        End Get
        Set
            ' Same pattern as MemberCoreRegionHistory1, keeping BI_EsRegion and the region's
            ' MemberCoreRegions collection in step.
            Dim previousValue As BI_EsRegion = Me._BI_EsRegion1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_EsRegion1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_EsRegion1.Entity = Nothing
                    previousValue.MemberCoreRegions.Remove(Me)
                End If
                Me._BI_EsRegion1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreRegions.Add(Me)
                    Me._BI_EsRegion = value.ID
                Else
                    Me._BI_EsRegion = Nothing
                End If
                Me.SendPropertyChanged("BI_EsRegion1")
            End If
        End Set
    End Property
    
    <Association(Name:="MemberCoreLicense_MemberCoreRegion", Storage:="_MemberCoreLicense1", ThisKey:="MemberCoreLicense", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCoreLicense1() As MemberCoreLicense
        Get
            Return Me._MemberCoreLicense1.Entity
        End Get
        Set
            ' Same pattern, keeping MemberCoreLicense and the license's MemberCoreRegions
            ' collection in step.
            Dim previousValue As MemberCoreLicense = Me._MemberCoreLicense1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCoreLicense1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCoreLicense1.Entity = Nothing
                    previousValue.MemberCoreRegions.Remove(Me)
                End If
                Me._MemberCoreLicense1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreRegions.Add(Me)
                    Me._MemberCoreLicense = value.ID
                Else
                    Me._MemberCoreLicense = Nothing
                End If
                Me.SendPropertyChanged("MemberCoreLicense1")
            End If
        End Set
    End Property
    
    <Association(Name:="MemberCore_MemberCoreRegion", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set
            ' Same pattern for the required MemberCore link.
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreRegions.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreRegions.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    ' _MemberCore is a non-nullable Decimal, so clearing the link stores 0 rather
                    ' than a null key.
                    Me._MemberCore = Nothing
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Overridable so a subclass can add work around the change notification; the check skips
    ''' raising the event when nothing has subscribed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Unlike the changing event, each raise creates new arguments carrying the property name, so
    ''' listeners know which property changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
