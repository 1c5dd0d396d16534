' Maps the dbo.BI_GasConsumeType table to a LINQ to SQL entity, with one property per column and
' two child collections linked through ID. Each scalar setter compares the new value with its
' backing field. Only when they differ does it raise PropertyChanging before the write and
' PropertyChanged after it, which is how a DataContext tracking this object learns of edits. The
' constructor gives each EntitySet a pair of attach and detach handlers, so adding a child to
' either collection points the child's BI_GasConsumeType1 at this object and removing it clears
' that reference. The ID comes from a database identity and is read back after an insert.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Data.Linq

<Table(Name:="dbo.BI_GasConsumeType")> _
Public Class BI_GasConsumeType
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Private Fields"
    ''' <summary>
    ''' Backing field for the identity key; it holds 0 on a new instance until an insert fills it.
    ''' </summary>
    Private _ID As Short

    Private _Description As String

    Private _EntityCode As String

    ''' <summary>
    ''' Nullable so that Nothing can stand for SQL NULL in the nullable Int column.
    ''' </summary>
    Private _Modifier As System.Nullable(Of Integer)

    ''' <summary>
    ''' Dates are held as the raw strings of an NChar(10) column rather than DateTime values, so
    ''' nothing here parses or validates them.
    ''' </summary>
    Private _ModifiedDate As String

    Private _Creator As Integer

    Private _CreatedDate As String

    Private _UserApplicationGasModules As EntitySet(Of UserApplicationGasModule)

    Private _GasModules As EntitySet(Of GasModule)

    ''' <summary>
    ''' A single shared args instance with an empty property name serves every PropertyChanging
    ''' raise. No allocation happens per change, and listeners learn only that the object is about
    ''' to change, not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
#End Region

    Public Sub New()
        ' Both sets are created up front so they exist before any caller touches them. The two
        ' delegates run whenever an item is added to or removed from the set.
        Me._UserApplicationGasModules = New EntitySet(Of UserApplicationGasModule)(AddressOf Me.attach_UserApplicationGasModules, AddressOf Me.detach_UserApplicationGasModules)
        Me._GasModules = New EntitySet(Of GasModule)(AddressOf Me.attach_GasModules, AddressOf Me.detach_GasModules)
    End Sub

#Region "Database Fields"
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raised before a field is written; LINQ to SQL change tracking uses this signal to keep the
    ''' original values before the first edit.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not PropertyChangingEvent Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Raised after the write with the property's own name, so listeners can refresh just that
    ''' property.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not PropertyChangedEvent Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' AutoSync.OnInsert makes LINQ to SQL copy the generated identity back into _ID after the row
    ''' is inserted. SmallInt keeps keys within the Short range, up to 32767.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Short)
            ' Assigning the value already held, for example 5 when ID is 5, raises no events and
            ' is not recorded as a change.
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The setter accepts Nothing; only the NOT NULL column refuses it when the row is written.
    ''' </summary>
    <Column(Storage:="_Description", DbType:="NVarChar(250) NOT NULL", CanBeNull:=False)> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals treats two Nothing values as equal and does not throw on
            ' Nothing. The comparison is ordinal, so a case-only edit such as "gas" to "Gas" still
            ' counts as a change.
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Column(Storage:="_EntityCode", DbType:="NVarChar(250)")> _
    Public Property EntityCode() As String
        Get
            Return Me._EntityCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._EntityCode, value) = False) Then
                Me.SendPropertyChanging()
                Me._EntityCode = value
                Me.SendPropertyChanged("EntityCode")
            End If
        End Set
    End Property

    <Column(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' Nullable Equals counts Nothing against Nothing as equal and Nothing against 0 as
            ' different, so clearing a modifier of 0 to Nothing still raises both events.
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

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

    <Column(Storage:="_Creator", DbType:="Int NOT NULL")> _
    Public Property Creator() As Integer
        Get
            Return Me._Creator
        End Get
        Set(ByVal value As Integer)
            If ((Me._Creator = value) = False) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is fixed width, so a shorter value read back from the database comes padded with
    ''' spaces and would compare unequal to the unpadded string.
    ''' </summary>
    <Column(Storage:="_CreatedDate", DbType:="NChar(10) NOT NULL", CanBeNull:=False)> _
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
    ''' ThisKey ID pairs with each child's BI_GasConsumeType member. The setter uses Assign to copy
    ''' the given items into the existing set instead of replacing the field, so the attach and
    ''' detach handlers keep firing.
    ''' </summary>
    <Association(Name:="BI_GasConsumeType_UserApplicationGasModule", Storage:="_UserApplicationGasModules", ThisKey:="ID", OtherKey:="BI_GasConsumeType")> _
    Public Property UserApplicationGasModules() As EntitySet(Of UserApplicationGasModule)
        Get
            Return Me._UserApplicationGasModules
        End Get
        Set(ByVal value As EntitySet(Of UserApplicationGasModule))
            Me._UserApplicationGasModules.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_GasConsumeType_GasModule", Storage:="_GasModules", ThisKey:="ID", OtherKey:="BI_GasConsumeType")> _
    Public Property GasModules() As EntitySet(Of GasModule)
        Get
            Return Me._GasModules
        End Get
        Set(ByVal value As EntitySet(Of GasModule))
            Me._GasModules.Assign(value)
        End Set
    End Property
#End Region

#Region "Attachment and Detachment Handlers"
    ''' <summary>
    ''' Runs for each entity added to UserApplicationGasModules. It signals that this object is
    ''' changing, then points the child's BI_GasConsumeType1 at this instance so both ends of the
    ''' link agree.
    ''' </summary>
    Private Sub attach_UserApplicationGasModules(ByVal entity As UserApplicationGasModule)
        Me.SendPropertyChanging()
        entity.BI_GasConsumeType1 = Me
    End Sub

    ''' <summary>
    ''' Mirror of the attach handler: clears the child's BI_GasConsumeType1 when it leaves the set,
    ''' after signalling a change on this object.
    ''' </summary>
    Private Sub detach_UserApplicationGasModules(ByVal entity As UserApplicationGasModule)
        Me.SendPropertyChanging()
        entity.BI_GasConsumeType1 = Nothing
    End Sub

    ''' <summary>
    ''' Same wiring for GasModules as for UserApplicationGasModules above; the child's
    ''' BI_GasConsumeType1 is set here and cleared in the detach handler below.
    ''' </summary>
    Private Sub attach_GasModules(ByVal entity As GasModule)
        Me.SendPropertyChanging()
        entity.BI_GasConsumeType1 = Me
    End Sub

    Private Sub detach_GasModules(ByVal entity As GasModule)
        Me.SendPropertyChanging()
        entity.BI_GasConsumeType1 = Nothing
    End Sub
#End Region

End Class
