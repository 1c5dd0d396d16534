' Maps dbo.MW_ValidatePersonelComment rows for LINQ to SQL. A row has a SmallInt key, two text
' columns, nullable Creator and Modifier integers, and two fixed-width NChar(10) columns held as
' strings; the PersonelAgent rows that refer to the key are also exposed. Each setter follows one
' pattern: compare the values, and on a difference raise PropertyChanging, write the field, then
' raise PropertyChanged. The PersonelAgents set calls attach_PersonelAgents and
' detach_PersonelAgents as agents are added or removed, keeping each agent's
' MW_ValidatePersonelComment1 in step with membership.
Option Strict On
Option Explicit On

Imports System.Data.Linq

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_ValidatePersonelComment")> _
Public Class MW_ValidatePersonelComment
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A single argument with no property name is reused by every changing notice of every
    ''' instance, so notices allocate nothing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Short

    Private _Description As String

    Private _EntityCode As String

    Private _Modifier As Global.System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As Global.System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _PersonelAgents As EntitySet(Of PersonelAgent)

    Public Sub New()
        ' The set is created with its callbacks before any getter can return it, so each later add
        ' or remove updates the agent's back-reference.
        Me._PersonelAgents = New EntitySet(Of PersonelAgent)(AddressOf Me.attach_PersonelAgents, AddressOf Me.detach_PersonelAgents)
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set
            ' The key is a SmallInt, so values stay within -32768 to 32767; writing the current
            ' value again raises no events.
            If ((Me._ID = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Description is declared NVarChar(50), narrower than EntityCode's 250; the setters enforce
    ''' neither limit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(50)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="NVarChar(250)")> _
    Public Property EntityCode() As String
        Get
            Return Me._EntityCode
        End Get
        Set
            ' The comparison is ordinal, so a change in letter case alone counts as a change and
            ' raises both events.
            If (String.Equals(Me._EntityCode, value) = false) Then
                Me.SendPropertyChanging
                Me._EntityCode = value
                Me.SendPropertyChanged("EntityCode")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As Global.System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            ' Nullable Equals treats two empty values as equal and an empty value as different
            ' from any number, so Nothing over Nothing raises nothing while 7 over Nothing raises
            ' both events.
            If (Me._Modifier.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is fixed-width, so shorter text read back from the database comes padded with
    ''' spaces; String.Equals then sees it as different from the same text unpadded and raises
    ''' change events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set
            If (String.Equals(Me._ModifiedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")> _
    Public Property Creator() As Global.System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set
            ' Creator uses the same nullable comparison as Modifier, so clearing a value that is
            ' already Nothing raises nothing.
            If (Me._Creator.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")> _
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
    ''' An agent belongs here when its MW_ValidatePersonelComment member equals this ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ValidatePersonelComment_PersonelAgent", Storage:="_PersonelAgents", ThisKey:="ID", OtherKey:="MW_ValidatePersonelComment")> _
    Public Property PersonelAgents() As EntitySet(Of PersonelAgent)
        Get
            Return Me._PersonelAgents
        End Get
        Set
            ' Assign refills the existing set, so the callbacks from the constructor keep running
            ' for the items it adds or removes.
            Me._PersonelAgents.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' The event is raised only when a handler is attached; the method is Overridable for
        ' subclasses.
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Runs as an agent joins PersonelAgents. This instance first reports a change, then becomes
    ''' the agent's MW_ValidatePersonelComment1, so both ends of the association agree.
    ''' </summary>
    Private Sub attach_PersonelAgents(ByVal entity As PersonelAgent)
        Me.SendPropertyChanging
        entity.MW_ValidatePersonelComment1 = Me
    End Sub

    ''' <summary>
    ''' Runs as an agent leaves the set. The agent's link is set to Nothing after the same changing
    ''' notice.
    ''' </summary>
    Private Sub detach_PersonelAgents(ByVal entity As PersonelAgent)
        Me.SendPropertyChanging
        entity.MW_ValidatePersonelComment1 = Nothing
    End Sub
End Class
