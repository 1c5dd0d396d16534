' Maps rows of dbo.MW_GasModuleStep to objects for LINQ to SQL, with change-notifying scalar
' properties and three child collections keyed by ID. Setters raise PropertyChanging, write the
' field, then raise PropertyChanged, and only when the value differs. The EntitySet callbacks
' wired in the constructor set each child's MW_GasModuleStep1 to this instance when it is added to
' a set and to Nothing when it is removed. ID is not generated by the database, so callers supply
' it.
Imports System.ComponentModel
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.Linq.Expressions

#Region "GasTariff"
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_GasModuleStep")>  _
Public Class MW_GasModuleStep
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Short

    Private _Description As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    ''' <summary>
    ''' A plain nullable number column; this class maps no association on it.
    ''' </summary>
    Private _MW_GasMemberType As System.Nullable(Of Short)

    Private _GasModuleTariffTypeHistories As EntitySet(Of GasModuleTariffTypeHistory)

    Private _GasModuleLogs As EntitySet(Of GasModuleLog)

    Private _GasModules As EntitySet(Of GasModule)

    Public Sub New()
        MyBase.New
        ' Each set needs its callbacks before use, since Add, Remove and Assign on a set all route
        ' through them.
        Me._GasModuleTariffTypeHistories = New EntitySet(Of GasModuleTariffTypeHistory)(AddressOf Me.attach_GasModuleTariffTypeHistories, AddressOf Me.detach_GasModuleTariffTypeHistories)
        Me._GasModuleLogs = New EntitySet(Of GasModuleLog)(AddressOf Me.attach_GasModuleLogs, AddressOf Me.detach_GasModuleLogs)
        Me._GasModules = New EntitySet(Of GasModule)(AddressOf Me.attach_GasModules, AddressOf Me.detach_GasModules)
    End Sub

    ''' <summary>
    ''' Not database-generated, so the caller must set a unique ID before insert; a new instance
    ''' left unset sends its default 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID As Short
        Get
            Return Me._ID
        End Get
        Set
            ' Assigning the current value, e.g. 3 to 3, raises nothing and leaves the entity
            ' unchanged for tracking.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250) NOT NULL", CanBeNull:=false)>  _
    Public Property Description As String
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            ' Nullable.Equals matches Nothing with Nothing, so clearing an already empty Modifier
            ' raises no events.
            If (Me._Modifier.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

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

    ''' <summary>
    ''' Unlike a NOT NULL Int column, Creator here may stay Nothing through an insert.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
    Public Property Creator As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set
            ' Nothing to 12 fails the Equals test and raises both events; 12 to 12 raises none.
            If (Me._Creator.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable NChar(10) text; SQL Server pads a short value with trailing spaces, so a reread
    ''' value may not equal the string that was set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
    Public Property CreatedDate As String
        Get
            Return Me._CreatedDate
        End Get
        Set
            ' String.Equals is used in its shared form so a Nothing stored value compares without
            ' throwing.
            If (String.Equals(Me._CreatedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_GasMemberType", DbType:="SmallInt")>  _
    Public Property MW_GasMemberType As System.Nullable(Of Short)
        Get
            Return Me._MW_GasMemberType
        End Get
        Set
            If (Me._MW_GasMemberType.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MW_GasMemberType = value
                Me.SendPropertyChanged("MW_GasMemberType")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_GasModuleStep_GasModuleTariffTypeHistory", Storage:="_GasModuleTariffTypeHistories", ThisKey:="ID", OtherKey:="MW_GasModuleStep")>  _
    Public Property GasModuleTariffTypeHistories As EntitySet(Of GasModuleTariffTypeHistory)
        Get
            Return Me._GasModuleTariffTypeHistories
        End Get
        Set
            ' Assign swaps contents into the existing set, keeping the callbacks so every removed
            ' child is detached and every new one attached.
            Me._GasModuleTariffTypeHistories.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_GasModuleStep_GasModuleLog", Storage:="_GasModuleLogs", ThisKey:="ID", OtherKey:="MW_GasModuleStep")>  _
    Public Property GasModuleLogs As EntitySet(Of GasModuleLog)
        Get
            Return Me._GasModuleLogs
        End Get
        Set
            Me._GasModuleLogs.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_GasModuleStep_GasModule", Storage:="_GasModules", ThisKey:="ID", OtherKey:="MW_GasModuleStep")>  _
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

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is Nothing when nobody has subscribed, and then the raise is
        ' skipped.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            ' The shared empty-name args are sent, so a listener cannot tell which property is
            ' changing.
            RaiseEvent PropertyChanging(Me, MW_GasModuleStep.emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            ' The property name travels with each PropertyChanged, e.g. "MW_GasMemberType".
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Runs when a history row joins the set: this entity signals a change, then becomes the row's
    ''' MW_GasModuleStep1.
    ''' </summary>
    Private Sub attach_GasModuleTariffTypeHistories(ByVal entity As GasModuleTariffTypeHistory)
        Me.SendPropertyChanging
        entity.MW_GasModuleStep1 = Me
    End Sub

    ''' <summary>
    ''' Runs on removal and clears the row's MW_GasModuleStep1 after the same change signal.
    ''' </summary>
    Private Sub detach_GasModuleTariffTypeHistories(ByVal entity As GasModuleTariffTypeHistory)
        Me.SendPropertyChanging
        entity.MW_GasModuleStep1 = Nothing
    End Sub

    Private Sub attach_GasModuleLogs(ByVal entity As GasModuleLog)
        Me.SendPropertyChanging
        entity.MW_GasModuleStep1 = Me
    End Sub

    Private Sub detach_GasModuleLogs(ByVal entity As GasModuleLog)
        Me.SendPropertyChanging
        entity.MW_GasModuleStep1 = Nothing
    End Sub

    ''' <summary>
    ''' GasModules follow the same attach rule as the other two sets, pointing the module back at
    ''' this step.
    ''' </summary>
    Private Sub attach_GasModules(ByVal entity As GasModule)
        Me.SendPropertyChanging
        entity.MW_GasModuleStep1 = Me
    End Sub

    Private Sub detach_GasModules(ByVal entity As GasModule)
        Me.SendPropertyChanging
        entity.MW_GasModuleStep1 = Nothing
    End Sub
End Class
#End Region
