' Maps one row of the dbo.MemberCoreInMissionInfo table to an object for LINQ to SQL, with one
' property per column plus association properties that link the row to a parent MemberCoreMission,
' a parent MemberCore and a set of child MemberCoreInMissionDetail rows. Each column setter
' compares the new value with the stored one. Only when they differ does it raise PropertyChanging
' before the write and PropertyChanged after it, so a DataContext can track the edit. Each
' foreign-key column shares state with its reference property: assigning the reference writes the
' key, and once the reference is loaded or assigned the raw key can no longer be set directly. The
' constructor must create the EntitySet and EntityRef holders before any association property is
' touched.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.MemberCoreInMissionInfo")> _
Public Class MemberCoreInMissionInfo
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A single shared instance with an empty property name is reused for every PropertyChanging
    ''' event, so no object is allocated per change, but listeners cannot tell from it which
    ''' property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _MemberCoreMission As System.Nullable(Of Decimal)

    Private _MemberCore As System.Nullable(Of Decimal)

    Private _FromDate As String

    Private _EndDate As String

    Private _MissionComment As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _MissionCode As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Holds the child detail rows; the attach and detach callbacks passed in New keep each child's
    ''' back-reference pointing at this object.
    ''' </summary>
    Private _MemberCoreInMissionDetails As EntitySet(Of MemberCoreInMissionDetail)

    ''' <summary>
    ''' Deferred holder for the parent mission object; its ID must match the value in
    ''' _MemberCoreMission, which the association setters and key setters below enforce.
    ''' </summary>
    Private _MemberCoreMission1 As EntityRef(Of MemberCoreMission)

    Private _MemberCore1 As EntityRef(Of MemberCore)

    ''' <summary>
    ''' Server-generated identity key; AutoSync.OnInsert copies the value the database assigns back
    ''' into _ID after an insert, so a new object holds 0 until it is submitted.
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

    <Column(Storage:="_MemberCoreMission", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreMission() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreMission
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable Equals treats two Nothing values as equal, so assigning Nothing over
            ' Nothing raises no events.
            If (Me._MemberCoreMission.Equals(value) = False) Then
                ' Changing the raw key while the parent object is loaded or assigned would leave
                ' key and reference disagreeing, so it is refused with an exception; change the
                ' parent through MemberCoreMission1 instead.
                If Me._MemberCoreMission1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCoreMission = value
                Me.SendPropertyChanged("MemberCoreMission")
            End If
        End Set
    End Property

    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._MemberCore.Equals(value) = False) Then
                ' Same guard as MemberCoreMission: once MemberCore1 holds an object, the key
                ' follows that object and cannot be overwritten here.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Dates are stored as free text up to 50 characters; nothing here parses or validates them, so
    ''' any string, including Nothing, is accepted.
    ''' </summary>
    <Column(Storage:="_FromDate", DbType:="NVarChar(50)")> _
    Public Property FromDate() As String
        Get
            Return Me._FromDate
        End Get
        Set(ByVal value As String)
            ' String.Equals with two arguments is ordinal and null-safe, so Nothing compared with
            ' Nothing counts as unchanged and no events fire.
            If (String.Equals(Me._FromDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._FromDate = value
                Me.SendPropertyChanged("FromDate")
            End If
        End Set
    End Property

    <Column(Storage:="_EndDate", DbType:="NVarChar(50)")> _
    Public Property EndDate() As String
        Get
            Return Me._EndDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._EndDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._EndDate = value
                Me.SendPropertyChanged("EndDate")
            End If
        End Set
    End Property

    <Column(Storage:="_MissionComment", DbType:="NVarChar(2500)")> _
    Public Property MissionComment() As String
        Get
            Return Me._MissionComment
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._MissionComment, value) = False) Then
                Me.SendPropertyChanging()
                Me._MissionComment = value
                Me.SendPropertyChanged("MissionComment")
            End If
        End Set
    End Property

    <Column(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is fixed-width and the database pads shorter values with trailing spaces, so a
    ''' value read back may not String.Equals the one that was written.
    ''' </summary>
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
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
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

    <Column(Storage:="_MissionCode", DbType:="Decimal(36,0)")> _
    Public Property MissionCode() As System.Nullable(Of Decimal)
        Get
            Return Me._MissionCode
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._MissionCode.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MissionCode = value
                Me.SendPropertyChanged("MissionCode")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Links this row's ID to each detail's MemberCoreInMissionInfo column. The setter copies the
    ''' items into the existing set with Assign instead of replacing the field, so the callbacks
    ''' wired in New stay in place.
    ''' </summary>
    <Association(Name:="MemberCoreInMissionInfo_MemberCoreInMissionDetail", Storage:="_MemberCoreInMissionDetails", ThisKey:="ID", OtherKey:="MemberCoreInMissionInfo")> _
    Public Property MemberCoreInMissionDetails() As EntitySet(Of MemberCoreInMissionDetail)
        Get
            Return Me._MemberCoreInMissionDetails
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreInMissionDetail))
            Me._MemberCoreInMissionDetails.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCoreMission_MemberCoreInMissionInfo", Storage:="_MemberCoreMission1", ThisKey:="MemberCoreMission", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCoreMission1() As MemberCoreMission
        Get
            Return Me._MemberCoreMission1.Entity
        End Get
        Set(ByVal value As MemberCoreMission)
            ' The update runs when the object differs, or when the reference has never been loaded
            ' or assigned, so even assigning Nothing to a fresh object passes and marks the
            ' reference as assigned.
            Dim previousValue As MemberCoreMission = Me._MemberCoreMission1.Entity
            If (Object.Equals(previousValue, value) = False _
                        OrElse (Me._MemberCoreMission1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' The reference is cleared before removing this row from the old parent's
                ' collection. That removal re-enters this setter through the parent's detach
                ' callback, which then finds Nothing already set and returns without recursing.
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCoreMission1.Entity = Nothing
                    previousValue.MemberCoreInMissionInfos.Remove(Me)
                End If
                ' The new object is stored before being added to its collection, so when the
                ' parent's attach callback assigns this reference back, the setter sees the same
                ' object and does nothing.
                Me._MemberCoreMission1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreInMissionInfos.Add(Me)
                    ' The key field is written directly, skipping the MemberCoreMission property,
                    ' whose guard would throw now that the reference has a value; e.g. assigning a
                    ' mission whose ID is 7 leaves MemberCoreMission = 7, and assigning Nothing
                    ' leaves it Nothing.
                    Me._MemberCoreMission = value.ID
                Else
                    Me._MemberCoreMission = Nothing
                End If
                Me.SendPropertyChanged("MemberCoreMission1")
            End If
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreInMissionInfo", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            ' Same ordering as MemberCoreMission1: clear, detach from the old MemberCore, store
            ' the new object, attach, then copy its ID into _MemberCore.
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If (Object.Equals(previousValue, value) = False _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreInMissionInfos.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreInMissionInfos.Add(Me)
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

    ''' <summary>
    ''' The EntitySet receives the attach and detach handlers so that adding or removing a detail
    ''' keeps that detail's MemberCoreInMissionInfo1 in step.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._MemberCoreInMissionDetails = New EntitySet(Of MemberCoreInMissionDetail)(AddressOf Me.attach_MemberCoreInMissionDetails, AddressOf Me.detach_MemberCoreInMissionDetails)
        Me._MemberCoreMission1 = New EntityRef(Of MemberCoreMission)
        Me._MemberCore1 = New EntityRef(Of MemberCore)
    End Sub

    ''' <summary>
    ''' Raises the event only when a handler is attached; PropertyChangingEvent is the hidden
    ''' backing field Visual Basic creates for the event.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

    ''' <summary>
    ''' Runs when a detail is added to MemberCoreInMissionDetails; setting the detail's
    ''' back-reference makes the detail also take this row's ID as its key.
    ''' </summary>
    Private Sub attach_MemberCoreInMissionDetails(ByVal entity As MemberCoreInMissionDetail)
        Me.SendPropertyChanging()
        entity.MemberCoreInMissionInfo1 = Me
    End Sub

    ''' <summary>
    ''' Runs when a detail is removed from the set; clearing its back-reference detaches it from
    ''' this row on the detail's side as well.
    ''' </summary>
    Private Sub detach_MemberCoreInMissionDetails(ByVal entity As MemberCoreInMissionDetail)
        Me.SendPropertyChanging()
        entity.MemberCoreInMissionInfo1 = Nothing
    End Sub
End Class
