' Maps one row of dbo.MemberCoreRequestFromComplainant for LINQ to SQL: a decimal identity key,
' text columns for request, response, confirmation and print details, and three nullable foreign
' keys. Each key is paired with an EntityRef to the related MemberCore, MW_ComplainantFromReqType
' or MW_MemberCoreRequestFromComplainantType object. A key and its reference are kept in step from
' the reference side. Setting a reference property updates the raw key and the parent's child
' collection, while setting a raw key after its reference has been loaded or assigned throws.
' Setters raise PropertyChanging before and PropertyChanged after a real change, and skip both
' when the new value equals the old.
Option Strict On
Option Explicit On
Option Infer Off


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreRequestFromComplainant")> _
Public Class MemberCoreRequestFromComplainant
    Implements System.ComponentModel.INotifyPropertyChanging
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A single shared args object with an empty name is reused for every PropertyChanging raise,
    ''' so listeners learn that something will change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _MemberCore As System.Nullable(Of Decimal)

    Private _RequestDateTime As String

    Private _ResponseDateTime As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _MW_ComplainantFromReqType As System.Nullable(Of Short)

    Private _ResponseComment As String

    Private _RequestComment As String

    Private _MW_MemberCoreRequestFromComplainantType As System.Nullable(Of Integer)

    Private _ConfirmDateAndTime As String

    Private _UserConfirm As String

    Private _PrintDateAndTime As String

    Private _UserPrint As String

    Private _IPConfirm As String

    ''' <summary>
    ''' Holds the related object for the MW_ComplainantFromReqType key. Once it has been loaded or
    ''' assigned, the raw key setter refuses further changes.
    ''' </summary>
    Private _MW_ComplainantFromReqType1 As System.Data.Linq.EntityRef(Of MW_ComplainantFromReqType)

    Private _MW_MemberCoreRequestFromComplainantType1 As System.Data.Linq.EntityRef(Of MW_MemberCoreRequestFromComplainantType)

    Private _MemberCore1 As System.Data.Linq.EntityRef(Of MemberCore)

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Each EntityRef starts at its default, holding no entity and counted as neither loaded nor
    ''' assigned, so the raw key properties can be set until a reference is touched. Reading a
    ''' reference property can load it through the DataContext, which also counts as loaded.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._MW_ComplainantFromReqType1 = CType(Nothing, System.Data.Linq.EntityRef(Of MW_ComplainantFromReqType))
        Me._MW_MemberCoreRequestFromComplainantType1 = CType(Nothing, System.Data.Linq.EntityRef(Of MW_MemberCoreRequestFromComplainantType))
        Me._MemberCore1 = CType(Nothing, System.Data.Linq.EntityRef(Of MemberCore))
    End Sub

    ''' <summary>
    ''' Decimal(36,0) identity column: the database assigns it on insert and AutoSync copies it back
    ''' afterwards, so it holds whole numbers only even though it is typed Decimal.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            If ((Me._ID = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable Equals treats two Nothings as equal and Nothing versus a value as
            ' different, so clearing a key that has a value still raises events.
            If (Me._MemberCore.Equals(value) = false) Then
                ' Once MemberCore1 has been loaded or assigned, this key must change through
                ' MemberCore1. Changing it here would leave the object and the key disagreeing, so
                ' the setter throws instead.
                If (Me._MemberCore1.HasLoadedOrAssignedValue) Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Stored as plain text of up to 250 characters; no parsing or format check happens here, so
    ''' any string is kept as given.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RequestDateTime", DbType:="NVarChar(250)")> _
    Public Property RequestDateTime() As String
        Get
            Return Me._RequestDateTime
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals is ordinal and case-sensitive and accepts Nothing on either
            ' side, so a change of letter case alone still counts as a change.
            If (String.Equals(Me._RequestDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._RequestDateTime = value
                Me.SendPropertyChanged("RequestDateTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ResponseDateTime", DbType:="NVarChar(250)")> _
    Public Property ResponseDateTime() As String
        Get
            Return Me._ResponseDateTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ResponseDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._ResponseDateTime = value
                Me.SendPropertyChanged("ResponseDateTime")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A plain nullable integer column with no association in this class, so it has no reference to
    ''' keep in step and never throws.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ComplainantFromReqType", DbType:="SmallInt")> _
    Public Property MW_ComplainantFromReqType() As System.Nullable(Of Short)
        Get
            Return Me._MW_ComplainantFromReqType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_ComplainantFromReqType.Equals(value) = false) Then
                ' The same lock as MemberCore: after MW_ComplainantFromReqType1 is loaded or
                ' assigned, change the key through that reference.
                If (Me._MW_ComplainantFromReqType1.HasLoadedOrAssignedValue) Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_ComplainantFromReqType = value
                Me.SendPropertyChanged("MW_ComplainantFromReqType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unbounded text, while RequestComment is capped at 4000 characters; the cap lives only in the
    ''' column type, and nothing here trims or rejects longer strings.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ResponseComment", DbType:="NVarChar(MAX)")> _
    Public Property ResponseComment() As String
        Get
            Return Me._ResponseComment
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ResponseComment, value) = false) Then
                Me.SendPropertyChanging
                Me._ResponseComment = value
                Me.SendPropertyChanged("ResponseComment")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RequestComment", DbType:="NVarChar(4000)")> _
    Public Property RequestComment() As String
        Get
            Return Me._RequestComment
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._RequestComment, value) = false) Then
                Me.SendPropertyChanging
                Me._RequestComment = value
                Me.SendPropertyChanged("RequestComment")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCoreRequestFromComplainantType", DbType:="Int")> _
    Public Property MW_MemberCoreRequestFromComplainantType() As System.Nullable(Of Integer)
        Get
            Return Me._MW_MemberCoreRequestFromComplainantType
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._MW_MemberCoreRequestFromComplainantType.Equals(value) = false) Then
                ' The same lock, tied to MW_MemberCoreRequestFromComplainantType1.
                If (Me._MW_MemberCoreRequestFromComplainantType1.HasLoadedOrAssignedValue) Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_MemberCoreRequestFromComplainantType = value
                Me.SendPropertyChanged("MW_MemberCoreRequestFromComplainantType")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ConfirmDateAndTime", DbType:="NVarChar(250)")> _
    Public Property ConfirmDateAndTime() As String
        Get
            Return Me._ConfirmDateAndTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ConfirmDateAndTime, value) = false) Then
                Me.SendPropertyChanging
                Me._ConfirmDateAndTime = value
                Me.SendPropertyChanged("ConfirmDateAndTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserConfirm", DbType:="NVarChar(500)")> _
    Public Property UserConfirm() As String
        Get
            Return Me._UserConfirm
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UserConfirm, value) = false) Then
                Me.SendPropertyChanging
                Me._UserConfirm = value
                Me.SendPropertyChanged("UserConfirm")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PrintDateAndTime", DbType:="NVarChar(250)")> _
    Public Property PrintDateAndTime() As String
        Get
            Return Me._PrintDateAndTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PrintDateAndTime, value) = false) Then
                Me.SendPropertyChanging
                Me._PrintDateAndTime = value
                Me.SendPropertyChanged("PrintDateAndTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserPrint", DbType:="NVarChar(500)")> _
    Public Property UserPrint() As String
        Get
            Return Me._UserPrint
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UserPrint, value) = false) Then
                Me.SendPropertyChanging
                Me._UserPrint = value
                Me.SendPropertyChanged("UserPrint")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IPConfirm", DbType:="NVarChar(250)")> _
    Public Property IPConfirm() As String
        Get
            Return Me._IPConfirm
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._IPConfirm, value) = false) Then
                Me.SendPropertyChanging
                Me._IPConfirm = value
                Me.SendPropertyChanged("IPConfirm")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ThisKey names this row's raw key and OtherKey the parent's ID; IsForeignKey marks this side
    ''' as the one holding the key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ComplainantFromReqType_MemberCoreRequestFromComplainant", Storage:="_MW_ComplainantFromReqType1", ThisKey:="MW_ComplainantFromReqType", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MW_ComplainantFromReqType1() As MW_ComplainantFromReqType
        Get
            Return Me._MW_ComplainantFromReqType1.Entity
        End Get
        Set(ByVal value As MW_ComplainantFromReqType)
            Dim previousValue As MW_ComplainantFromReqType = Me._MW_ComplainantFromReqType1.Entity
            ' Proceeds when the object differs or when nothing has been loaded or assigned yet.
            ' That is why a first assignment of Nothing still marks the reference as assigned and
            ' locks the raw key.
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MW_ComplainantFromReqType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) _
                            = false) Then
                    ' The reference is cleared before this row is removed from the old parent's
                    ' collection. If removal calls back into this setter, the nested call then
                    ' finds nothing to change and stops instead of recursing.
                    Me._MW_ComplainantFromReqType1.Entity = Nothing
                    previousValue.MemberCoreRequestFromComplainants.Remove(Me)
                End If
                ' For the same reason, the new entity is stored before joining its collection. If
                ' adding calls this setter back, old and new already match and the nested call
                ' does nothing.
                Me._MW_ComplainantFromReqType1.Entity = value
                If ((value Is Nothing) _
                            = false) Then
                    value.MemberCoreRequestFromComplainants.Add(Me)
                    ' The key field is written directly, bypassing the key property, which would
                    ' throw now that the reference is assigned. A parent with ID 7 leaves the key
                    ' at 7, and Nothing clears it. Only MW_ComplainantFromReqType1 is named in
                    ' PropertyChanged, not the key.
                    Me._MW_ComplainantFromReqType = CType(value.ID,Short)
                Else
                    Me._MW_ComplainantFromReqType = CType(Nothing, System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_ComplainantFromReqType1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCoreRequestFromComplainantType_MemberCoreRequestFromComplainant", Storage:="_MW_MemberCoreRequestFromComplainantType1", ThisKey:="MW_MemberCoreRequestFromComplainantType", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MW_MemberCoreRequestFromComplainantType1() As MW_MemberCoreRequestFromComplainantType
        Get
            Return Me._MW_MemberCoreRequestFromComplainantType1.Entity
        End Get
        Set(ByVal value As MW_MemberCoreRequestFromComplainantType)
            ' Follows the same steps as MW_ComplainantFromReqType1. Here Remove triggers the
            ' parent's detach callback, which sets this property to Nothing. Because the entity
            ' was already cleared and the reference counts as assigned, that nested call skips all
            ' work.
            Dim previousValue As MW_MemberCoreRequestFromComplainantType = Me._MW_MemberCoreRequestFromComplainantType1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MW_MemberCoreRequestFromComplainantType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) _
                            = false) Then
                    Me._MW_MemberCoreRequestFromComplainantType1.Entity = Nothing
                    previousValue.MemberCoreRequestFromComplainants.Remove(Me)
                End If
                Me._MW_MemberCoreRequestFromComplainantType1.Entity = value
                If ((value Is Nothing) _
                            = false) Then
                    ' Add triggers the parent's attach callback, which assigns this same parent
                    ' here again. The stored entity already equals it, so the nested call skips
                    ' all work.
                    value.MemberCoreRequestFromComplainants.Add(Me)
                    ' For example, a type row with ID 2 sets this key to 2, matching the ID named
                    ' as OtherKey in the association.
                    Me._MW_MemberCoreRequestFromComplainantType = CType(value.ID,Integer)
                Else
                    Me._MW_MemberCoreRequestFromComplainantType = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("MW_MemberCoreRequestFromComplainantType1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreRequestFromComplainant", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            ' Uses the same ordering as the other reference setters. The decimal key mirrors the
            ' MemberCore ID, so a parent with ID 1005 gives key 1005, and Nothing clears the key.
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) _
                            = false) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreRequestFromComplainants.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If ((value Is Nothing) _
                            = false) Then
                    value.MemberCoreRequestFromComplainants.Add(Me)
                    Me._MemberCore = CType(value.ID,Decimal)
                Else
                    Me._MemberCore = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised before every field change, using the shared empty-name args, so a tracking
    ''' DataContext can record the original values before they are overwritten.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' A new args object carries the property name. When no handler is attached the hidden event
    ''' field is Nothing, so nothing is allocated.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
