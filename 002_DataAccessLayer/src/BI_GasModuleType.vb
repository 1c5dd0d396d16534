' Maps rows of dbo.BI_GasModuleType to objects for LINQ to SQL, with scalar columns and four
' one-to-many child collections keyed on ID. Each scalar setter compares the new value with the
' stored one and, only when it differs, raises PropertyChanging before writing the field and
' PropertyChanged after it. That order lets a tracking context see the old value before it is
' overwritten. Each child collection is an EntitySet whose attach and detach callbacks, wired in
' the constructor, keep the child's BI_GasModuleType1 reference pointing at this row or clear it.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_GasModuleType")>  _
Public Class BI_GasModuleType
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Shared by every instance and every setter: the changing notice carries an empty property
    ''' name, so listeners learn only that some member of this object is about to change, not which
    ''' one.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Short

    Private _Description As String

    Private _EntityCode As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    ''' <summary>
    ''' The four EntitySet fields are created once in the constructor and never reassigned, because
    ''' the association setters copy into them with Assign rather than replacing them.
    ''' </summary>
    Private _GasModuleTypeRules As EntitySet(Of GasModuleTypeRule)

    Private _GasTariffs As EntitySet(Of GasTariff)

    Private _UserApplicationGasModules As EntitySet(Of UserApplicationGasModule)

    Private _GasModules As EntitySet(Of GasModule)

    Public Sub New()
        MyBase.New
        ' Passing the method pairs here means adding an entity to GasModuleTypeRules runs
        ' attach_GasModuleTypeRules and removing one runs detach_GasModuleTypeRules; the next
        ' three sets use the same pairing.
        Me._GasModuleTypeRules = New EntitySet(Of GasModuleTypeRule)(AddressOf Me.attach_GasModuleTypeRules, AddressOf Me.detach_GasModuleTypeRules)
        Me._GasTariffs = New EntitySet(Of GasTariff)(AddressOf Me.attach_GasTariffs, AddressOf Me.detach_GasTariffs)
        Me._UserApplicationGasModules = New EntitySet(Of UserApplicationGasModule)(AddressOf Me.attach_UserApplicationGasModules, AddressOf Me.detach_UserApplicationGasModules)
        Me._GasModules = New EntitySet(Of GasModule)(AddressOf Me.attach_GasModules, AddressOf Me.detach_GasModules)
    End Sub

    ''' <summary>
    ''' Identity column: the database chooses the value, and AutoSync.OnInsert copies it back into
    ''' _ID after the insert, so a new object's ID reads 0 until then; SmallInt limits it to
    ''' -32768..32767.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID As Short
        Get
            Return Me._ID
        End Get
        Set
            ' Equal values skip both events, so assigning the current ID again raises nothing.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description As String
        Get
            Return Me._Description
        End Get
        Set
            ' String.Equals treats two Nothing values as equal but Nothing and an empty string as
            ' different, so setting Nothing over an empty Description still raises both events.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="NVarChar(250)")>  _
    Public Property EntityCode As String
        Get
            Return Me._EntityCode
        End Get
        Set
            If (String.Equals(Me._EntityCode, value) = false) Then
                Me.SendPropertyChanging
                Me._EntityCode = value
                Me.SendPropertyChanged("EntityCode")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            ' Nullable Equals counts an empty Modifier equal to Nothing, so assigning Nothing to
            ' an unset Modifier raises nothing, while assigning Nothing over 5 raises both events.
            If (Me._Modifier.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is fixed length in SQL Server, so shorter text read back is space-padded; an
    ''' 8-character value returns with two trailing spaces, and String.Equals then treats it as
    ''' different from the unpadded text.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
    Public Property ModifiedDate As String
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
    Public Property Creator As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set
            ' Same Nullable comparison as Modifier: Nothing against an unset Creator is no change.
            If (Me._Creator.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
    Public Property CreatedDate As String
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
    ''' One-to-many link: child rows whose BI_GasModuleType member equals this ID make up the set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasModuleType_GasModuleTypeRule", Storage:="_GasModuleTypeRules", ThisKey:="ID", OtherKey:="BI_GasModuleType")>  _
    Public Property GasModuleTypeRules As EntitySet(Of GasModuleTypeRule)
        Get
            Return Me._GasModuleTypeRules
        End Get
        Set
            ' Assign copies the entities of value into the existing set instead of swapping the
            ' field, so the callbacks wired in the constructor keep running for them.
            Me._GasModuleTypeRules.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasModuleType_GasTariff", Storage:="_GasTariffs", ThisKey:="ID", OtherKey:="BI_GasModuleType")>  _
    Public Property GasTariffs As EntitySet(Of GasTariff)
        Get
            Return Me._GasTariffs
        End Get
        Set
            Me._GasTariffs.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasModuleType_UserApplicationGasModule", Storage:="_UserApplicationGasModules", ThisKey:="ID", OtherKey:="BI_GasModuleType")> _
    Public Property UserApplicationGasModules() As EntitySet(Of UserApplicationGasModule)
        Get
            Return Me._UserApplicationGasModules
        End Get
        Set(ByVal value As EntitySet(Of UserApplicationGasModule))
            Me._UserApplicationGasModules.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasModuleType_GasModule", Storage:="_GasModules", ThisKey:="ID", OtherKey:="BI_GasModuleType")>  _
    Public Property GasModules As EntitySet(Of GasModule)
        Get
            Return Me._GasModules
        End Get
        Set
            Me._GasModules.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raised only when a handler is attached, and always before the field write, so a listener can
    ''' capture the original state before the first change.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Called after the field is written, with the name of the public property that changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Runs when an entity is added to GasModuleTypeRules: this parent announces a change first,
    ''' then the child's BI_GasModuleType1 is pointed back here so both sides of the link agree.
    ''' </summary>
    Private Sub attach_GasModuleTypeRules(ByVal entity As GasModuleTypeRule)
        Me.SendPropertyChanging
        entity.BI_GasModuleType1 = Me
    End Sub

    ''' <summary>
    ''' Runs on removal from the set; the child is left with no parent reference.
    ''' </summary>
    Private Sub detach_GasModuleTypeRules(ByVal entity As GasModuleTypeRule)
        Me.SendPropertyChanging
        entity.BI_GasModuleType1 = Nothing
    End Sub

    ''' <summary>
    ''' Same pattern for a GasTariff added to GasTariffs.
    ''' </summary>
    Private Sub attach_GasTariffs(ByVal entity As GasTariff)
        Me.SendPropertyChanging
        entity.BI_GasModuleType1 = Me
    End Sub

    Private Sub detach_GasTariffs(ByVal entity As GasTariff)
        Me.SendPropertyChanging
        entity.BI_GasModuleType1 = Nothing
    End Sub

    ''' <summary>
    ''' Same pattern for a UserApplicationGasModule added to UserApplicationGasModules.
    ''' </summary>
    Private Sub attach_UserApplicationGasModules(ByVal entity As UserApplicationGasModule)
        Me.SendPropertyChanging
        entity.BI_GasModuleType1 = Me
    End Sub

    Private Sub detach_UserApplicationGasModules(ByVal entity As UserApplicationGasModule)
        Me.SendPropertyChanging
        entity.BI_GasModuleType1 = Nothing
    End Sub

    ''' <summary>
    ''' Same pattern for a GasModule added to GasModules; the detach below clears the reference
    ''' again.
    ''' </summary>
    Private Sub attach_GasModules(ByVal entity As GasModule)
        Me.SendPropertyChanging()
        entity.BI_GasModuleType1 = Me
    End Sub

    Private Sub detach_GasModules(ByVal entity As GasModule)
        Me.SendPropertyChanging()
        entity.BI_GasModuleType1 = Nothing
    End Sub
End Class
