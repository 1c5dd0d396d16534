' Maps one row of dbo.OwnerRequestAgentMemberCore for LINQ to SQL. The row holds cost,
' payment-reference, comment and audit columns, a link to a parent OwnerRequestAgent, and child
' collection and template rows. Every column setter compares the new value with the stored one.
' Only on a real change does it raise PropertyChanging before the write and PropertyChanged after,
' which is how the DataContext learns the row needs updating. The parent link is held both as the
' raw key OwnerRequestAgent and as the entity OwnerRequestAgent1. The two child sets call attach
' and detach handlers so that adding or removing a child also sets that child's back-reference to
' this row.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
<Table(Name:="dbo.OwnerRequestAgentMemberCore")>
Public Class OwnerRequestAgentMemberCore
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Shared by all instances and sent with every PropertyChanging event. The empty name says the
    ''' row as a whole is about to change, so one allocation serves every setter.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Primary key filled by the database identity. Because of AutoSync.OnInsert, the generated
    ''' value is copied back after SubmitChanges inserts the row, so a new row reads 0 until then.
    ''' </summary>
    Private _ID As Decimal

    ''' <summary>
    ''' Raw foreign-key value for the parent row. After the parent reference is loaded or assigned,
    ''' only the OwnerRequestAgent1 setter changes it.
    ''' </summary>
    Private _OwnerRequestAgent As Nullable(Of Decimal)

    Private _PreCost As Nullable(Of Integer)

    Private _PayRefNO As String

    Private _FinalCost As Nullable(Of Integer)

    Private _FinalPayRefNO As String

    Private _InfoAgentTxt As String

    Private _UserComment As String

    Private _Modifier As Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As Nullable(Of Integer)

    Private _CreatedDate As String

    Private _PayDateTime As String

    Private _FinalPayDateTime As String

    ''' <summary>
    ''' Child collection rows whose OwnerRequestAgentMemberCore column equals this row's ID.
    ''' </summary>
    Private _OwnerRequestAgentMemberCoreCollections As EntitySet(Of OwnerRequestAgentMemberCoreCollection)

    ''' <summary>
    ''' Child template rows matched to this row's ID the same way as the collection rows.
    ''' </summary>
    Private _OwnerRequestAgentMemberCoreTemplates As EntitySet(Of OwnerRequestAgentMemberCoreTemplate)

    ''' <summary>
    ''' Deferred parent reference. Until it is loaded or assigned, HasLoadedOrAssignedValue is
    ''' False, and that is what lets the raw key setter run.
    ''' </summary>
    Private _OwnerRequestAgent1 As EntityRef(Of OwnerRequestAgent)

    Public Sub New()
        MyBase.New()
        ' The callbacks fire on each Add or Remove, so set membership and each child's
        ' back-reference change together.
        Me._OwnerRequestAgentMemberCoreCollections = New EntitySet(Of OwnerRequestAgentMemberCoreCollection)(AddressOf Me.attach_OwnerRequestAgentMemberCoreCollections, AddressOf Me.detach_OwnerRequestAgentMemberCoreCollections)
        Me._OwnerRequestAgentMemberCoreTemplates = New EntitySet(Of OwnerRequestAgentMemberCoreTemplate)(AddressOf Me.attach_OwnerRequestAgentMemberCoreTemplates, AddressOf Me.detach_OwnerRequestAgentMemberCoreTemplates)
        ' Starts empty, so the raw key can be set freely on a new row before any parent entity is
        ' touched.
        Me._OwnerRequestAgent1 = CType(Nothing, EntityRef(Of OwnerRequestAgent))
    End Sub

    ''' <summary>
    ''' IsDbGenerated keeps this column out of the INSERT; the value comes back from the identity
    ''' instead.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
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

    <Column(Storage:="_OwnerRequestAgent", DbType:="Decimal(36,0)")>
    Public Property OwnerRequestAgent() As Nullable(Of Decimal)
        Get
            Return Me._OwnerRequestAgent
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Nullable Equals treats two Nothing values as equal, so setting Nothing over Nothing
            ' raises no events.
            If (Me._OwnerRequestAgent.Equals(value) = False) Then
                ' Once the parent entity is loaded or assigned, changing only the key would leave
                ' key and entity disagreeing. LINQ to SQL's exception stops that; use
                ' OwnerRequestAgent1 instead.
                If Me._OwnerRequestAgent1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._OwnerRequestAgent = value
                Me.SendPropertyChanged("OwnerRequestAgent")
            End If
        End Set
    End Property

    <Column(Storage:="_PreCost", DbType:="Int")>
    Public Property PreCost() As Nullable(Of Integer)
        Get
            Return Me._PreCost
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._PreCost.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._PreCost = value
                Me.SendPropertyChanged("PreCost")
            End If
        End Set
    End Property

    <Column(Storage:="_PayRefNO", DbType:="NVarChar(250)")>
    Public Property PayRefNO() As String
        Get
            Return Me._PayRefNO
        End Get
        Set(ByVal value As String)
            ' Two-argument String.Equals is ordinal and treats Nothing and Nothing as equal, so
            ' rewriting the same text is silent. Nothing against an empty string still counts as a
            ' change.
            If (String.Equals(Me._PayRefNO, value) = False) Then
                Me.SendPropertyChanging()
                Me._PayRefNO = value
                Me.SendPropertyChanged("PayRefNO")
            End If
        End Set
    End Property

    <Column(Storage:="_FinalCost", DbType:="Int")>
    Public Property FinalCost() As Nullable(Of Integer)
        Get
            Return Me._FinalCost
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._FinalCost.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._FinalCost = value
                Me.SendPropertyChanged("FinalCost")
            End If
        End Set
    End Property

    <Column(Storage:="_FinalPayRefNO", DbType:="NVarChar(250)")>
    Public Property FinalPayRefNO() As String
        Get
            Return Me._FinalPayRefNO
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FinalPayRefNO, value) = False) Then
                Me.SendPropertyChanging()
                Me._FinalPayRefNO = value
                Me.SendPropertyChanged("FinalPayRefNO")
            End If
        End Set
    End Property

    <Column(Storage:="_InfoAgentTxt", DbType:="NVarChar(2500)")>
    Public Property InfoAgentTxt() As String
        Get
            Return Me._InfoAgentTxt
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._InfoAgentTxt, value) = False) Then
                Me.SendPropertyChanging()
                Me._InfoAgentTxt = value
                Me.SendPropertyChanged("InfoAgentTxt")
            End If
        End Set
    End Property

    <Column(Storage:="_UserComment", DbType:="NVarChar(2500)")>
    Public Property UserComment() As String
        Get
            Return Me._UserComment
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UserComment, value) = False) Then
                Me.SendPropertyChanging()
                Me._UserComment = value
                Me.SendPropertyChanged("UserComment")
            End If
        End Set
    End Property

    <Column(Storage:="_Modifier", DbType:="Int")>
    Public Property Modifier() As Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As Nullable(Of Integer))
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
        Set(ByVal value As String)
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
        Set(ByVal value As Nullable(Of Integer))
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
        Set(ByVal value As String)
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_PayDateTime", DbType:="NVarChar(250)")>
    Public Property PayDateTime() As String
        Get
            Return Me._PayDateTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PayDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._PayDateTime = value
                Me.SendPropertyChanged("PayDateTime")
            End If
        End Set
    End Property

    <Column(Storage:="_FinalPayDateTime", DbType:="NVarChar(250)")>
    Public Property FinalPayDateTime() As String
        Get
            Return Me._FinalPayDateTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FinalPayDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._FinalPayDateTime = value
                Me.SendPropertyChanged("FinalPayDateTime")
            End If
        End Set
    End Property

    <Association(Name:="OwnerRequestAgentMemberCore_OwnerRequestAgentMemberCoreCollection", Storage:="_OwnerRequestAgentMemberCoreCollections", ThisKey:="ID", OtherKey:="OwnerRequestAgentMemberCore")>
    Public Property OwnerRequestAgentMemberCoreCollections() As EntitySet(Of OwnerRequestAgentMemberCoreCollection)
        Get
            Return Me._OwnerRequestAgentMemberCoreCollections
        End Get
        Set(ByVal value As EntitySet(Of OwnerRequestAgentMemberCoreCollection))
            ' Assign replaces the contents of the existing set rather than the set object, so the
            ' attach and detach callbacks wired in the constructor stay in effect for the new
            ' children.
            Me._OwnerRequestAgentMemberCoreCollections.Assign(value)
        End Set
    End Property

    <Association(Name:="OwnerRequestAgentMemberCore_OwnerRequestAgentMemberCoreTemplate", Storage:="_OwnerRequestAgentMemberCoreTemplates", ThisKey:="ID", OtherKey:="OwnerRequestAgentMemberCore")>
    Public Property OwnerRequestAgentMemberCoreTemplates() As EntitySet(Of OwnerRequestAgentMemberCoreTemplate)
        Get
            Return Me._OwnerRequestAgentMemberCoreTemplates
        End Get
        Set(ByVal value As EntitySet(Of OwnerRequestAgentMemberCoreTemplate))
            Me._OwnerRequestAgentMemberCoreTemplates.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Entity side of the parent link. Reading the getter can trigger a deferred load of the
    ''' parent.
    ''' </summary>
    <Association(Name:="OwnerRequestAgent_OwnerRequestAgentMemberCore", Storage:="_OwnerRequestAgent1", ThisKey:="OwnerRequestAgent", OtherKey:="ID", IsForeignKey:=True)>
    Public Property OwnerRequestAgent1() As OwnerRequestAgent
        Get
            Return Me._OwnerRequestAgent1.Entity
        End Get
        Set(ByVal value As OwnerRequestAgent)
            Dim previousValue As OwnerRequestAgent = Me._OwnerRequestAgent1.Entity
            ' Also runs when the value is unchanged but nothing has been loaded yet. Assigning
            ' Nothing to a never-loaded reference therefore still marks it assigned and clears the
            ' key.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._OwnerRequestAgent1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' The reference is cleared before Remove, so any callback from the old parent's
                ' set back into this setter finds no previous parent left to detach.
                If ((previousValue Is Nothing) = False) Then
                    Me._OwnerRequestAgent1.Entity = Nothing
                    previousValue.OwnerRequestAgentMemberCores.Remove(Me)
                End If
                Me._OwnerRequestAgent1.Entity = value
                If ((value Is Nothing) = False) Then
                    ' Adds this row to the new parent's child set, then copies the parent's key.
                    ' Assigning a parent whose ID is 42 leaves OwnerRequestAgent = 42.
                    value.OwnerRequestAgentMemberCores.Add(Me)
                    ' Writes the field, not the property, because the key setter would throw now
                    ' that the reference holds an assigned value.
                    Me._OwnerRequestAgent = New Nullable(Of Decimal)(value.ID)
                Else
                    ' Clearing the parent leaves the raw key with no value, which saves as NULL.
                    Me._OwnerRequestAgent = New Nullable(Of Decimal)()
                End If
                Me.SendPropertyChanged("OwnerRequestAgent1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Called before every field write in the setters and in the attach and detach handlers. It is
    ''' Overridable so a derived class can hook change tracking.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

    ''' <summary>
    ''' Runs when a child is added to the collections set. It flags this row as changing, then
    ''' points the child's parent reference at this row.
    ''' </summary>
    Private Sub attach_OwnerRequestAgentMemberCoreCollections(ByVal entity As OwnerRequestAgentMemberCoreCollection)
        Me.SendPropertyChanging()
        entity.OwnerRequestAgentMemberCore1 = Me
    End Sub

    ''' <summary>
    ''' Runs when a child is removed from the collections set and clears the child's parent
    ''' reference.
    ''' </summary>
    Private Sub detach_OwnerRequestAgentMemberCoreCollections(ByVal entity As OwnerRequestAgentMemberCoreCollection)
        Me.SendPropertyChanging()
        entity.OwnerRequestAgentMemberCore1 = Nothing
    End Sub

    ''' <summary>
    ''' Same pairing as the collections handlers, for the templates set.
    ''' </summary>
    Private Sub attach_OwnerRequestAgentMemberCoreTemplates(ByVal entity As OwnerRequestAgentMemberCoreTemplate)
        Me.SendPropertyChanging()
        entity.OwnerRequestAgentMemberCore1 = Me
    End Sub

    ''' <summary>
    ''' Clears the removed template's parent reference.
    ''' </summary>
    Private Sub detach_OwnerRequestAgentMemberCoreTemplates(ByVal entity As OwnerRequestAgentMemberCoreTemplate)
        Me.SendPropertyChanging()
        entity.OwnerRequestAgentMemberCore1 = Nothing
    End Sub
End Class
