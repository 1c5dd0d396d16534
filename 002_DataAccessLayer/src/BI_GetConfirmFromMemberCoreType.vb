' A LINQ to SQL entity mapped to the dbo.BI_GetConfirmFromMemberCoreType table, holding an integer
' key, a description and the ProjectNIDGetConfirmFromMemberCore rows whose
' BI_GetConfirmFromMemberCoreType column matches that key. Each setter raises PropertyChanging
' before it stores a value and PropertyChanged after, and only when the value really differs, so a
' change tracker sees every edit. The constructor builds the child EntitySet with attach and
' detach callbacks that set or clear each child's BI_GetConfirmFromMemberCoreType1 back-reference,
' so both ends of the link stay in step as items are added or removed.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.BI_GetConfirmFromMemberCoreType")> _
Public Class BI_GetConfirmFromMemberCoreType
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name serves every PropertyChanging event, so no
    ''' object is allocated per change, but listeners cannot learn from it which property is
    ''' changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Integer

    Private _Description As String

    Private _ProjectNIDGetConfirmFromMemberCores As EntitySet(Of ProjectNIDGetConfirmFromMemberCore)

    Public Sub New()
        MyBase.New()
        ' The callbacks must be wired here, before any child is added, or added children would not
        ' get their back-reference set.
        Me._ProjectNIDGetConfirmFromMemberCores = New EntitySet(Of ProjectNIDGetConfirmFromMemberCore)(AddressOf Me.attach_ProjectNIDGetConfirmFromMemberCores, AddressOf Me.detach_ProjectNIDGetConfirmFromMemberCores)
    End Sub

    ''' <summary>
    ''' The key is not marked as database-generated, so the caller must assign ID before the row is
    ''' inserted.
    ''' </summary>
    <Column(Storage:="_ID", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Integer)
            ' Assigning the current value again raises no events and marks nothing as changed.
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_Description", DbType:="NVarChar(250)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Children join on their BI_GetConfirmFromMemberCoreType column equal to this ID, for example
    ''' ID 3 gathers every child whose column holds 3.
    ''' </summary>
    <Association(Name:="BI_GetConfirmFromMemberCoreType_ProjectNIDGetConfirmFromMemberCore", Storage:="_ProjectNIDGetConfirmFromMemberCores", ThisKey:="ID", OtherKey:="BI_GetConfirmFromMemberCoreType")> _
    Public Property ProjectNIDGetConfirmFromMemberCores() As EntitySet(Of ProjectNIDGetConfirmFromMemberCore)
        Get
            Return Me._ProjectNIDGetConfirmFromMemberCores
        End Get
        Set(ByVal value As EntitySet(Of ProjectNIDGetConfirmFromMemberCore))
            ' Assign copies the given items into the existing set instead of replacing it, so the
            ' attach and detach callbacks keep firing for them.
            Me._ProjectNIDGetConfirmFromMemberCores.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' Events are raised only when at least one handler is subscribed.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_ProjectNIDGetConfirmFromMemberCores(ByVal entity As ProjectNIDGetConfirmFromMemberCore)
        ' Changing is signalled first so the tracker records this entity before the child's
        ' reference is pointed at it.
        Me.SendPropertyChanging()
        entity.BI_GetConfirmFromMemberCoreType1 = Me
    End Sub

    Private Sub detach_ProjectNIDGetConfirmFromMemberCores(ByVal entity As ProjectNIDGetConfirmFromMemberCore)
        ' Clearing the child's reference also lets the child clear its own key column.
        Me.SendPropertyChanging()
        entity.BI_GetConfirmFromMemberCoreType1 = Nothing
    End Sub
End Class
