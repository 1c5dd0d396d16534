' Defines LINQ to SQL entity classes for two tables, each raising PropertyChanging before and
' PropertyChanged after every real value change so a DataContext can track edits.
' SendInformationSchdule keeps two foreign keys, each paired with a lazily loaded EntityRef to its
' parent row. Setting a reference updates the matching key and moves this row between the parents'
' child collections. Once a reference is loaded or assigned, writing its key directly throws.
' MW_ValidationForOffice is a parent whose EntitySet calls attach and detach handlers that set
' each child's back-reference.
Option Strict Off
Imports SelnoFenEnum
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

#Region "OutRegion "
<Table(Name:="dbo.SendInformationSchdule")> _
Partial Public Class SendInformationSchdule
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    ''' <summary>
    ''' One shared instance with an empty property name is reused for every changing notification,
    ''' so no object is allocated per change, but listeners cannot tell which property is about to
    ''' change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    Private _ID As Decimal
    Private _SendMemberCoreInformation As Nullable(Of Decimal)
    Private _SchduleSendInformation As Integer
    ''' <summary>
    ''' The EntityRef holds the parent row and loads it only when Entity is first read.
    ''' </summary>
    Private _SchduleSendInformation1 As EntityRef(Of SchduleSendInformation)
    Private _SendMemberCoreInformation1 As EntityRef(Of SendMemberCoreInformation)
    Public Sub New()
        ' Casting Nothing gives the default EntityRef, which has no loaded or assigned value, so
        ' the key setters accept writes until the reference is touched.
        Me._SchduleSendInformation1 = CType(Nothing, EntityRef(Of SchduleSendInformation))
        Me._SendMemberCoreInformation1 = CType(Nothing, EntityRef(Of SendMemberCoreInformation))
    End Sub
    ''' <summary>
    ''' The database generates this identity, and AutoSync copies the generated value back into _ID
    ''' after an insert.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Events fire only on a real change, so assigning the same value does not mark the
            ' entity as modified.
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    <Column(Storage:="_SendMemberCoreInformation", DbType:="Decimal(36,0)")> _
    Public Property SendMemberCoreInformation() As Nullable(Of Decimal)
        Get
            Return Me._SendMemberCoreInformation
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Nullable Equals compares Nothing safely. Nothing against Nothing counts as equal,
            ' while Nothing against 5 does not.
            If (Me._SendMemberCoreInformation.Equals(value) = False) Then
                ' After the parent object is loaded or assigned, the key may only change through
                ' SendMemberCoreInformation1, so the key and the object cannot disagree.
                If Me._SendMemberCoreInformation1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._SendMemberCoreInformation = value
                Me.SendPropertyChanged("SendMemberCoreInformation")
            End If
        End Set
    End Property
    <Column(Storage:="_SchduleSendInformation", DbType:="Int NOT NULL")> _
    Public Property SchduleSendInformation() As Integer
        Get
            Return Me._SchduleSendInformation
        End Get
        Set(ByVal value As Integer)
            If ((Me._SchduleSendInformation = value) _
                        = False) Then
                If Me._SchduleSendInformation1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._SchduleSendInformation = value
                Me.SendPropertyChanged("SchduleSendInformation")
            End If
        End Set
    End Property
    <Association(Name:="SchduleSendInformation_SendInformationSchdule", Storage:="_SchduleSendInformation1", ThisKey:="SchduleSendInformation", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property SchduleSendInformation1() As SchduleSendInformation
        Get
            Return Me._SchduleSendInformation1.Entity
        End Get
        Set(ByVal value As SchduleSendInformation)
            Dim previousValue As SchduleSendInformation = Me._SchduleSendInformation1.Entity
            ' The setter also runs when the reference was never loaded, so even a first assignment
            ' of Nothing marks the reference as assigned.
            If ((Object.Equals(previousValue, value) _
                        = False) _
                        OrElse (Me._SchduleSendInformation1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' This clears the reference before removing the row from the old parent's set.
                    ' If that removal calls back into this setter with Nothing, both values are
                    ' then equal and the callback does nothing more.
                    Me._SchduleSendInformation1.Entity = Nothing
                    previousValue.SendInformationSchdules.Remove(Me)
                End If
                Me._SchduleSendInformation1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.SendInformationSchdules.Add(Me)
                    ' The key is written to the field, not through the SchduleSendInformation
                    ' property, because that setter would throw now that the reference is
                    ' assigned.
                    Me._SchduleSendInformation = value.ID
                Else
                    ' The key column is non-nullable, so clearing the parent leaves the key at 0.
                    ' Setting SchduleSendInformation1 = Nothing therefore gives
                    ' SchduleSendInformation = 0.
                    Me._SchduleSendInformation = 0
                End If
                Me.SendPropertyChanged("SchduleSendInformation1")
            End If
        End Set
    End Property
    <Association(Name:="SendMemberCoreInformation_SendInformationSchdule", Storage:="_SendMemberCoreInformation1", ThisKey:="SendMemberCoreInformation", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property SendMemberCoreInformation1() As SendMemberCoreInformation
        Get
            Return Me._SendMemberCoreInformation1.Entity
        End Get
        Set(ByVal value As SendMemberCoreInformation)
            Dim previousValue As SendMemberCoreInformation = Me._SendMemberCoreInformation1.Entity
            If ((Object.Equals(previousValue, value) _
                        = False) _
                        OrElse (Me._SendMemberCoreInformation1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._SendMemberCoreInformation1.Entity = Nothing
                    previousValue.SendInformationSchdules.Remove(Me)
                End If
                Me._SendMemberCoreInformation1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.SendInformationSchdules.Add(Me)
                    Me._SendMemberCoreInformation = value.ID
                Else
                    ' Unlike the Int key above, this key is nullable, so clearing the parent sets
                    ' it to Nothing.
                    Me._SendMemberCoreInformation = Nothing
                End If
                Me.SendPropertyChanged("SendMemberCoreInformation1")
            End If
        End Set
    End Property
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' This runs before the field is written, and the event is raised only when a handler is
    ''' attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Me.PropertyChangingEvent IsNot Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Me.PropertyChangedEvent IsNot Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
<Table(Name:="dbo.MW_ValidationForOffice")> _
Partial Public Class MW_ValidationForOffice
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    Private _ID As Short
    Private _Description As String
    Private _BI_ProjectReqTypes As EntitySet(Of BI_ProjectReqType)
    Public Sub New()
        ' The EntitySet calls attach_BI_ProjectReqTypes on each added child and
        ' detach_BI_ProjectReqTypes on each removed child, which keeps the child side of the
        ' association in step.
        Me._BI_ProjectReqTypes = New EntitySet(Of BI_ProjectReqType)(AddressOf Me.attach_BI_ProjectReqTypes, AddressOf Me.detach_BI_ProjectReqTypes)
    End Sub
    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)> _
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
    <Column(Storage:="_Description", DbType:="NVarChar(250)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            ' Shared String.Equals accepts Nothing on either side, so changing a Nothing
            ' description to text raises events without throwing.
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    <Association(Name:="MW_ValidationForOffice_BI_ProjectReqType", Storage:="_BI_ProjectReqTypes", ThisKey:="ID", OtherKey:="MW_ValidationForOffice")> _
    Public Property BI_ProjectReqTypes() As EntitySet(Of BI_ProjectReqType)
        Get
            Return Me._BI_ProjectReqTypes
        End Get
        Set(ByVal value As EntitySet(Of BI_ProjectReqType))
            ' Assign replaces the contents of the existing set instead of swapping the instance,
            ' so the attach and detach callbacks stay wired.
            Me._BI_ProjectReqTypes.Assign(value)
        End Set
    End Property
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    Protected Overridable Sub SendPropertyChanging()
        If (Me.PropertyChangingEvent IsNot Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Me.PropertyChangedEvent IsNot Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    ''' <summary>
    ''' Setting the child's MW_ValidationForOffice1 to this parent lets the child's own setter
    ''' update its foreign key from this ID.
    ''' </summary>
    Private Sub attach_BI_ProjectReqTypes(ByVal entity As BI_ProjectReqType)
        Me.SendPropertyChanging()
        entity.MW_ValidationForOffice1 = Me
    End Sub
    ''' <summary>
    ''' The child's back-reference is cleared, and its setter decides what its key becomes.
    ''' </summary>
    Private Sub detach_BI_ProjectReqTypes(ByVal entity As BI_ProjectReqType)
        Me.SendPropertyChanging()
        entity.MW_ValidationForOffice1 = Nothing
    End Sub
End Class
#End Region
