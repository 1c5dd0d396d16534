' Maps two database tables to LINQ to SQL entity classes whose change notifications let a
' DataContext track edits. Each scalar column lives in a private field and is written through a
' setter that compares the values, raises PropertyChanging, assigns, then raises PropertyChanged
' with the property's name. Some key columns have a paired association property backed by an
' EntityRef. Setting the association writes the key field and updates the related entity's child
' collection, and once the association holds a value, setting the raw key throws. The scan log
' links to one candidate, while the response links to a confirm row, a specialization, a member
' core and a request.
Imports Persia
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports SelnoFenEnum

''' <summary>
''' The TableAttribute binds each instance to one row of dbo.MemberCoreActivityRequestScanLog, and
''' the ColumnAttribute on each property names the private field the DataContext reads and writes
''' directly.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreActivityRequestScanLog")> _
Public Class MemberCoreActivityRequestScanLog
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A single shared instance with an empty property name serves every PropertyChanging event, so
    ''' no allocation happens per change, but a listener cannot tell from it which property is about
    ''' to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' This is the identity primary key, filled by the database; with AutoSync.OnInsert the
    ''' generated value is copied back after insert, so a new unsaved row still holds the Decimal
    ''' default of 0.
    ''' </summary>
    Private _ID As Decimal
    ''' <summary>
    ''' These Nullable(Of Decimal) columns map Nothing to SQL NULL; in this class only
    ''' _MemberCoreActivityCandidate has an association, so the others are plain values with no
    ''' reference guard.
    ''' </summary>
    Private _MemberCoreActivityRequest As System.Nullable(Of Decimal)
    Private _MemberCore As System.Nullable(Of Decimal)
    Private _MemberCoreSpecialization As System.Nullable(Of Decimal)
    Private _SysMassage As String
    Private _ProjectNID As System.Nullable(Of Decimal)
    Private _MemberCoreActivityCandidate As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Holds the candidate entity whose ID is mirrored in _MemberCoreActivityCandidate; the
    ''' association setter below keeps the two in step.
    ''' </summary>
    Private _MemberCoreActivityCandidate1 As EntityRef(Of MemberCoreActivityCandidate)

    Public Sub New()
        ' Starts the reference with nothing loaded or assigned, so HasLoadedOrAssignedValue is
        ' False and the raw key setter is accepted until the association is used or loaded.
        Me._MemberCoreActivityCandidate1 = New EntityRef(Of MemberCoreActivityCandidate)()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Comparing first means assigning the current value raises no events, so the change
            ' tracker does not record a change.
            If ((Me._ID = value) _
                        = False) Then
                ' PropertyChanging must fire before the field changes so a tracking DataContext
                ' can capture the original state of the entity.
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
            ' Nullable Equals treats Nothing as equal to Nothing and unequal to any value, so
            ' Nothing over Nothing is a no-op while 5 over Nothing counts as a change.
            If (Me._MemberCoreActivityRequest.Equals(value) = False) Then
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
            If (Me._MemberCore.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreSpecialization", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreSpecialization() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreSpecialization
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._MemberCoreSpecialization.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MemberCoreSpecialization = value
                Me.SendPropertyChanged("MemberCoreSpecialization")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter does not check the length against the NVarChar(4000) declared here; the DbType
    ''' only describes the column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SysMassage", DbType:="NVarChar(4000)")> _
    Public Property SysMassage() As String
        Get
            Return Me._SysMassage
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side and compares ordinally, so
            ' "a" and "A" differ, and so do Nothing and an empty string.
            If (String.Equals(Me._SysMassage, value) = False) Then
                Me.SendPropertyChanging()
                Me._SysMassage = value
                Me.SendPropertyChanged("SysMassage")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")> _
    Public Property ProjectNID() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._ProjectNID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivityCandidate", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreActivityCandidate() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreActivityCandidate
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' The guard sits inside the inequality branch, so re-setting the same key still passes
            ' even after the candidate has been loaded.
            If (Me._MemberCoreActivityCandidate.Equals(value) = False) Then
                ' Once the candidate reference has been loaded or assigned, changing only the raw
                ' key would leave the two disagreeing, so the setter throws and the change must go
                ' through MemberCoreActivityCandidate1.
                If Me._MemberCoreActivityCandidate1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCoreActivityCandidate = value
                Me.SendPropertyChanged("MemberCoreActivityCandidate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ThisKey ties the MemberCoreActivityCandidate column to the candidate's ID, and IsForeignKey
    ''' marks this class as the side that stores the key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivityCandidate_MemberCoreActivityRequestScanLog", Storage:="_MemberCoreActivityCandidate1", ThisKey:="MemberCoreActivityCandidate", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCoreActivityCandidate1() As MemberCoreActivityCandidate
        Get
            Return Me._MemberCoreActivityCandidate1.Entity
        End Get
        Set(ByVal value As MemberCoreActivityCandidate)
            Dim previousValue As MemberCoreActivityCandidate = Me._MemberCoreActivityCandidate1.Entity
            ' The OrElse lets the body run even when previous and new are both Nothing, as long as
            ' nothing was loaded yet, so a first assignment of Nothing still marks the reference
            ' as assigned.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCoreActivityCandidate1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' The reference is cleared before the entity is removed from the old candidate's
                ' MemberCoreActivityRequestScanLogs, so the old candidate no longer sees this row
                ' as its child.
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._MemberCoreActivityCandidate1.Entity = Nothing
                    previousValue.MemberCoreActivityRequestScanLogs.Remove(Me)
                End If
                Me._MemberCoreActivityCandidate1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    ' Adds this row to the new candidate's collection, then copies the candidate's
                    ' ID straight into the key field; for example, a candidate with ID 42 leaves
                    ' _MemberCoreActivityCandidate at 42.
                    value.MemberCoreActivityRequestScanLogs.Add(Me)
                    ' Writing the field directly skips the raw key setter and its exception, and
                    ' no "MemberCoreActivityCandidate" event is raised, only
                    ' "MemberCoreActivityCandidate1".
                    Me._MemberCoreActivityCandidate = value.ID
                Else
                    ' Assigning Nothing detaches the row and sets the key to NULL, so a later save
                    ' stores no candidate.
                    Me._MemberCoreActivityCandidate = Nothing
                End If
                Me.SendPropertyChanged("MemberCoreActivityCandidate1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Visual Basic backs each event with a hidden PropertyChangingEvent or PropertyChangedEvent
    ''' field, which the two Send methods test.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Every setter calls this before it mutates a field; it fires only when a handler is attached,
    ''' and always passes the shared empty-name arguments.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Me.PropertyChangingEvent IsNot Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Builds fresh arguments per call; association setters pass the association property's name,
    ''' not the key column's name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Me.PropertyChangedEvent IsNot Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' The TableAttribute binds each instance to one row of dbo.MemberCoreActivityResponse; four of its
''' key columns are paired with association properties.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreActivityResponse")> _
Public Class MemberCoreActivityResponse
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A shared empty-name argument object, used the same way as in the scan log class.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal
    Private _MemberCoreActivityRequest As System.Nullable(Of Decimal)
    Private _MemberCore As System.Nullable(Of Decimal)
    Private _MemberComment As String
    ''' <summary>
    ''' SmallInt column kept as Nullable(Of Short); it is the key behind MW_MemberActivityConfirm1,
    ''' which writes the related entity's ID into it.
    ''' </summary>
    Private _MW_MemberActivityConfirm As System.Nullable(Of Short)
    ''' <summary>
    ''' The date values are plain strings in NVarChar(250), and the setters do no parsing or format
    ''' checking.
    ''' </summary>
    Private _ConfirmMemberDate As String
    Private _MemberCoreSpecialization As System.Nullable(Of Decimal)
    Private _RequestDateTime As String
    ''' <summary>
    ''' Stored as given; the setter neither builds nor validates the text.
    ''' </summary>
    Private _ConfirmUrl As String

    ''' <summary>
    ''' Each of the four EntityRef fields pairs with one key field: confirm with
    ''' _MW_MemberActivityConfirm, specialization with _MemberCoreSpecialization, member core with
    ''' _MemberCore, and request with _MemberCoreActivityRequest.
    ''' </summary>
    Private _MW_MemberActivityConfirm1 As EntityRef(Of MW_MemberActivityConfirm)

    Private _MemberCoreSpecialization1 As EntityRef(Of MemberCoreSpecialization)

    Private _MemberCore1 As EntityRef(Of MemberCore)

    Private _MemberCoreActivityRequest1 As EntityRef(Of MemberCoreActivityRequest)

    ''' <summary>
    ''' Gives all four references an empty state, so each raw key setter works until its matching
    ''' association is loaded or assigned.
    ''' </summary>
    Public Sub New()
        Me._MW_MemberActivityConfirm1 = New EntityRef(Of MW_MemberActivityConfirm)()
        Me._MemberCoreSpecialization1 = New EntityRef(Of MemberCoreSpecialization)()
        Me._MemberCore1 = New EntityRef(Of MemberCore)()
        Me._MemberCoreActivityRequest1 = New EntityRef(Of MemberCoreActivityRequest)()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivityRequest", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreActivityRequest() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreActivityRequest
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._MemberCoreActivityRequest.Equals(value) = False) Then
                ' Blocks a raw key change once the request entity is present; reassign through
                ' MemberCoreActivityRequest1 so the key and the reference stay consistent.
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
            If (Me._MemberCore.Equals(value) = False) Then
                ' Same rule for the member core key: after MemberCore1 is loaded or assigned, only
                ' that association may change it.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberComment", DbType:="NVarChar(2500)")> _
    Public Property MemberComment() As String
        Get
            Return Me._MemberComment
        End Get
        Set(ByVal value As String)
            ' Ordinal comparison that accepts Nothing, so switching between an empty comment and
            ' Nothing still raises both events.
            If (String.Equals(Me._MemberComment, value) = False) Then
                Me.SendPropertyChanging()
                Me._MemberComment = value
                Me.SendPropertyChanged("MemberComment")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberActivityConfirm", DbType:="SmallInt")> _
    Public Property MW_MemberActivityConfirm() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberActivityConfirm
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_MemberActivityConfirm.Equals(value) = False) Then
                ' Guards the SmallInt key the same way; setting a different number after the
                ' confirm entity is present throws ForeignKeyReferenceAlreadyHasValueException.
                If Me._MW_MemberActivityConfirm1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberActivityConfirm = value
                Me.SendPropertyChanged("MW_MemberActivityConfirm")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ConfirmMemberDate", DbType:="NVarChar(250)")> _
    Public Property ConfirmMemberDate() As String
        Get
            Return Me._ConfirmMemberDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ConfirmMemberDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ConfirmMemberDate = value
                Me.SendPropertyChanged("ConfirmMemberDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreSpecialization", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreSpecialization() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreSpecialization
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._MemberCoreSpecialization.Equals(value) = False) Then
                ' Specialization key guard; the same value passes because the check runs only when
                ' the value differs.
                If Me._MemberCoreSpecialization1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCoreSpecialization = value
                Me.SendPropertyChanged("MemberCoreSpecialization")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RequestDateTime", DbType:="NVarChar(250)")> _
    Public Property RequestDateTime() As String
        Get
            Return Me._RequestDateTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._RequestDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._RequestDateTime = value
                Me.SendPropertyChanged("RequestDateTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ConfirmUrl", DbType:="NVarChar(250)")> _
    Public Property ConfirmUrl() As String
        Get
            Return Me._ConfirmUrl
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ConfirmUrl, value) = False) Then
                Me.SendPropertyChanging()
                Me._ConfirmUrl = value
                Me.SendPropertyChanged("ConfirmUrl")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Links the SmallInt MW_MemberActivityConfirm column to the confirm entity's ID; the setter
    ''' stores that ID into a Nullable(Of Short) field.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberActivityConfirm_MemberCoreActivityResponse", Storage:="_MW_MemberActivityConfirm1", ThisKey:="MW_MemberActivityConfirm", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberActivityConfirm1() As MW_MemberActivityConfirm
        Get
            Return Me._MW_MemberActivityConfirm1.Entity
        End Get
        Set(ByVal value As MW_MemberActivityConfirm)
            Dim previousValue As MW_MemberActivityConfirm = Me._MW_MemberActivityConfirm1.Entity
            ' Runs for a different entity, or on the first assignment even when previous and new
            ' are both Nothing.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_MemberActivityConfirm1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._MW_MemberActivityConfirm1.Entity = Nothing
                    ' Clears the reference before taking this response out of the old confirm
                    ' entity's MemberCoreActivityResponses collection.
                    previousValue.MemberCoreActivityResponses.Remove(Me)
                End If
                Me._MW_MemberActivityConfirm1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.MemberCoreActivityResponses.Add(Me)
                    ' The key follows the entity; a confirm entity with ID 3 leaves
                    ' _MW_MemberActivityConfirm at 3, and Nothing below sets it to NULL.
                    Me._MW_MemberActivityConfirm = value.ID
                Else
                    Me._MW_MemberActivityConfirm = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberActivityConfirm1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSpecialization_MemberCoreActivityResponse", Storage:="_MemberCoreSpecialization1", ThisKey:="MemberCoreSpecialization", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCoreSpecialization1() As MemberCoreSpecialization
        Get
            Return Me._MemberCoreSpecialization1.Entity
        End Get
        Set(ByVal value As MemberCoreSpecialization)
            Dim previousValue As MemberCoreSpecialization = Me._MemberCoreSpecialization1.Entity
            ' Same change test as the other associations: a new entity, or a reference that has
            ' never been loaded or assigned.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCoreSpecialization1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._MemberCoreSpecialization1.Entity = Nothing
                    ' The old specialization drops this response from its
                    ' MemberCoreActivityResponses before the new one is attached.
                    previousValue.MemberCoreActivityResponses.Remove(Me)
                End If
                Me._MemberCoreSpecialization1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.MemberCoreActivityResponses.Add(Me)
                    ' Copies the specialization's ID into the key field directly, which avoids the
                    ' guarded MemberCoreSpecialization setter that would throw once the reference
                    ' holds a value.
                    Me._MemberCoreSpecialization = value.ID
                Else
                    Me._MemberCoreSpecialization = Nothing
                End If
                Me.SendPropertyChanged("MemberCoreSpecialization1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreActivityResponse", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            ' Reassigning the same loaded member core is a no-op with no events.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._MemberCore1.Entity = Nothing
                    ' Detaches from the old member core's collection after the reference has been
                    ' cleared.
                    previousValue.MemberCoreActivityResponses.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.MemberCoreActivityResponses.Add(Me)
                    ' The key mirrors the new member core's ID, so a member core with ID 7 sets
                    ' _MemberCore to 7, and Nothing in the Else branch clears it.
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = Nothing
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivityRequest_MemberCoreActivityResponse", Storage:="_MemberCoreActivityRequest1", ThisKey:="MemberCoreActivityRequest", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCoreActivityRequest1() As MemberCoreActivityRequest
        Get
            Return Me._MemberCoreActivityRequest1.Entity
        End Get
        Set(ByVal value As MemberCoreActivityRequest)
            Dim previousValue As MemberCoreActivityRequest = Me._MemberCoreActivityRequest1.Entity
            ' Same change test for the request association.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCoreActivityRequest1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._MemberCoreActivityRequest1.Entity = Nothing
                    ' Removes this response from the previous request's
                    ' MemberCoreActivityResponses before the new request is attached.
                    previousValue.MemberCoreActivityResponses.Remove(Me)
                End If
                Me._MemberCoreActivityRequest1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.MemberCoreActivityResponses.Add(Me)
                    ' Sets the request key from the entity's ID without raising a
                    ' "MemberCoreActivityRequest" event; listeners see only
                    ' "MemberCoreActivityRequest1".
                    Me._MemberCoreActivityRequest = value.ID
                Else
                    Me._MemberCoreActivityRequest = Nothing
                End If
                Me.SendPropertyChanged("MemberCoreActivityRequest1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Backed by the hidden PropertyChangingEvent field, which SendPropertyChanging tests before
    ''' raising.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Called first in every setter of this class, before any field or reference is written.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Me.PropertyChangingEvent IsNot Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Called last in each setter, after both the field and any related collection have been
    ''' updated.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Me.PropertyChangedEvent IsNot Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
