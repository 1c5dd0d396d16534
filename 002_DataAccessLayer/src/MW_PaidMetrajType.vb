' Maps rows of the dbo.MW_PaidMetrajType table to objects for LINQ to SQL: a SmallInt key, a
' description and an optional Int key into BI_ProjectReqType. Each column setter raises
' PropertyChanging before it stores a value and PropertyChanged after, so a tracking DataContext
' sees every change. Two EntitySet collections hold the PaidProjectNIDInMetraj and
' PaidProjectNIDInMetrajHistory rows whose MW_PaidMetrajType column matches ID. Their attach and
' detach handlers point each child back at this object. The BI_ProjectReqType1 reference keeps the
' raw key, the related object and that object's MW_PaidMetrajTypes collection in step.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.MW_PaidMetrajType")> _
Public Class MW_PaidMetrajType
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One instance is shared by every object and every change. The empty property name tells
    ''' listeners only that something is about to change, and no args object is allocated per set.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Short

    Private _Description As String

    Private _BI_ProjectReqType As Nullable(Of Integer)

    Private _PaidProjectNIDInMetrajs As EntitySet(Of PaidProjectNIDInMetraj)

    Private _PaidProjectNIDInMetrajHistories As EntitySet(Of PaidProjectNIDInMetrajHistory)

    ''' <summary>
    ''' Holds the loaded or assigned BI_ProjectReqType object; the BI_ProjectReqType field above is
    ''' the raw key for the same link, and the two setters below keep them consistent.
    ''' </summary>
    Private _BI_ProjectReqType1 As EntityRef(Of BI_ProjectReqType)

#Region "Extensibility Method Definitions"
#End Region

    Public Sub New()
        ' The callbacks run whenever an item is added to or removed from a collection, so each
        ' child's back-reference follows its membership.
        _PaidProjectNIDInMetrajs = New EntitySet(Of PaidProjectNIDInMetraj)(AddressOf attach_PaidProjectNIDInMetrajs, AddressOf detach_PaidProjectNIDInMetrajs)
        _PaidProjectNIDInMetrajHistories = New EntitySet(Of PaidProjectNIDInMetrajHistory)(AddressOf attach_PaidProjectNIDInMetrajHistories, AddressOf detach_PaidProjectNIDInMetrajHistories)
        _BI_ProjectReqType1 = Nothing
    End Sub

    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Short)
            If ((Me._ID = value) = False) Then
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
            ' The shared String.Equals accepts Nothing on either side, so writing Nothing over
            ' Nothing raises no events.
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Column(Storage:="_BI_ProjectReqType", DbType:="Int")> _
    Public Property BI_ProjectReqType() As Nullable(Of Integer)
        Get
            Return Me._BI_ProjectReqType
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Nullable Equals treats two empty values as equal. Once the related object is loaded
            ' or assigned, the key may change only through BI_ProjectReqType1, so this setter
            ' throws.
            If (Me._BI_ProjectReqType.Equals(value) = False) Then
                If Me._BI_ProjectReqType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._BI_ProjectReqType = value
                Me.SendPropertyChanged("BI_ProjectReqType")
            End If
        End Set
    End Property

    <Association(Name:="MW_PaidMetrajType_PaidProjectNIDInMetraj", Storage:="_PaidProjectNIDInMetrajs", ThisKey:="ID", OtherKey:="MW_PaidMetrajType")> _
    Public Property PaidProjectNIDInMetrajs() As EntitySet(Of PaidProjectNIDInMetraj)
        Get
            Return Me._PaidProjectNIDInMetrajs
        End Get
        Set(ByVal value As EntitySet(Of PaidProjectNIDInMetraj))
            ' Assign replaces the contents of the existing set, so its attach and detach callbacks
            ' stay in place.
            Me._PaidProjectNIDInMetrajs.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_PaidMetrajType_PaidProjectNIDInMetrajHistory", Storage:="_PaidProjectNIDInMetrajHistories", ThisKey:="ID", OtherKey:="MW_PaidMetrajType")> _
    Public Property PaidProjectNIDInMetrajHistories() As EntitySet(Of PaidProjectNIDInMetrajHistory)
        Get
            Return Me._PaidProjectNIDInMetrajHistories
        End Get
        Set(ByVal value As EntitySet(Of PaidProjectNIDInMetrajHistory))
            Me._PaidProjectNIDInMetrajHistories.Assign(value)
        End Set
    End Property

    <Association(Name:="BI_ProjectReqType_MW_PaidMetrajType", Storage:="_BI_ProjectReqType1", ThisKey:="BI_ProjectReqType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_ProjectReqType1() As BI_ProjectReqType
        Get
            Return Me._BI_ProjectReqType1.Entity
        End Get
        Set(ByVal value As BI_ProjectReqType)
            Dim previousValue As BI_ProjectReqType = Me._BI_ProjectReqType1.Entity
            ' Also runs when the reference was never loaded or assigned, so even a first
            ' assignment of Nothing marks it as assigned.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._BI_ProjectReqType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' Clearing the reference before Remove means any callback from that collection
                    ' into this setter finds Nothing already stored and does nothing.
                    Me._BI_ProjectReqType1.Entity = Nothing
                    previousValue.MW_PaidMetrajTypes.Remove(Me)
                End If
                Me._BI_ProjectReqType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MW_PaidMetrajTypes.Add(Me)
                    ' The raw key follows the object: a value whose ID is 5 sets the key to 5, and
                    ' Nothing empties it.
                    Me._BI_ProjectReqType = value.ID
                Else
                    Me._BI_ProjectReqType = Nothing
                End If
                Me.SendPropertyChanged("BI_ProjectReqType1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_PaidProjectNIDInMetrajs(ByVal entity As PaidProjectNIDInMetraj)
        Me.SendPropertyChanging()
        ' Raises this object's changing event because its collection changed, then links the child
        ' back to it.
        entity.MW_PaidMetrajType1 = Me
    End Sub

    Private Sub detach_PaidProjectNIDInMetrajs(ByVal entity As PaidProjectNIDInMetraj)
        Me.SendPropertyChanging()
        ' Counterpart of attach: the removed child's reference is set to Nothing.
        entity.MW_PaidMetrajType1 = Nothing
    End Sub

    Private Sub attach_PaidProjectNIDInMetrajHistories(ByVal entity As PaidProjectNIDInMetrajHistory)
        Me.SendPropertyChanging()
        entity.MW_PaidMetrajType1 = Me
    End Sub

    Private Sub detach_PaidProjectNIDInMetrajHistories(ByVal entity As PaidProjectNIDInMetrajHistory)
        Me.SendPropertyChanging()
        entity.MW_PaidMetrajType1 = Nothing
    End Sub
End Class
