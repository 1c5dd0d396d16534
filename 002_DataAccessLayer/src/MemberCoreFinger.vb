''' <summary>
''' Maps one row of dbo.MemberCoreFinger to an object for LINQ to SQL, with one foreign-key
''' reference to MW_FilesType. Setters skip unchanged values and otherwise raise PropertyChanging,
''' store the field and raise PropertyChanged with the property name. The reference setter keeps the
''' MW_FilesType key and its MW_FilesType1 reference in step, and the raw key is locked once the
''' reference is loaded or assigned. MemberCore here is a plain column with no reference object, so
''' its setter has no such lock.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreFinger")>  _
Public Class MemberCoreFinger
    Implements System.ComponentModel.INotifyPropertyChanging
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Database identity; AutoSync.OnInsert fills it from the generated value after insert.
    ''' </summary>
    Private _ID As Decimal

    Private _MemberCore As System.Nullable(Of Decimal)

    Private _TemplateOFIS As String

    Private _MW_FilesType As System.Nullable(Of Short)

    Private _FingerIndex As System.Nullable(Of Short)

    Private _MW_FilesType1 As System.Data.Linq.EntityRef(Of MW_FilesType)

    ''' <summary>
    ''' Shared args with an empty property name, reused by every PropertyChanging event this class
    ''' raises, so handlers cannot tell which property is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New
        Me._MW_FilesType1 = New System.Data.Linq.EntityRef(Of MW_FilesType)()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID As Decimal
        Get
            Return Me._ID
        End Get
        Set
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
            ' There is no reference guard here: any change to the member core key is accepted, and
            ' nothing in this class checks that a matching row exists.
            If (Equals(Me._MemberCore, value) = false) Then
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    ''' <summary>
    ''' VarChar(MAX) is a non-Unicode column, so characters outside the database code page are not
    ''' preserved on save.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TemplateOFIS", DbType:="VarChar(MAX)")>  _
    Public Property TemplateOFIS As String
        Get
            Return Me._TemplateOFIS
        End Get
        Set
            If (String.Equals(Me._TemplateOFIS, value) = false) Then
                Me.SendPropertyChanging
                Me._TemplateOFIS = value
                Me.SendPropertyChanged("TemplateOFIS")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_FilesType", DbType:="SmallInt")>  _
    Public Property MW_FilesType As System.Nullable(Of Short)
        Get
            Return Me._MW_FilesType
        End Get
        Set
            If (Equals(Me._MW_FilesType, value) = false) Then
                ' After MW_FilesType1 is set to a files type with ID 2, assigning 3 here throws
                ' ForeignKeyReferenceAlreadyHasValueException; change the reference instead.
                If Me._MW_FilesType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_FilesType = value
                Me.SendPropertyChanged("MW_FilesType")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FingerIndex", DbType:="SmallInt")>  _
    Public Property FingerIndex As System.Nullable(Of Short)
        Get
            Return Me._FingerIndex
        End Get
        Set
            If (Equals(Me._FingerIndex, value) = false) Then
                Me.SendPropertyChanging
                Me._FingerIndex = value
                Me.SendPropertyChanged("FingerIndex")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_FilesType_MemberCoreFinger", Storage:="_MW_FilesType1", ThisKey:="MW_FilesType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_FilesType1 As MW_FilesType
        Get
            Return Me._MW_FilesType1.Entity
        End Get
        Set
            Dim previousValue As MW_FilesType = Me._MW_FilesType1.Entity
            ' The body runs when the entity differs or when the reference was never loaded or
            ' assigned, so even assigning Nothing on a fresh object marks it assigned and clears
            ' the key.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_FilesType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' Clearing the reference first means this object no longer points at the old
                    ' files type while it is removed from that type's MemberCoreFingers
                    ' collection.
                    Me._MW_FilesType1.Entity = Nothing
                    previousValue.MemberCoreFingers.Remove(Me)
                End If
                Me._MW_FilesType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreFingers.Add(Me)
                    ' Writes the key field directly, bypassing the MW_FilesType setter guard,
                    ' which would throw now that the reference is set.
                    Me._MW_FilesType = value.ID
                Else
                    Me._MW_FilesType = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_FilesType1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' The args are created on each call so every PropertyChanged event names its property.
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class
