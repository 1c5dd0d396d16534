' Maps the dbo.MW_MemberCoreActivitySuppNazer table, a SmallInt key with a description, and
' exposes its child MemberCoreActivityCandidate rows through a LINQ to SQL EntitySet. The
' constructor wires the set to attach and detach callbacks, so adding or removing a candidate
' raises PropertyChanging here first and then updates that candidate's back-reference to this
' object.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_MemberCoreActivitySuppNazer")> _
Public Class MW_MemberCoreActivitySuppNazer
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Private Fields"
    Private _ID As Short
    Private _Description As String
    Private _MemberCoreActivityCandidates As EntitySet(Of MemberCoreActivityCandidate)
#End Region
    Public Sub New()
        MyBase.New()
        ' The set must exist before any load or Add, since the association's Storage points at
        ' this field; LINQ to SQL calls the two delegates on each Add and Remove.
        Me._MemberCoreActivityCandidates = New EntitySet(Of MemberCoreActivityCandidate)(AddressOf Me.attach_MemberCoreActivityCandidates, AddressOf Me.detach_MemberCoreActivityCandidates)
    End Sub

    ''' <summary>
    ''' Not IsDbGenerated, so the caller must assign a unique ID before inserting.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Short)
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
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
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ThisKey ID is matched against the candidate's MW_MemberCoreActivitySuppNazer member, so the
    ''' set holds candidates whose key equals this ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCoreActivitySuppNazer_MemberCoreActivityCandidate", Storage:="_MemberCoreActivityCandidates", ThisKey:="ID", OtherKey:="MW_MemberCoreActivitySuppNazer")> _
    Public Property MemberCoreActivityCandidates() As EntitySet(Of MemberCoreActivityCandidate)
        Get
            Return Me._MemberCoreActivityCandidates
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreActivityCandidate))
            ' Assign copies the given items into the existing set rather than replacing the
            ' reference, keeping the attach and detach callbacks wired.
            Me._MemberCoreActivityCandidates.Assign(value)
        End Set
    End Property

#Region "Change Notification "

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

#End Region


    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub


    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub


    ''' <summary>
    ''' Raises Changing on this parent before pointing the candidate at it, so listeners on the
    ''' parent hear of the change before the child's reference moves.
    ''' </summary>
    Private Sub attach_MemberCoreActivityCandidates(ByVal entity As MemberCoreActivityCandidate)
        Me.SendPropertyChanging()
        entity.MW_MemberCoreActivitySuppNazer1 = Me
    End Sub

    ''' <summary>
    ''' Reverse of attach, run when a candidate leaves the set: Changing is raised on the parent,
    ''' then the candidate's back-reference is cleared to Nothing.
    ''' </summary>
    Private Sub detach_MemberCoreActivityCandidates(ByVal entity As MemberCoreActivityCandidate)
        Me.SendPropertyChanging()
        entity.MW_MemberCoreActivitySuppNazer1 = Nothing
    End Sub
End Class
