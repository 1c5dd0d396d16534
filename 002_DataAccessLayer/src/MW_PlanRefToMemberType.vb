' Maps one lookup row of dbo.MW_PlanRefToMemberType for LINQ to SQL: a SmallInt key, a description
' and the OwnerPlanRequest rows that refer to it. Each setter notifies listeners before and after
' a real change. Adding a request to or removing it from OwnerPlanRequests runs a callback that
' sets or clears that request's MW_PlanRefToMemberType1 pointer.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Data.Linq
<Table(Name:="dbo.MW_PlanRefToMemberType")> _
Public Class MW_PlanRefToMemberType
    Implements INotifyPropertyChanging, INotifyPropertyChanged


#Region "Change Notification Events"

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' PropertyChanging always reuses this nameless args object.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)


#End Region

    Public Sub New()
        MyBase.New()
    End Sub

    'Column attribute is required for an object to be transformed into database row
    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property ID() As Short
        Get
            ' The caller must set this key because the database does not generate it; until then
            ' it reads 0.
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

    'Column attribute is required for an object to be transformed into database row
    <Column(Storage:="_Description", DbType:="NVarChar(250)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            ' Change detection is ordinal and tolerates Nothing on either side.
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    'Association attribute is required for a relation between two objects
    <Association(Name:="MW_PlanRefToMemberType_OwnerPlanRequest", OtherKey:="MW_PlanRefToMemberType", Storage:="_OwnerPlanRequests", ThisKey:="ID")> _
    Public Property OwnerPlanRequests() As EntitySet(Of OwnerPlanRequest)
        Get
            ' Holds the requests whose MW_PlanRefToMemberType column equals this ID. By default
            ' they load on first use.
            Return Me._OwnerPlanRequests
        End Get
        Set(ByVal value As EntitySet(Of OwnerPlanRequest))
            ' Assign keeps the same set instance, so its wired callbacks handle every item added
            ' or removed.
            Me._OwnerPlanRequests.Assign(value)
        End Set
    End Property
#Region "Change Send Events"

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

#End Region


    Private _ID As Short

    Private _Description As String

    ''' <summary>
    ''' The callbacks are passed to the EntitySet in its initializer.
    ''' </summary>
    Private _OwnerPlanRequests As EntitySet(Of OwnerPlanRequest) = New EntitySet(Of OwnerPlanRequest)(AddressOf Me.attach_OwnerPlanRequests, AddressOf Me.detach_OwnerPlanRequests)
  

    'Part of code that will be generated automatically.
    Private Sub attach_OwnerPlanRequests(ByVal entity As OwnerPlanRequest)
        Me.SendPropertyChanging()
        ' This points the added request back at this lookup row.
        entity.MW_PlanRefToMemberType1 = Me
    End Sub

    'Part of code that will be generated automatically.
    Private Sub detach_OwnerPlanRequests(ByVal entity As OwnerPlanRequest)
        Me.SendPropertyChanging()
        ' This clears the pointer of a request removed from the set.
        entity.MW_PlanRefToMemberType1 = Nothing
    End Sub

End Class
