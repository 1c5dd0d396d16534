' Maps one row of the dbo.ForcedMemberCoreActivityList table to a LINQ to SQL entity. Each
' property setter raises PropertyChanging before a real value change and PropertyChanged after it,
' so a DataContext tracking the object can record edits. The nullable MemberCoreActivityRequest
' column is the foreign key behind the MemberCoreActivityRequest1 reference. Once that reference
' has been loaded or assigned, the key can only change through the reference setter, which keeps
' the parent's collection, the reference and the key in step.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ForcedMemberCoreActivityList")> _
Public Class ForcedMemberCoreActivityList
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A single shared instance serves every setter of every object. Its property name is empty, so
    ''' a listener learns that the object is about to change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _MemberCoreActivityRequest As System.Nullable(Of Decimal)

    Private _MemberCore As System.Nullable(Of Decimal)

    Private _Result As String

    Private _NumberOfCandidate As System.Nullable(Of Short)

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    ''' <summary>
    ''' Reference to the parent request row. It starts with no entity loaded or assigned, and
    ''' HasLoadedOrAssignedValue is checked on it before the raw key may be edited.
    ''' </summary>
    Private _MemberCoreActivityRequest1 As EntityRef(Of MemberCoreActivityRequest)

    Public Sub New()
        MyBase.New()
        _MemberCoreActivityRequest1 = Nothing
    End Sub

    ''' <summary>
    ''' The database identity column fills in this key. AutoSync.OnInsert makes LINQ to SQL read the
    ''' generated value back into _ID after an insert, so a newly constructed object that was never
    ''' set reads 0 until then.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Comparing first means that assigning an equal value raises no events and marks
            ' nothing as changed.
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivityRequest", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreActivityRequest() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreActivityRequest
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable Equals treats two Nothing values as equal, so clearing a key that is
            ' already empty does nothing.
            If ((Me._MemberCoreActivityRequest.Equals(value) = False)) Then
                ' If the reference is already loaded or assigned, changing only the key would
                ' leave the reference pointing at a different row than the key names. The change
                ' is refused with an exception, and callers must set MemberCoreActivityRequest1
                ' instead.
                If Me._MemberCoreActivityRequest1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCoreActivityRequest = value
                Me.SendPropertyChanged("MemberCoreActivityRequest")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If ((Me._MemberCore.Equals(value) = False)) Then
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Result", DbType:="NVarChar(4000)")> _
    Public Property Result() As String
        Get
            Return Me._Result
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side without throwing. Nothing
            ' and an empty string count as different, so switching between them raises the events.
            If (String.Equals(Me._Result, value) = False) Then
                Me.SendPropertyChanging()
                Me._Result = value
                Me.SendPropertyChanged("Result")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NumberOfCandidate", DbType:="SmallInt")> _
    Public Property NumberOfCandidate() As System.Nullable(Of Short)
        Get
            Return Me._NumberOfCandidate
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If ((Me._NumberOfCandidate.Equals(value) = False)) Then
                Me.SendPropertyChanging()
                Me._NumberOfCandidate = value
                Me.SendPropertyChanged("NumberOfCandidate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If ((Me._Modifier.Equals(value) = False)) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")> _
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If ((Me._Creator.Equals(value) = False)) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NVarChar(250)")> _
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

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivityRequest_ForcedMemberCoreActivityList", Storage:="_MemberCoreActivityRequest1", ThisKey:="MemberCoreActivityRequest", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCoreActivityRequest1() As MemberCoreActivityRequest
        Get
            Return Me._MemberCoreActivityRequest1.Entity
        End Get
        Set(ByVal value As MemberCoreActivityRequest)
            Dim previousValue As MemberCoreActivityRequest = Me._MemberCoreActivityRequest1.Entity
            ' The block also runs when the values are equal but nothing has been loaded or
            ' assigned yet. Assigning Nothing to a never-loaded reference therefore still marks it
            ' assigned and clears the key.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCoreActivityRequest1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' The reference is emptied before Remove is called on the old parent's collection.
                ' Any callback from that collection into this setter then finds the reference
                ' already empty and stops at the equality check.
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCoreActivityRequest1.Entity = Nothing
                    previousValue.ForcedMemberCoreActivityLists.Remove(Me)
                End If
                Me._MemberCoreActivityRequest1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ForcedMemberCoreActivityLists.Add(Me)
                    ' The key is copied from the parent's ID; for example, a parent with ID 42
                    ' leaves _MemberCoreActivityRequest at 42. Writing the field directly bypasses
                    ' the guard in the MemberCoreActivityRequest setter, which would otherwise
                    ' throw now that the reference is assigned.
                    Me._MemberCoreActivityRequest = value.ID
                Else
                    Me._MemberCoreActivityRequest = Nothing
                End If
                Me.SendPropertyChanged("MemberCoreActivityRequest1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' The event is raised only when it has a subscriber. PropertyChangingEvent is the backing
    ''' field that VB creates implicitly for the PropertyChanging event.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing notification, each call builds new args that carry the property name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
