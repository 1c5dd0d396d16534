' Maps one row of dbo.MemberCoreMassageSetting, a record that ties a MemberCoreMassage to a
' SettingUser, for LINQ to SQL tracking. Plain columns follow a compare, notify, store, notify
' pattern so that only real changes reach the data context. The two foreign keys each have a raw
' key property and an object reference. Each reference setter moves the row between parent
' collections and rewrites its key. A key cannot be set by value once its reference is loaded or
' assigned, so a maintainer changing a link should normally assign MemberCoreMassage1 or
' SettingUser1 rather than the raw IDs.
Option Strict On
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.MemberCoreMassageSetting")> _
Public Class MemberCoreMassageSetting
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Shared across all instances; PropertyChanging is always raised with an empty name, so
    ''' handlers cannot tell which property is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _MemberCoreMassage As System.Nullable(Of Decimal)

    Private _SettingUser As System.Nullable(Of Decimal)

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    ''' <summary>
    ''' Parent reference for the MemberCoreMassage key; its loaded-or-assigned state decides whether
    ''' the key setter may run.
    ''' </summary>
    Private _MemberCoreMassage1 As EntityRef(Of MemberCoreMassage)

    ''' <summary>
    ''' Parent reference for the SettingUser key, tracked separately, so one link can be locked
    ''' while the other can still be set by value.
    ''' </summary>
    Private _SettingUser1 As EntityRef(Of SettingUser)

    Public Sub New()
        MyBase.New()
        Me._MemberCoreMassage1 = New EntityRef(Of MemberCoreMassage)()
        ' Both references are created up front because the key setters test them before anything
        ' has been loaded.
        Me._SettingUser1 = New EntityRef(Of SettingUser)()
    End Sub

    ''' <summary>
    ''' Database identity: the value is produced on insert and synced back after submit, so setting
    ''' it by hand on a new row has no effect on the stored ID.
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

    <Column(Storage:="_MemberCoreMassage", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreMassage() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreMassage
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' A Nothing-to-Nothing assignment compares equal and leaves the row untouched.
            If (Me._MemberCoreMassage.Equals(value) = False) Then
                ' When the parent object is already known, changing the key alone would leave the
                ' reference pointing at the old parent, so the setter refuses with
                ' ForeignKeyReferenceAlreadyHasValueException.
                If (Me._MemberCoreMassage1.HasLoadedOrAssignedValue = True) Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCoreMassage = value
                Me.SendPropertyChanged("MemberCoreMassage")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(18,0) is narrower than the other keys: whole numbers of up to 18 digits, matched
    ''' against SettingUser's ID.
    ''' </summary>
    <Column(Storage:="_SettingUser", DbType:="Decimal(18,0)")> _
    Public Property SettingUser() As System.Nullable(Of Decimal)
        Get
            Return Me._SettingUser
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._SettingUser.Equals(value) = False) Then
                ' Same lock as MemberCoreMassage: once SettingUser1 has been loaded or assigned,
                ' this key can change only through that reference.
                If (Me._SettingUser1.HasLoadedOrAssignedValue = True) Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                ' PropertyChanging is raised before the write so a tracker can snapshot the old
                ' value.
                Me.SendPropertyChanging()
                Me._SettingUser = value
                Me.SendPropertyChanged("SettingUser")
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
    ''' Fixed-length NChar(10): shorter strings come back space-padded, and the column holds at most
    ''' 10 characters.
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
    ''' IsForeignKey puts the key on this row: MemberCoreMassage here must equal the parent's ID.
    ''' </summary>
    <Association(Name:="MemberCoreMassage_MemberCoreMassageSetting", Storage:="_MemberCoreMassage1", ThisKey:="MemberCoreMassage", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCoreMassage1() As MemberCoreMassage
        Get
            Return Me._MemberCoreMassage1.Entity
        End Get
        Set(ByVal value As MemberCoreMassage)
            Dim previousValue As MemberCoreMassage = Me._MemberCoreMassage1.Entity
            ' Runs when the parent differs, or when the reference has never been set, so a first
            ' assignment of Nothing still records the reference as assigned.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCoreMassage1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    ' The reference is emptied before Remove, so any call back into this setter
                    ' with Nothing sees equal values and returns without removing again.
                    Me._MemberCoreMassage1.Entity = Nothing
                    previousValue.MemberCoreMassageSettings.Remove(Me)
                End If
                Me._MemberCoreMassage1.Entity = value
                If ((value Is Nothing) = False) Then
                    ' Joining the new parent's MemberCoreMassageSettings and copying its ID keeps
                    ' collection, reference and key describing the same parent.
                    value.MemberCoreMassageSettings.Add(Me)
                    Me._MemberCoreMassage = value.ID
                Else
                    ' Detaching from every parent stores a null key, which is written as NULL on
                    ' the next submit.
                    Me._MemberCoreMassage = CType(Nothing, Decimal?)
                End If
                Me.SendPropertyChanged("MemberCoreMassage1")
            End If
        End Set
    End Property

    <Association(Name:="SettingUser_MemberCoreMassageSetting", Storage:="_SettingUser1", ThisKey:="SettingUser", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property SettingUser1() As SettingUser
        Get
            Return Me._SettingUser1.Entity
        End Get
        Set(ByVal value As SettingUser)
            Dim previousValue As SettingUser = Me._SettingUser1.Entity
            ' The same entry test as MemberCoreMassage1, applied to the SettingUser link
            ' independently.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._SettingUser1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    ' Clearing the reference first stops a re-entrant call from the old
                    ' SettingUser's collection from repeating this branch.
                    Me._SettingUser1.Entity = Nothing
                    previousValue.MemberCoreMassageSettings.Remove(Me)
                End If
                Me._SettingUser1.Entity = value
                If ((value Is Nothing) = False) Then
                    ' This row joins the new SettingUser's MemberCoreMassageSettings list, the
                    ' same collection name used on MemberCoreMassage, and takes its ID as the key.
                    value.MemberCoreMassageSettings.Add(Me)
                    Me._SettingUser = value.ID
                Else
                    ' Without a SettingUser the key is set to Nothing, leaving MemberCoreMassage
                    ' untouched.
                    Me._SettingUser = CType(Nothing, Decimal?)
                End If
                Me.SendPropertyChanged("SettingUser1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable so a derived class can change notification for all setters in one place.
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

End Class
