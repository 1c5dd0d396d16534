' Defines two LINQ to SQL entity classes, each mapped by attributes to one database table, whose
' property setters let a DataContext track edits. Every setter compares the new value with the
' stored one and does nothing when they are equal. Otherwise it raises PropertyChanging, writes
' the backing field and raises PropertyChanged with the property name. The second class also holds
' three foreign-key references in EntityRef fields, and their setters keep the parent's child
' collection and the scalar key column in step. Once a reference is loaded or assigned, its scalar
' key setter refuses changes, so a relation is normally changed through the reference property.
Option Strict Off

Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Maps to dbo.MemberCoreActivityPrintRequest with no associations, so every column is a plain
''' value and rows are identified only by ID.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreActivityPrintRequest")> _
Public Class MemberCoreActivityPrintRequest
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Holds the identity key, which stays at the Decimal default of 0 until the database assigns a
    ''' value on insert.
    ''' </summary>
    Private _ID As Decimal

    Private _MemberCoreActivity As System.Nullable(Of Decimal)

    Private _NID As String

    Private _MemberFullName As String

    ''' <summary>
    ''' The request time is kept as free text in an NVarChar(250) column, and nothing here parses or
    ''' validates it as a date.
    ''' </summary>
    Private _RequestDateAndTime As String

    Private _SysStatuse As String

    Private _MemberCoreSpecialization As System.Nullable(Of Decimal)

    Private _UserAgent As System.Nullable(Of Integer)

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' One shared args instance with an empty property name serves every PropertyChanging raise, so
    ''' listeners cannot tell from the args which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' IsDbGenerated keeps this value out of the INSERT, and AutoSync.OnInsert copies the identity
    ''' the database produced back into _ID after the insert.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Skipping equal values means writing the same ID again raises no events, so change
            ' tracking sees no edit.
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivity", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreActivity() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreActivity
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable Equals treats two Nothing values as equal but Nothing and 0 as different,
            ' so clearing a value that is already empty raises no events.
            If (Me._MemberCoreActivity.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MemberCoreActivity = value
                Me.SendPropertyChanged("MemberCoreActivity")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NID", DbType:="NVarChar(250)")> _
    Public Property NID() As String
        Get
            Return Me._NID
        End Get
        Set(ByVal value As String)
            ' Shared String.Equals is ordinal and null-aware, so Nothing and "" count as
            ' different, and changing one to the other raises both events.
            If (String.Equals(Me._NID, value) = False) Then
                Me.SendPropertyChanging()
                Me._NID = value
                Me.SendPropertyChanged("NID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberFullName", DbType:="NVarChar(250)")> _
    Public Property MemberFullName() As String
        Get
            Return Me._MemberFullName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._MemberFullName, value) = False) Then
                Me.SendPropertyChanging()
                Me._MemberFullName = value
                Me.SendPropertyChanged("MemberFullName")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RequestDateAndTime", DbType:="NVarChar(250)")> _
    Public Property RequestDateAndTime() As String
        Get
            Return Me._RequestDateAndTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._RequestDateAndTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._RequestDateAndTime = value
                Me.SendPropertyChanged("RequestDateAndTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SysStatuse", DbType:="NVarChar(250)")> _
    Public Property SysStatuse() As String
        Get
            Return Me._SysStatuse
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._SysStatuse, value) = False) Then
                Me.SendPropertyChanging()
                Me._SysStatuse = value
                Me.SendPropertyChanged("SysStatuse")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreSpecialization", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreSpecialization() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreSpecialization
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._MemberCoreSpecialization.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MemberCoreSpecialization = value
                Me.SendPropertyChanged("MemberCoreSpecialization")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserAgent", DbType:="Int")> _
    Public Property UserAgent() As System.Nullable(Of Integer)
        Get
            Return Me._UserAgent
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._UserAgent.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._UserAgent = value
                Me.SendPropertyChanged("UserAgent")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Raised before the field is written, which lets a change tracker capture the original values
    ''' before the first edit.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing event, a new args object carrying the property name is created on each
    ''' call.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Maps to dbo.MemberCoreActivityFreeExceptionTemplate, a row that points to three parent rows
''' through nullable foreign-key columns, each paired with an EntityRef holding the loaded parent
''' object.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreActivityFreeExceptionTemplate")> _
Public Class MemberCoreActivityFreeExceptionTemplate
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private _ID As Decimal

    Private _MemberCore As System.Nullable(Of Decimal)

    Private _ProjectNID As System.Nullable(Of Decimal)

    Private _RefNo As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _UserComment As String

    ''' <summary>
    ''' Raw SmallInt key value, which the association setter further down overwrites whenever a
    ''' parent object is assigned.
    ''' </summary>
    Private _MW_MemberCoreActivityFreeExceptionTemplateType As System.Nullable(Of Short)

    ''' <summary>
    ''' EntityRef wrappers for the three parents; their HasLoadedOrAssignedValue flag decides
    ''' whether the scalar key setters may still be used.
    ''' </summary>
    Private _MW_MemberCoreActivityFreeExceptionTemplateType1 As EntityRef(Of MW_MemberCoreActivityFreeExceptionTemplateType)

    Private _ProjectNID1 As EntityRef(Of ProjectNID)

    Private _MemberCore1 As EntityRef(Of MemberCore)

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' The EntityRefs must exist before any setter runs, because both the key setters and the
    ''' association setters read them.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._MW_MemberCoreActivityFreeExceptionTemplateType1 = New EntityRef(Of MW_MemberCoreActivityFreeExceptionTemplateType)
        Me._ProjectNID1 = New EntityRef(Of ProjectNID)
        Me._MemberCore1 = New EntityRef(Of MemberCore)
    End Sub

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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Only a real change reaches the guard, so writing the current key again never throws
            ' even when the parent is already loaded.
            If (Me._MemberCore.Equals(value) = False) Then
                ' Throws once the parent object is loaded or assigned, so the key and the
                ' referenced object cannot disagree; change the relation through MemberCore1
                ' instead.
                If (Me._MemberCore1.HasLoadedOrAssignedValue = True) Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")> _
    Public Property ProjectNID() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._ProjectNID.Equals(value) = False) Then
                ' Same guard as MemberCore: once ProjectNID1 is loaded or assigned, this key can
                ' only change through ProjectNID1.
                If (Me._ProjectNID1.HasLoadedOrAssignedValue = True) Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RefNo", DbType:="NVarChar(50)")> _
    Public Property RefNo() As String
        Get
            Return Me._RefNo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._RefNo, value) = False) Then
                Me.SendPropertyChanging()
                Me._RefNo = value
                Me.SendPropertyChanged("RefNo")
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

    ''' <summary>
    ''' NChar(10) is fixed length, so SQL Server pads shorter text with spaces, and a value read
    ''' back can differ from the one written.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(ByVal value As String)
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

    ''' <summary>
    ''' Same fixed-length NChar(10) storage as ModifiedDate, with the same trailing-space padding on
    ''' read-back.
    ''' </summary>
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCoreActivityFreeExceptionTemplateType", DbType:="SmallInt")> _
    Public Property MW_MemberCoreActivityFreeExceptionTemplateType() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCoreActivityFreeExceptionTemplateType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_MemberCoreActivityFreeExceptionTemplateType.Equals(value) = False) Then
                ' Same guard as the other keys, tied to the
                ' MW_MemberCoreActivityFreeExceptionTemplateType1 reference.
                If (Me._MW_MemberCoreActivityFreeExceptionTemplateType1.HasLoadedOrAssignedValue = True) Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberCoreActivityFreeExceptionTemplateType = value
                Me.SendPropertyChanged("MW_MemberCoreActivityFreeExceptionTemplateType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ThisKey names the scalar property above and OtherKey names the parent's ID, so assigning a
    ''' parent copies its ID into that key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCoreActivityFreeExceptionTemplateType_MemberCoreActivityFreeExceptionTemplate", Storage:="_MW_MemberCoreActivityFreeExceptionTemplateType1", ThisKey:="MW_MemberCoreActivityFreeExceptionTemplateType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberCoreActivityFreeExceptionTemplateType1() As MW_MemberCoreActivityFreeExceptionTemplateType
        Get
            ' Reading Entity returns the referenced parent and may load it from the database when
            ' loading is deferred.
            Return Me._MW_MemberCoreActivityFreeExceptionTemplateType1.Entity
        End Get
        Set(ByVal value As MW_MemberCoreActivityFreeExceptionTemplateType)
            ' The old parent is captured first because it must drop this row from its child
            ' collection after the reference is cleared.
            Dim previousValue As MW_MemberCoreActivityFreeExceptionTemplateType = Me._MW_MemberCoreActivityFreeExceptionTemplateType1.Entity
            ' Runs when the parent changes, or when nothing is loaded or assigned yet; for
            ' example, assigning Nothing to a new object still runs the block, marks the reference
            ' as assigned and clears the key.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_MemberCoreActivityFreeExceptionTemplateType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((Not (previousValue) Is Nothing) _
                            = True) Then
                    ' Clearing Entity before Remove means that if Remove calls back into this
                    ' setter with Nothing, the values match, the reference counts as assigned and
                    ' the call ends at once.
                    Me._MW_MemberCoreActivityFreeExceptionTemplateType1.Entity = Nothing
                    previousValue.MemberCoreActivityFreeExceptionTemplates.Remove(Me)
                End If
                Me._MW_MemberCoreActivityFreeExceptionTemplateType1.Entity = value
                If ((Not (value) Is Nothing) _
                            = True) Then
                    ' Entity is already set to value here, so if Add calls back into this setter,
                    ' the equality check stops the repeat.
                    value.MemberCoreActivityFreeExceptionTemplates.Add(Me)
                    ' Writes the field directly instead of using the key property, whose guard
                    ' would throw now that the reference is assigned.
                    Me._MW_MemberCoreActivityFreeExceptionTemplateType = value.ID
                Else
                    ' A Nothing parent also clears the key, so the row is saved with a NULL
                    ' foreign key.
                    Me._MW_MemberCoreActivityFreeExceptionTemplateType = CType(Nothing, Nullable(Of Short))
                End If
                ' Only the reference name is reported; no PropertyChanged is raised for the scalar
                ' key, even though it changed.
                Me.SendPropertyChanged("MW_MemberCoreActivityFreeExceptionTemplateType1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_MemberCoreActivityFreeExceptionTemplate", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set(ByVal value As ProjectNID)
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            ' Same sequence as MW_MemberCoreActivityFreeExceptionTemplateType1: detach from the
            ' old ProjectNID, attach to the new one, then sync _ProjectNID.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((Not (previousValue) Is Nothing) _
                            = True) Then
                    ' Cleared before removing from the old parent's collection, so any callback
                    ' from Remove finds the reference already empty.
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.MemberCoreActivityFreeExceptionTemplates.Remove(Me)
                End If
                Me._ProjectNID1.Entity = value
                If ((Not (value) Is Nothing) _
                            = True) Then
                    value.MemberCoreActivityFreeExceptionTemplates.Add(Me)
                    ' Assigning a project whose ID is 7 sets _ProjectNID to 7 without passing
                    ' through the guarded ProjectNID setter.
                    Me._ProjectNID = value.ID
                Else
                    Me._ProjectNID = CType(Nothing, Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("ProjectNID1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreActivityFreeExceptionTemplate", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            ' Same detach, attach and key-sync steps as the other two references, here for the
            ' MemberCore parent.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((Not (previousValue) Is Nothing) _
                            = True) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreActivityFreeExceptionTemplates.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If ((Not (value) Is Nothing) _
                            = True) Then
                    value.MemberCoreActivityFreeExceptionTemplates.Add(Me)
                    ' The parent's ID is copied at assignment time, so a parent that has not been
                    ' inserted yet gives its current ID value to the key.
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = CType(Nothing, Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same behaviour as in the first class: one shared args object with an empty name is raised
    ''' before any field changes.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Raised after the field is written, with the property name so listeners can refresh that
    ''' single value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
