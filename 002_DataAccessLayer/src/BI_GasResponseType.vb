' Maps one row of the dbo.BI_GasResponseType table for LINQ to SQL and keeps the object graph
' around it consistent. Each column property raises PropertyChanging before a real change and
' PropertyChanged after it, which is how the change tracker and any bound controls learn of edits.
' Two foreign-key columns are paired with EntityRef properties. Their setters move this object
' between the parents' BI_GasResponseTypes collections and copy the parent ID into the key field.
' Two EntitySet collections hold child GasModuleLog and GasModule rows, and their attach and
' detach callbacks set each child's back-reference so both sides agree.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.BI_GasResponseType")>
Public Class BI_GasResponseType
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is passed on every PropertyChanging, so
    ''' handlers learn that the object is about to change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Short

    Private _Description As String

    Private _EntityCode As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _MW_GasCostInclude As System.Nullable(Of Short)

    Private _PercentValue As System.Nullable(Of Double)

    Private _MW_GasReportType As System.Nullable(Of Short)

    ''' <summary>
    ''' Child rows whose BI_GasResponseType column holds this ID; created once in the constructor,
    ''' and the setter copies into it with Assign rather than replacing it.
    ''' </summary>
    Private _GasModuleLogs As EntitySet(Of GasModuleLog)

    Private _GasModules As EntitySet(Of GasModule)

    ''' <summary>
    ''' Reference to the parent row keyed by _MW_GasCostInclude; once it is loaded or assigned, the
    ''' scalar key can only change through MW_GasCostInclude1.
    ''' </summary>
    Private _MW_GasCostInclude1 As EntityRef(Of MW_GasCostInclude)

    Private _MW_GasReportType1 As EntityRef(Of MW_GasReportType)

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Public Sub New()
        ' The callbacks run when a child is added to or removed from a collection, letting this
        ' object set the child's back-reference.
        Me._GasModuleLogs = New EntitySet(Of GasModuleLog)(AddressOf Me.attach_GasModuleLogs, AddressOf Me.detach_GasModuleLogs)
        Me._GasModules = New EntitySet(Of GasModule)(AddressOf Me.attach_GasModules, AddressOf Me.detach_GasModules)
        Me._MW_GasCostInclude1 = New EntityRef(Of MW_GasCostInclude)()
        Me._MW_GasReportType1 = New EntityRef(Of MW_GasReportType)()
    End Sub

    ''' <summary>
    ''' The database generates the identity, and AutoSync.OnInsert copies it into _ID after the
    ''' insert, so a new object holds the default 0 until then.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set
            If (Me._ID <> value) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_Description", DbType:="NVarChar(250)")>
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' String.Equals treats two Nothing values as equal but Nothing and an empty string as
            ' different, so replacing Nothing with "" counts as a change.
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Column(Storage:="_EntityCode", DbType:="NVarChar(250)")>
    Public Property EntityCode() As String
        Get
            Return Me._EntityCode
        End Get
        Set
            If (String.Equals(Me._EntityCode, value) = False) Then
                Me.SendPropertyChanging()
                Me._EntityCode = value
                Me.SendPropertyChanged("EntityCode")
            End If
        End Set
    End Property

    <Column(Storage:="_Modifier", DbType:="Int")>
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is fixed width, so a shorter string comes back padded with spaces to ten
    ''' characters and compares unequal to the unpadded text.
    ''' </summary>
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set
            If (String.Equals(Me._ModifiedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_Creator", DbType:="Int")>
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set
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
        Set
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_GasCostInclude", DbType:="SmallInt")>
    Public Property MW_GasCostInclude() As System.Nullable(Of Short)
        Get
            Return Me._MW_GasCostInclude
        End Get
        Set
            If (Me._MW_GasCostInclude.Equals(value) = False) Then
                ' A loaded or assigned reference blocks direct key edits so key and reference
                ' cannot disagree; the throw happens before any event, leaving the field
                ' unchanged.
                If Me._MW_GasCostInclude1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_GasCostInclude = value
                Me.SendPropertyChanged("MW_GasCostInclude")
            End If
        End Set
    End Property

    <Column(Storage:="_PercentValue", DbType:="Float")>
    Public Property PercentValue() As System.Nullable(Of Double)
        Get
            Return Me._PercentValue
        End Get
        Set
            If (Me._PercentValue.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._PercentValue = value
                Me.SendPropertyChanged("PercentValue")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_GasReportType", DbType:="SmallInt")>
    Public Property MW_GasReportType() As System.Nullable(Of Short)
        Get
            Return Me._MW_GasReportType
        End Get
        Set
            If (Me._MW_GasReportType.Equals(value) = False) Then
                If Me._MW_GasReportType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_GasReportType = value
                Me.SendPropertyChanged("MW_GasReportType")
            End If
        End Set
    End Property

    <Association(Name:="BI_GasResponseType_GasModuleLog", Storage:="_GasModuleLogs", ThisKey:="ID", OtherKey:="BI_GasResponseType")>
    Public Property GasModuleLogs() As EntitySet(Of GasModuleLog)
        Get
            Return Me._GasModuleLogs
        End Get
        Set
            ' Assign replaces the contents of the existing EntitySet with the items of value, so
            ' the attach and detach callbacks still run for each item.
            Me._GasModuleLogs.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_GasResponseType_GasModule", Storage:="_GasModules", ThisKey:="ID", OtherKey:="BI_GasResponseType")>
    Public Property GasModules() As EntitySet(Of GasModule)
        Get
            Return Me._GasModules
        End Get
        Set
            Me._GasModules.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_GasCostInclude_BI_GasResponseType", Storage:="_MW_GasCostInclude1", ThisKey:="MW_GasCostInclude", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_GasCostInclude1() As MW_GasCostInclude
        Get
            Return Me._MW_GasCostInclude1.Entity
        End Get
        Set
            Dim previousValue As MW_GasCostInclude = Me._MW_GasCostInclude1.Entity
            ' The second test lets the first assignment run even when it repeats the current
            ' value, marking the reference as assigned so later direct key writes are refused.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MW_GasCostInclude1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' Entity is cleared before removing from the old parent's collection, so if that
                ' removal sets this property back to Nothing, the guard above sees no change and
                ' stops.
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_GasCostInclude1.Entity = Nothing
                    previousValue.BI_GasResponseTypes.Remove(Me)
                End If
                Me._MW_GasCostInclude1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.BI_GasResponseTypes.Add(Me)
                    ' The field is written directly because the MW_GasCostInclude setter would now
                    ' throw; a parent with ID 4 sets the key to 4, and Nothing leaves it empty.
                    Me._MW_GasCostInclude = value.ID
                Else
                    Me._MW_GasCostInclude = Nothing
                End If
                Me.SendPropertyChanged("MW_GasCostInclude1")
            End If
        End Set
    End Property

    <Association(Name:="MW_GasReportType_BI_GasResponseType", Storage:="_MW_GasReportType1", ThisKey:="MW_GasReportType", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_GasReportType1() As MW_GasReportType
        Get
            Return Me._MW_GasReportType1.Entity
        End Get
        Set
            Dim previousValue As MW_GasReportType = Me._MW_GasReportType1.Entity
            ' Same detach, attach and key-copy order as MW_GasCostInclude1; the change event names
            ' only MW_GasReportType1, not the key property.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MW_GasReportType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_GasReportType1.Entity = Nothing
                    previousValue.BI_GasResponseTypes.Remove(Me)
                End If
                Me._MW_GasReportType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.BI_GasResponseTypes.Add(Me)
                    Me._MW_GasReportType = value.ID
                Else
                    Me._MW_GasReportType = Nothing
                End If
                Me.SendPropertyChanged("MW_GasReportType1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised before each field is written, so the change tracker can keep the original values;
    ''' overridable so a derived class can extend it.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

    ''' <summary>
    ''' Runs when a log is added to GasModuleLogs; pointing its BI_GasResponseType1 at this object
    ''' keeps both ends of the association matched.
    ''' </summary>
    Private Sub attach_GasModuleLogs(ByVal entity As GasModuleLog)
        Me.SendPropertyChanging()
        entity.BI_GasResponseType1 = Me
    End Sub

    ''' <summary>
    ''' Runs when a log is removed, clearing its back-reference to this object.
    ''' </summary>
    Private Sub detach_GasModuleLogs(ByVal entity As GasModuleLog)
        Me.SendPropertyChanging()
        entity.BI_GasResponseType1 = Nothing
    End Sub

    ''' <summary>
    ''' Same back-reference handling for GasModules as for GasModuleLogs.
    ''' </summary>
    Private Sub attach_GasModules(ByVal entity As GasModule)
        Me.SendPropertyChanging()
        entity.BI_GasResponseType1 = Me
    End Sub

    Private Sub detach_GasModules(ByVal entity As GasModule)
        Me.SendPropertyChanging()
        entity.BI_GasResponseType1 = Nothing
    End Sub
End Class
