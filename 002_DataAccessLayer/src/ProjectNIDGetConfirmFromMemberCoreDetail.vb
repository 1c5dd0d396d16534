' A LINQ to SQL entity for the dbo.ProjectNIDGetConfirmFromMemberCoreDetail table: a
' database-generated decimal key, several nullable data columns, and a link to one parent
' ProjectNIDGetConfirmFromMemberCore. The link is held twice, as the raw key column
' ProjectNIDGetConfirmFromMemberCore and as the entity reference
' ProjectNIDGetConfirmFromMemberCore1, and the setters keep the two consistent. Setting the
' reference moves this detail between parents' ProjectNIDGetConfirmFromMemberCoreDetails
' collections and rewrites the key. Setting the raw key after the reference has been loaded or
' assigned throws. Every setter raises PropertyChanging and PropertyChanged only when the value
' actually changes.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.ProjectNIDGetConfirmFromMemberCoreDetail")> _
Public Class ProjectNIDGetConfirmFromMemberCoreDetail
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private _ID As [Decimal]

    Private _ProjectNIDGetConfirmFromMemberCore As System.Nullable(Of [Decimal])

    Private _MemberCore As System.Nullable(Of [Decimal])

    Private _MW_MemberConfirmType As System.Nullable(Of System.Int16)

    Private _DeclareDateTime As String

    Private _MemberComment As String

    Private _ProjectNIDGetConfirmFromMemberCore1 As EntityRef(Of ProjectNIDGetConfirmFromMemberCore)

    Public Sub New()
        MyBase.New()
        ' The reference starts empty and unloaded, which is what lets the raw key column be set
        ' freely until the reference is touched.
        Me._ProjectNIDGetConfirmFromMemberCore1 = New EntityRef(Of ProjectNIDGetConfirmFromMemberCore)()
    End Sub

    ''' <summary>
    ''' The database assigns this identity value, and AutoSync reads it back into _ID after the
    ''' insert, so any value set beforehand is replaced.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As [Decimal]
        Get
            Return Me._ID
        End Get
        Set(ByVal value As [Decimal])
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_ProjectNIDGetConfirmFromMemberCore", DbType:="Decimal(18,0)")> _
    Public Property ProjectNIDGetConfirmFromMemberCore() As System.Nullable(Of [Decimal])
        Get
            Return Me._ProjectNIDGetConfirmFromMemberCore
        End Get
        Set(ByVal value As System.Nullable(Of [Decimal]))
            ' Nullable Equals treats two Nothing values as equal and Nothing against 5 as unequal,
            ' so clearing an already empty key raises nothing.
            If (Me._ProjectNIDGetConfirmFromMemberCore.Equals(value) = False) Then
                ' Once the parent is loaded or assigned, the key may only change through
                ' ProjectNIDGetConfirmFromMemberCore1. For example, with parent ID 42 loaded,
                ' setting this column to 7 throws, so the column and reference can never disagree.
                If Me._ProjectNIDGetConfirmFromMemberCore1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._ProjectNIDGetConfirmFromMemberCore = value
                Me.SendPropertyChanged("ProjectNIDGetConfirmFromMemberCore")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A plain column with no association, so no reference check applies; it holds up to 36 digits
    ''' with no fraction.
    ''' </summary>
    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As System.Nullable(Of [Decimal])
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As System.Nullable(Of [Decimal]))
            If (Me._MemberCore.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_MemberConfirmType", DbType:="SmallInt")> _
    Public Property MW_MemberConfirmType() As System.Nullable(Of System.Int16)
        Get
            Return Me._MW_MemberConfirmType
        End Get
        Set(ByVal value As System.Nullable(Of System.Int16))
            If (Me._MW_MemberConfirmType.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MW_MemberConfirmType = value
                Me.SendPropertyChanged("MW_MemberConfirmType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is fixed-length NChar(10), so SQL Server pads shorter strings with spaces, and a
    ''' value read back can differ from the one assigned.
    ''' </summary>
    <Column(Storage:="_DeclareDateTime", DbType:="NChar(10)")> _
    Public Property DeclareDateTime() As String
        Get
            Return Me._DeclareDateTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._DeclareDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._DeclareDateTime = value
                Me.SendPropertyChanged("DeclareDateTime")
            End If
        End Set
    End Property

    <Column(Storage:="_MemberComment", DbType:="NVarChar(2500)")> _
    Public Property MemberComment() As String
        Get
            Return Me._MemberComment
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._MemberComment, value) = False) Then
                Me.SendPropertyChanging()
                Me._MemberComment = value
                Me.SendPropertyChanged("MemberComment")
            End If
        End Set
    End Property

    ''' <summary>
    ''' IsForeignKey marks this side as holding the key, with this entity's
    ''' ProjectNIDGetConfirmFromMemberCore column matching the parent's ID.
    ''' </summary>
    <Association(Name:="ProjectNIDGetConfirmFromMemberCore_ProjectNIDGetConfirmFromMemberCoreDetail", Storage:="_ProjectNIDGetConfirmFromMemberCore1", ThisKey:="ProjectNIDGetConfirmFromMemberCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property ProjectNIDGetConfirmFromMemberCore1() As ProjectNIDGetConfirmFromMemberCore
        Get
            Return Me._ProjectNIDGetConfirmFromMemberCore1.Entity
        End Get
        Set(ByVal value As ProjectNIDGetConfirmFromMemberCore)
            Dim previousValue As ProjectNIDGetConfirmFromMemberCore = Me._ProjectNIDGetConfirmFromMemberCore1.Entity
            ' The setter also runs when the reference has never been loaded, so assigning Nothing
            ' to an unloaded reference still marks it assigned and clears the key.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._ProjectNIDGetConfirmFromMemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' The stored entity is cleared before the parent's collection is touched, so
                    ' if the removal calls back into this setter with Nothing, that call finds
                    ' nothing stored and exits at once.
                    Me._ProjectNIDGetConfirmFromMemberCore1.Entity = Nothing
                    previousValue.ProjectNIDGetConfirmFromMemberCoreDetails.Remove(Me)
                End If
                Me._ProjectNIDGetConfirmFromMemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ProjectNIDGetConfirmFromMemberCoreDetails.Add(Me)
                    ' The parent's ID is written straight into the backing field, bypassing the
                    ' key setter that would throw now that the reference is assigned; a parent
                    ' with ID 42 leaves 42 here.
                    Me._ProjectNIDGetConfirmFromMemberCore = value.ID
                Else
                    ' Detaching from every parent leaves the key column null.
                    Me._ProjectNIDGetConfirmFromMemberCore = Nothing
                End If
                ' Only the reference's name is reported, even though the key column changed with
                ' it.
                Me.SendPropertyChanged("ProjectNIDGetConfirmFromMemberCore1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' A single shared argument object with an empty property name is reused for every
    ''' PropertyChanging event raised by this class.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
