' Maps one row of dbo.MemberCoreMission to a LINQ to SQL entity. It sits between a parent
' MemberCore and a set of child MemberCoreInMissionInfo rows. Column setters raise
' PropertyChanging and PropertyChanged only around a real change, which drives update tracking.
' The MemberCore1 reference setter keeps the MemberCore key and the parent's MemberCoreMissions
' collection consistent. The MemberCoreInMissionInfos set calls back into this class on every add
' or remove, so each child's own parent reference is set or cleared to match.
Option Strict On
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.MemberCoreMission")> _
Public Class MemberCoreMission
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One reused empty-name argument object; PropertyChanging therefore never says which property
    ''' changes.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _MemberCore As System.Nullable(Of Decimal)

    Private _MissionInMonth As System.Nullable(Of Integer)

    Private _LastMonthDate As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _Description As String

    ''' <summary>
    ''' Children whose MemberCoreMission column equals this row's ID; the set is built in the
    ''' constructor with the attach and detach callbacks below.
    ''' </summary>
    Private _MemberCoreInMissionInfos As EntitySet(Of MemberCoreInMissionInfo)

    ''' <summary>
    ''' Parent reference whose loaded-or-assigned state locks the MemberCore key against direct
    ''' edits.
    ''' </summary>
    Private _MemberCore1 As EntityRef(Of MemberCore)

    Public Sub New()
        MyBase.New()
        ' Passing attach and detach here is what makes Add and Remove on the set update each
        ' child's back-reference.
        Me._MemberCoreInMissionInfos = New EntitySet(Of MemberCoreInMissionInfo)(AddressOf Me.attach_MemberCoreInMissionInfos, AddressOf Me.detach_MemberCoreInMissionInfos)
        Me._MemberCore1 = New EntityRef(Of MemberCore)()
    End Sub

    ''' <summary>
    ''' Identity column filled by the database; after insert AutoSync writes the new value into _ID,
    ''' and until then a new object holds 0.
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

    ''' <summary>
    ''' Whole-number key, Decimal(36,0), compared with MemberCore's ID by the MemberCore1
    ''' association.
    ''' </summary>
    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._MemberCore.Equals(value) = False) Then
                ' A key change is refused once MemberCore1 is loaded or assigned, because the
                ' reference would then name a different parent than the key.
                If (Me._MemberCore1.HasLoadedOrAssignedValue = True) Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                ' Notification before the write lets a tracking data context keep the original
                ' value.
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Column(Storage:="_MissionInMonth", DbType:="Int")> _
    Public Property MissionInMonth() As System.Nullable(Of Integer)
        Get
            Return Me._MissionInMonth
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable comparison: Nothing against Nothing is equal, while Nothing against 0 is a
            ' change.
            If (Me._MissionInMonth.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MissionInMonth = value
                Me.SendPropertyChanged("MissionInMonth")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored as free text up to 50 characters, so nothing here checks that the value is a date.
    ''' </summary>
    <Column(Storage:="_LastMonthDate", DbType:="NVarChar(50)")> _
    Public Property LastMonthDate() As String
        Get
            Return Me._LastMonthDate
        End Get
        Set(ByVal value As String)
            ' Nothing and an empty string compare unequal here, so either replacing the other is
            ' tracked as a change.
            If (String.Equals(Me._LastMonthDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._LastMonthDate = value
                Me.SendPropertyChanged("LastMonthDate")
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
    ''' NChar(10) pads shorter strings with spaces on storage, so a read-back value may differ from
    ''' the one written.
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

    ''' <summary>
    ''' NVarChar(500): text longer than 500 characters cannot be stored in this column.
    ''' </summary>
    <Column(Storage:="_Description", DbType:="NVarChar(500)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    ''' <summary>
    ''' One-to-many with no IsForeignKey: the key lives on each MemberCoreInMissionInfo row, matched
    ''' to this ID.
    ''' </summary>
    <Association(Name:="MemberCoreMission_MemberCoreInMissionInfo", Storage:="_MemberCoreInMissionInfos", ThisKey:="ID", OtherKey:="MemberCoreMission")> _
    Public Property MemberCoreInMissionInfos() As EntitySet(Of MemberCoreInMissionInfo)
        Get
            Return Me._MemberCoreInMissionInfos
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreInMissionInfo))
            ' Assign replaces the contents of the existing set rather than the set object, so the
            ' attach and detach callbacks stay wired and run for the items that change.
            Me._MemberCoreInMissionInfos.Assign(value)
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreMission", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            ' Also runs for an equal value if the reference was never loaded or assigned, so a
            ' first assignment of Nothing still marks it assigned and clears the key.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    ' Emptying the reference before Remove means a call back into this setter with
                    ' Nothing compares equal and stops.
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreMissions.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If ((value Is Nothing) = False) Then
                    ' Joining the new parent's MemberCoreMissions and then taking its ID keeps
                    ' both sides and the key in agreement.
                    value.MemberCoreMissions.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    ' No parent means a null MemberCore key on the next submit.
                    Me._MemberCore = CType(Nothing, Decimal?)
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Shared by every setter and by the attach and detach callbacks, so an override here affects
    ''' all change notification for this class.
    ''' </summary>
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
    ''' Called when a child is added to MemberCoreInMissionInfos; this row raises PropertyChanging
    ''' because its child set is changing.
    ''' </summary>
    Private Sub attach_MemberCoreInMissionInfos(ByVal entity As MemberCoreInMissionInfo)
        Me.SendPropertyChanging()
        ' Hands the link to the child's own MemberCoreMission1 property, so the child side records
        ' this mission as its parent.
        entity.MemberCoreMission1 = Me
    End Sub

    ''' <summary>
    ''' Called when a child is removed from the set; this row is flagged as changing first, as in
    ''' attach.
    ''' </summary>
    Private Sub detach_MemberCoreInMissionInfos(ByVal entity As MemberCoreInMissionInfo)
        Me.SendPropertyChanging()
        ' Setting the child's reference to Nothing is how the child side drops this mission as its
        ' parent.
        entity.MemberCoreMission1 = Nothing
    End Sub

End Class
