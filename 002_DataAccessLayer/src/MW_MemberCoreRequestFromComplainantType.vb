' Maps rows of the dbo.MW_MemberCoreRequestFromComplainantType table as a LINQ to SQL entity. Each
' row has an identity key, a description of up to 250 characters, and the collection of
' MemberCoreRequestFromComplainant rows whose key points at it. Property setters raise
' PropertyChanging before a real change and PropertyChanged after it. The constructor wires the
' child collection to attach and detach callbacks, so adding or removing a child also rewrites
' that child's back-reference and key.
Option Strict On
Option Explicit On
Option Infer Off


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_MemberCoreRequestFromComplainantType")> _
Public Class MW_MemberCoreRequestFromComplainantType
    Implements System.ComponentModel.INotifyPropertyChanging
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name serves every PropertyChanging raise, so
    ''' nothing is allocated per change, but listeners cannot tell from it which property is about
    ''' to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Integer

    Private _Description As String

    Private _MemberCoreRequestFromComplainants As System.Data.Linq.EntitySet(Of MemberCoreRequestFromComplainant)

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Public Sub New()
        MyBase.New()
        Me._MemberCoreRequestFromComplainants = New System.Data.Linq.EntitySet(Of MemberCoreRequestFromComplainant)(AddressOf Me.attach_MemberCoreRequestFromComplainants, AddressOf Me.detach_MemberCoreRequestFromComplainants)
    End Sub

    ''' <summary>
    ''' The identity column supplies this value on insert, and AutoSync.OnInsert copies it back into
    ''' the object afterwards.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Integer)
            ' Assigning the value already held does nothing, and no events are raised.
            If ((Me._ID = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCoreRequestFromComplainantType_MemberCoreRequestFromComplainant", Storage:="_MemberCoreRequestFromComplainants", ThisKey:="ID", OtherKey:="MW_MemberCoreRequestFromComplainantType")> _
    Public Property MemberCoreRequestFromComplainants() As System.Data.Linq.EntitySet(Of MemberCoreRequestFromComplainant)
        Get
            Return Me._MemberCoreRequestFromComplainants
        End Get
        Set(ByVal value As System.Data.Linq.EntitySet(Of MemberCoreRequestFromComplainant))
            ' Assign replaces the contents of the existing set instead of swapping the reference,
            ' so the attach and detach callbacks wired in the constructor keep firing for each
            ' item moved in or out.
            Me._MemberCoreRequestFromComplainants.Assign(value)
        End Set
    End Property

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Runs when a child enters the collection. Setting the child's reference runs its setter,
    ''' which also writes the child's integer key; for example, a type with ID 4 gives the child key
    ''' 4.
    ''' </summary>
    Private Sub attach_MemberCoreRequestFromComplainants(ByVal entity As MemberCoreRequestFromComplainant)
        Me.SendPropertyChanging
        entity.MW_MemberCoreRequestFromComplainantType1 = Me
    End Sub

    ''' <summary>
    ''' Runs when a child leaves the collection. Clearing the child's reference makes its setter set
    ''' the child's key to Nothing, which leaves a null foreign key; the row itself is not deleted
    ''' here.
    ''' </summary>
    Private Sub detach_MemberCoreRequestFromComplainants(ByVal entity As MemberCoreRequestFromComplainant)
        Me.SendPropertyChanging
        entity.MW_MemberCoreRequestFromComplainantType1 = Nothing
    End Sub
End Class
