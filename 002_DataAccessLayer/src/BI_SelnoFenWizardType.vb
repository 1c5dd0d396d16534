' Maps dbo.BI_SelnoFenWizardType rows to a LINQ to SQL object with an identity ID, a Description
' string and a nullable Integer EntityCode. It also holds the set of SelnoFenWizardStep rows that
' refer to it. Column setters skip equal values; otherwise they call the Changing hook, raise
' PropertyChanging, store the value, raise PropertyChanged and call the Changed hook, in that
' order. The constructor builds the EntitySet with attach and detach callbacks that keep each
' step's reference to this record matched to its membership in the set.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_SelnoFenWizardType")>  _
Partial Public Class BI_SelnoFenWizardType
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Row of dbo.BI_SelnoFenWizardType. A single shared args object is reused for every
    ''' PropertyChanging raise, so no allocation happens per write. Its empty property name tells a
    ''' listener that this record is about to change, but not which column.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _Description As String
    
    ''' <summary>
    ''' A nullable Integer over an Int column, where Nothing stands for NULL.
    ''' </summary>
    Private _EntityCode As System.Nullable(Of Integer)
    
    Private _SelnoFenWizardSteps As EntitySet(Of SelnoFenWizardStep)
    
    #Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
    Partial Private Sub OnIDChanging(ByVal value As Integer)
    End Sub
    Partial Private Sub OnIDChanged()
    End Sub
    Partial Private Sub OnDescriptionChanging(ByVal value As String)
    End Sub
    Partial Private Sub OnDescriptionChanged()
    End Sub
    Partial Private Sub OnEntityCodeChanging(ByVal value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnEntityCodeChanged()
    End Sub
    #End Region
    
    ''' <summary>
    ''' The step set is built before OnCreated runs, so a hook implementation can already use it.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._SelnoFenWizardSteps = New EntitySet(Of SelnoFenWizardStep)(AddressOf Me.attach_SelnoFenWizardSteps, AddressOf Me.detach_SelnoFenWizardSteps)
        Me.OnCreated
    End Sub
    
    ''' <summary>
    ''' The database generates the key, and AutoSync.OnInsert copies it into _ID after an insert.
    ''' Loaded rows fill _ID through Storage without calling this setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set
            If ((Me._ID = value)  _
                        = false) Then
                Me.OnIDChanging(value)
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
                Me.OnIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' String.Equals is case-sensitive and treats Nothing as equal only to Nothing, so "a"
            ' to "A" raises the events.
            If (String.Equals(Me._Description, value) = false) Then
                Me.OnDescriptionChanging(value)
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
                Me.OnDescriptionChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="Int")>  _
    Public Property EntityCode() As System.Nullable(Of Integer)
        Get
            Return Me._EntityCode
        End Get
        Set
            ' Nullable Equals treats Nothing as equal to Nothing while 3 and Nothing differ, so
            ' only a real change raises the events.
            If (Me._EntityCode.Equals(value) = false) Then
                Me.OnEntityCodeChanging(value)
                Me.SendPropertyChanging
                Me._EntityCode = value
                Me.SendPropertyChanged("EntityCode")
                Me.OnEntityCodeChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_SelnoFenWizardType_SelnoFenWizardStep", Storage:="_SelnoFenWizardSteps", ThisKey:="ID", OtherKey:="BI_SelnoFenWizardType")>  _
    Public Property SelnoFenWizardSteps() As EntitySet(Of SelnoFenWizardStep)
        Get
            Return Me._SelnoFenWizardSteps
        End Get
        Set
            ' Assign changes the contents of the existing set, which keeps the callbacks wired in
            ' the constructor.
            Me._SelnoFenWizardSteps.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raises only when a handler is attached, passing the shared nameless args from the field
    ''' above.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Builds new args per call so listeners receive the name of the column that changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, (New PropertyChangedEventArgs(propertyName)))
        End If
    End Sub
    
    Private Sub attach_SelnoFenWizardSteps(ByVal entity As SelnoFenWizardStep)
        Me.SendPropertyChanging
        ' OtherKey BI_SelnoFenWizardType is the step's key column. BI_SelnoFenWizardType1 is the
        ' step's reference to this record.
        entity.BI_SelnoFenWizardType1 = Me
    End Sub
    
    ''' <summary>
    ''' Runs when a step leaves the set; this record announces the change before the step's
    ''' reference is cleared.
    ''' </summary>
    Private Sub detach_SelnoFenWizardSteps(ByVal entity As SelnoFenWizardStep)
        Me.SendPropertyChanging
        entity.BI_SelnoFenWizardType1 = Nothing
    End Sub
End Class
