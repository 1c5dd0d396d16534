' Maps the dbo.MW_CondemnationStatuse lookup table for LINQ to SQL: a SmallInt key, an optional
' description and the MemberCoreCondemnation rows whose MW_CondemnationStatuse column holds this
' ID. Scalar setters raise PropertyChanging and PropertyChanged only on a real change. The
' constructor wires the child set to attach and detach callbacks. Adding or removing a child
' through the set therefore also sets or clears that child's reference back to this object.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_CondemnationStatuse")> _
Public Class MW_CondemnationStatuse
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private _ID As Short

    Private _Description As String

    Private _MemberCoreCondemnations As EntitySet(Of MemberCoreCondemnation)

    Public Sub New()

        ' The set must exist before any child is added, and binding the callbacks here keeps both
        ' sides of the relationship in step.
        Me._MemberCoreCondemnations = New EntitySet(Of MemberCoreCondemnation)(AddressOf Me.attach_MemberCoreCondemnations, AddressOf Me.detach_MemberCoreCondemnations)
    End Sub

    ''' <summary>
    ''' The key is not database generated, so the caller supplies ID before inserting; if it is
    ''' never set, it stays 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(value As Short)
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
        Set(value As String)
            ' Shared String.Equals accepts Nothing on either side and compares ordinally, so a
            ' change in letter case alone still counts as a change.
            If (String.Equals(Me._Description, value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_CondemnationStatuse_MemberCoreCondemnation", Storage:="_MemberCoreCondemnations", ThisKey:="ID", OtherKey:="MW_CondemnationStatuse")> _
    Public Property MemberCoreCondemnations() As EntitySet(Of MemberCoreCondemnation)
        Get
            Return Me._MemberCoreCondemnations
        End Get
        Set(value As EntitySet(Of MemberCoreCondemnation))
            ' Assign replaces the contents of the existing set with the given items instead of
            ' swapping the instance, so the attach and detach callbacks stay in force.
            Me._MemberCoreCondemnations.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Reports this parent as changing, then points the added child's MW_CondemnationStatuse1 at
    ''' this instance.
    ''' </summary>
    Private Sub attach_MemberCoreCondemnations(entity As MemberCoreCondemnation)
        Me.SendPropertyChanging()
        entity.MW_CondemnationStatuse1 = Me
    End Sub

    ''' <summary>
    ''' Clearing the removed child's MW_CondemnationStatuse1 keeps it from still pointing at this
    ''' status.
    ''' </summary>
    Private Sub detach_MemberCoreCondemnations(entity As MemberCoreCondemnation)
        Me.SendPropertyChanging()
        entity.MW_CondemnationStatuse1 = Nothing
    End Sub
End Class
