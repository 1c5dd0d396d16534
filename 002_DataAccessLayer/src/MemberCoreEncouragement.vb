''' <summary>
''' Maps one row of dbo.MemberCoreEncouragement to an object for LINQ to SQL. It has a scalar
''' property for each column and two foreign-key references, one to an encouragement type and one to
''' a member core record. Every setter follows the same sequence: it skips an unchanged value,
''' raises PropertyChanging, stores the field, then raises PropertyChanged with the property name,
''' so a change tracker sees the old state before the write. Each foreign key is held twice, as a
''' nullable key field and as an EntityRef. The reference setters keep the key, the reference and
''' the parent's child collection in step, and once a reference is loaded or assigned the raw key
''' can no longer be changed.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreEncouragement")>  _
Public Class MemberCoreEncouragement
    Implements System.ComponentModel.INotifyPropertyChanging
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Database identity value; it stays 0 on a new object until an insert, after which
    ''' AutoSync.OnInsert copies the generated key back here.
    ''' </summary>
    Private _ID As Decimal

    Private _MemberCore As System.Nullable(Of Decimal)

    Private _BI_EncouragementType As System.Nullable(Of Integer)

    Private _LetterNo As String

    Private _LatterDate As String

    Private _Comment As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    ''' <summary>
    ''' Reference side of the BI_EncouragementType key; while it has a loaded or assigned value, the
    ''' BI_EncouragementType setter refuses changes.
    ''' </summary>
    Private _BI_EncouragementType1 As System.Data.Linq.EntityRef(Of BI_EncouragementType)

    Private _MemberCore1 As System.Data.Linq.EntityRef(Of MemberCore)

    ''' <summary>
    ''' One shared args instance with an empty property name is reused for every PropertyChanging
    ''' event, so listeners learn that something is about to change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New
        ' Both references start empty and unassigned, so the key setters accept values until a
        ' reference is set or loaded.
        Me._BI_EncouragementType1 = New System.Data.Linq.EntityRef(Of BI_EncouragementType)()
        Me._MemberCore1 = New System.Data.Linq.EntityRef(Of MemberCore)()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' Assigning the current value, for example 7 when ID is already 7, returns early and
            ' raises no events.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
    Public Property MemberCore As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set
            ' Object.Equals on boxed nullables treats two Nothing values as equal and Nothing
            ' versus a number as different, so only a real change reaches the guard below.
            If (Equals(Me._MemberCore, value) = false) Then
                ' Once MemberCore1 is loaded or assigned, this key can only be changed through
                ' that reference. For example, after MemberCore1 is set to a record with ID 12,
                ' assigning 13 here throws, while assigning 12 again fails the equality check and
                ' does nothing.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_EncouragementType", DbType:="Int")>  _
    Public Property BI_EncouragementType As System.Nullable(Of Integer)
        Get
            Return Me._BI_EncouragementType
        End Get
        Set
            If (Equals(Me._BI_EncouragementType, value) = false) Then
                If Me._BI_EncouragementType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._BI_EncouragementType = value
                Me.SendPropertyChanged("BI_EncouragementType")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LetterNo", DbType:="NVarChar(50)")>  _
    Public Property LetterNo As String
        Get
            Return Me._LetterNo
        End Get
        Set
            If (String.Equals(Me._LetterNo, value) = false) Then
                Me.SendPropertyChanging
                Me._LetterNo = value
                Me.SendPropertyChanged("LetterNo")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This date and the ones below are stored as strings, so this class enforces no format on
    ''' them.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LatterDate", DbType:="NVarChar(10)")>  _
    Public Property LatterDate As String
        Get
            Return Me._LatterDate
        End Get
        Set
            If (String.Equals(Me._LatterDate, value) = false) Then
                Me.SendPropertyChanging
                Me._LatterDate = value
                Me.SendPropertyChanged("LatterDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Comment", DbType:="NVarChar(4000)")>  _
    Public Property Comment As String
        Get
            Return Me._Comment
        End Get
        Set
            If (String.Equals(Me._Comment, value) = false) Then
                Me.SendPropertyChanging
                Me._Comment = value
                Me.SendPropertyChanged("Comment")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            If (Equals(Me._Modifier, value) = false) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is fixed-length, so a shorter value read back from the database comes padded with
    ''' spaces. Because String.Equals is ordinal, assigning the unpadded text counts as a change.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
    Public Property ModifiedDate As String
        Get
            Return Me._ModifiedDate
        End Get
        Set
            If (String.Equals(Me._ModifiedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
    Public Property Creator As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set
            If (Equals(Me._Creator, value) = false) Then
                Me.SendPropertyChanging
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
    Public Property CreatedDate As String
        Get
            Return Me._CreatedDate
        End Get
        Set
            If (String.Equals(Me._CreatedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EncouragementType_MemberCoreEncouragement", Storage:="_BI_EncouragementType1", ThisKey:="BI_EncouragementType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_EncouragementType1 As BI_EncouragementType
        Get
            Return Me._BI_EncouragementType1.Entity
        End Get
        Set
            Dim previousValue As BI_EncouragementType = Me._BI_EncouragementType1.Entity
            ' The body runs when the entity differs, or when the reference has never been loaded
            ' or assigned, even if both sides are Nothing; in that case assigning Nothing still
            ' marks the reference as assigned and clears the key.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_EncouragementType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before this row is removed from the old parent's
                    ' collection, so during that removal this object no longer points at the old
                    ' parent.
                    Me._BI_EncouragementType1.Entity = Nothing
                    previousValue.MemberCoreEncouragements.Remove(Me)
                End If
                Me._BI_EncouragementType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreEncouragements.Add(Me)
                    ' The key field is written directly rather than through the
                    ' BI_EncouragementType property, whose guard would throw now that the
                    ' reference holds a value.
                    Me._BI_EncouragementType = value.ID
                Else
                    Me._BI_EncouragementType = CType(Nothing,System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("BI_EncouragementType1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreEncouragement", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCore1 As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            ' This setter synchronizes the same way as BI_EncouragementType1: it detaches from the
            ' old member core's collection, attaches to the new one and copies its ID into the key
            ' field.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreEncouragements.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreEncouragements.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = CType(Nothing,System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' The test reads the hidden event field that VB generates for PropertyChanging and skips
        ' the raise when no handler is attached.
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' Skipping when there are no handlers also avoids allocating the args, which are created
        ' fresh on each call to carry the property name.
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class
