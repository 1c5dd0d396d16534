' Maps one row of the dbo.ExceptionProjectNID table for LINQ to SQL change tracking. Each scalar
' property keeps its value in a private field. It raises PropertyChanging before and
' PropertyChanged after a write, and only when the new value differs from the stored one, so a
' tracking context can capture the old state first. Two key columns, MW_ExceptionType and
' MW_Validation, are each paired with an EntityRef-backed navigation property. Setting a
' navigation property copies the related row's ID into the key field and updates the related
' object's ExceptionProjectNIDs collection, while writing a raw key is refused once that reference
' has been loaded or assigned.
Imports System
Imports System.Collections.Generic
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel


<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ExceptionProjectNID")> _
Public Class ExceptionProjectNID
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' A single instance is shared by every object of this class, so raising PropertyChanging
    ''' allocates nothing; its empty name does not say which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _ProjectNID As System.Nullable(Of Decimal)

    Private _MW_ExceptionType As System.Nullable(Of Short)

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _IP As String

    Private _MW_Validation As System.Nullable(Of Short)

    Private _UserComment As String

    Private _FileUrl As String

    ''' <summary>
    ''' Holds the related MW_Validation row whose ID mirrors _MW_Validation; the trailing 1 keeps it
    ''' apart from the key property of the same name.
    ''' </summary>
    Private _MW_Validation1 As EntityRef(Of MW_Validation)

    Private _MW_ExceptionType1 As EntityRef(Of MW_ExceptionType)

    Public Sub New()
        MyBase.New()
        ' Both EntityRefs start empty, with HasLoadedOrAssignedValue false, which is what lets the
        ' key setters accept a raw value on a new object.
        Me._MW_Validation1 = New EntityRef(Of MW_Validation)()
        Me._MW_ExceptionType1 = New EntityRef(Of MW_ExceptionType)()
    End Sub

    ''' <summary>
    ''' The database fills this identity column, and AutoSync.OnInsert makes LINQ to SQL copy the
    ''' generated value back into _ID after the insert is submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            If ((Me._ID = value) _
        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")> _
    Public Property ProjectNID() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable Equals treats two Nothing values as equal and Nothing against 5 as
            ' different, so clearing an already empty key raises no events.
            If (Me._ProjectNID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ExceptionType", DbType:="SmallInt")> _
    Public Property MW_ExceptionType() As System.Nullable(Of Short)
        Get
            Return Me._MW_ExceptionType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_ExceptionType.Equals(value) = False) Then
                ' Once the navigation reference holds an entity, or has been explicitly set even
                ' to Nothing, the key may only change through MW_ExceptionType1; otherwise the key
                ' and the referenced object could disagree.
                If Me._MW_ExceptionType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_ExceptionType = value
                Me.SendPropertyChanged("MW_ExceptionType")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(ByVal value As String)
            ' Shared String.Equals accepts Nothing on either side, so Nothing to Nothing is no
            ' change, while Nothing to an empty string counts as one.
            If (String.Equals(Me._ModifiedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")> _
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Creator.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")> _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IP", DbType:="NVarChar(50)")> _
    Public Property IP() As String
        Get
            Return Me._IP
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._IP, value) = False) Then
                Me.SendPropertyChanging()
                Me._IP = value
                Me.SendPropertyChanged("IP")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Validation", DbType:="SmallInt")> _
    Public Property MW_Validation() As System.Nullable(Of Short)
        Get
            Return Me._MW_Validation
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_Validation.Equals(value) = False) Then
                ' Same rule as MW_ExceptionType: after MW_Validation1 is loaded or assigned, this
                ' key is owned by the navigation property.
                If Me._MW_Validation1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_Validation = value
                Me.SendPropertyChanged("MW_Validation")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserComment", DbType:="NVarChar(2500)")> _
    Public Property UserComment() As String
        Get
            Return Me._UserComment
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UserComment, value) = False) Then
                Me.SendPropertyChanging()
                Me._UserComment = value
                Me.SendPropertyChanged("UserComment")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FileUrl", DbType:="NVarChar(250)")> _
    Public Property FileUrl() As String
        Get
            Return Me._FileUrl
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FileUrl, value) = False) Then
                Me.SendPropertyChanging()
                Me._FileUrl = value
                Me.SendPropertyChanged("FileUrl")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Validation_ExceptionProjectNID", Storage:="_MW_Validation1", ThisKey:="MW_Validation", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_Validation1() As MW_Validation
        Get
            Return Me._MW_Validation1.Entity
        End Get
        Set(ByVal value As MW_Validation)
            ' The old entity is captured first because the EntityRef is overwritten below, and the
            ' old parent's collection still has to drop this row.
            Dim previousValue As MW_Validation = Me._MW_Validation1.Entity
            ' The OrElse branch lets a first assignment through even when both old and new are
            ' Nothing. This marks the reference as assigned and writes the key field as Nothing.
            If ((Object.Equals(previousValue, value) = False) _
            OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before the old collection's Remove so that any
                    ' callback that sets this property back to Nothing finds an equal,
                    ' already-assigned value and stops.
                    Me._MW_Validation1.Entity = Nothing
                    previousValue.ExceptionProjectNIDs.Remove(Me)
                End If
                Me._MW_Validation1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' By the time Add runs, the EntityRef already holds value, so a callback that
                    ' assigns this object back to the same parent finds equal values on an
                    ' assigned reference and does nothing.
                    value.ExceptionProjectNIDs.Add(Me)
                    ' The key field is written directly, bypassing the MW_Validation setter, which
                    ' would throw ForeignKeyReferenceAlreadyHasValueException now that the
                    ' reference is assigned.
                    Me._MW_Validation = value.ID
                Else
                    ' Clearing the navigation property also clears the key, so a row detached from
                    ' its validation saves a NULL column.
                    Me._MW_Validation = CType(Nothing, Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_Validation1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ExceptionType_ExceptionProjectNID", Storage:="_MW_ExceptionType1", ThisKey:="MW_ExceptionType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_ExceptionType1() As MW_ExceptionType
        Get
            Return Me._MW_ExceptionType1.Entity
        End Get
        Set(ByVal value As MW_ExceptionType)
            Dim previousValue As MW_ExceptionType = Me._MW_ExceptionType1.Entity
            ' Example: MW_ExceptionType.attach_ExceptionProjectNIDs sets this property to the
            ' parent that is already stored. previousValue then equals value and the reference is
            ' assigned, so the guard fails and the Add/attach round trip ends here.
            If ((Object.Equals(previousValue, value) = False) _
            OrElse (Me._MW_ExceptionType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' Done before Remove so that detach_ExceptionProjectNIDs, which sets this
                    ' property to Nothing, hits the equality guard instead of running the body
                    ' again.
                    Me._MW_ExceptionType1.Entity = Nothing
                    previousValue.ExceptionProjectNIDs.Remove(Me)
                End If
                Me._MW_ExceptionType1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' The shown EntitySet for MW_ExceptionType runs attach_ExceptionProjectNIDs on
                    ' Add, which assigns this property again and then stops at the guard above.
                    value.ExceptionProjectNIDs.Add(Me)
                    ' The key is copied from the parent's SmallInt ID and assigned straight to the
                    ' field, because the public setter would throw once the reference is assigned.
                    Me._MW_ExceptionType = value.ID
                Else
                    Me._MW_ExceptionType = CType(Nothing, Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_ExceptionType1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As ComponentModel.PropertyChangingEventHandler Implements ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As ComponentModel.PropertyChangedEventHandler Implements ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Every setter calls this before writing the field. The event is raised only when a handler is
    ''' attached, and it always passes the shared empty-name arguments.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
        = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Raised after the field has been written, with the property's name. Navigation setters report
    ''' their own name (for example MW_ExceptionType1), not the name of the key column they also
    ''' change.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
        = True) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
