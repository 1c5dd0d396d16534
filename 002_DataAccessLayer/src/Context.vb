' LINQ to SQL entity classes for two tables, kept in step with a DataContext through the
' ChangeTracking events each raises before and after a column value changes.
' OwnerProjectFileTemplate keeps a nullable key column and an EntityRef to its BI_ArchiveFileType
' row, and setting the reference also rewrites that key. MW_ActionOwnerProjectDraftSetting owns an
' EntitySet of OwnerProjectDraftSetting rows, and its attach and detach callbacks set each child's
' back-reference whenever the collection gains or loses an item. Both setters return without
' raising events when the new value equals the stored one.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Runtime.CompilerServices
''' <summary>
''' Maps each instance to one row of dbo.OwnerProjectFileTemplate; the Storage names in the column
''' attributes let LINQ to SQL write the private fields directly, skipping the setters and their
''' events when it materializes rows.
''' </summary>
<Table(Name:="dbo.OwnerProjectFileTemplate")>  _
Public Class OwnerProjectFileTemplate
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty property name serves every PropertyChanging raise, so
    ''' handlers learn that the object is about to change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Decimal
    
    Private _BI_ArchiveFileType As System.Nullable(Of Short)
    
    Private _Description As String
    
    Private _RowIndex As System.Nullable(Of Short)
    
    ''' <summary>
    ''' Holds the loaded or assigned BI_ArchiveFileType entity behind the BI_ArchiveFileType key
    ''' column; it is distinct from _BI_ArchiveFileType, which holds only the key value.
    ''' </summary>
    Private _BI_ArchiveFileType1 As EntityRef(Of BI_ArchiveFileType)
    
    Public Sub New()
        MyBase.New
        ' Resets the reference to the default EntityRef, which has no entity and reports no loaded
        ' or assigned value until the property below is set or LINQ to SQL loads it.
        Me._BI_ArchiveFileType1 = CType(Nothing,EntityRef(Of BI_ArchiveFileType))
    End Sub
    
    ''' <summary>
    ''' The database generates the identity, and AutoSync.OnInsert copies it back into _ID after an
    ''' insert, so a new object's ID stays 0 until SubmitChanges completes.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ArchiveFileType", DbType:="SmallInt")>  _
    Public Property BI_ArchiveFileType() As System.Nullable(Of Short)
        Get
            Return Me._BI_ArchiveFileType
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal and Nothing against a number as
            ' different, so only a real change goes further.
            If (Me._BI_ArchiveFileType.Equals(value) = false) Then
                ' Once the association holds an entity, the key may only change through
                ' BI_ArchiveFileType1: with type 3 loaded, setting this to 4 throws, while
                ' assigning the type entity whose ID is 4 moves both the reference and the key.
                If Me._BI_ArchiveFileType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_ArchiveFileType = value
                Me.SendPropertyChanged("BI_ArchiveFileType")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RowIndex", DbType:="SmallInt")>  _
    Public Property RowIndex() As System.Nullable(Of Short)
        Get
            Return Me._RowIndex
        End Get
        Set
            If (Me._RowIndex.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._RowIndex = value
                Me.SendPropertyChanged("RowIndex")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Joins this row's BI_ArchiveFileType column to the other table's ID; IsForeignKey marks this
    ''' side as the one holding the key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ArchiveFileType_OwnerProjectFileTemplate", Storage:="_BI_ArchiveFileType1", ThisKey:="BI_ArchiveFileType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_ArchiveFileType1() As BI_ArchiveFileType
        Get
            Return Me._BI_ArchiveFileType1.Entity
        End Get
        Set
            Dim previousValue As BI_ArchiveFileType = Me._BI_ArchiveFileType1.Entity
            ' Also runs when the reference was never loaded or assigned, so assigning Nothing to a
            ' fresh reference still records it as assigned and clears the key.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_ArchiveFileType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                ' The old entity is detached first, and the stored reference is cleared before its
                ' collection is touched, so a call back into this setter with Nothing during
                ' Remove finds nothing changed and returns at once.
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._BI_ArchiveFileType1.Entity = Nothing
                    previousValue.OwnerProjectFileTemplates.Remove(Me)
                End If
                Me._BI_ArchiveFileType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.OwnerProjectFileTemplates.Add(Me)
                    ' Writes the field rather than the BI_ArchiveFileType property, avoiding the
                    ' foreign key exception now that the reference is assigned; no separate change
                    ' event fires for the key column.
                    Me._BI_ArchiveFileType = value.ID
                Else
                    Me._BI_ArchiveFileType = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("BI_ArchiveFileType1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

''' <summary>
''' Maps dbo.MW_ActionOwnerProjectDraftSetting; its ID is not database generated, so callers must
''' set it before inserting.
''' </summary>
<Table(Name:="dbo.MW_ActionOwnerProjectDraftSetting")>  _
Public Class MW_ActionOwnerProjectDraftSetting
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Short
    
    Private _Description As String
    
    Private _OwnerProjectDraftSettings As EntitySet(Of OwnerProjectDraftSetting)
    
    Public Sub New()
        MyBase.New
        ' The two callbacks run whenever the collection gains or loses an entity, keeping each
        ' child's back-reference matched to its membership.
        Me._OwnerProjectDraftSettings = New EntitySet(Of OwnerProjectDraftSetting)(AddressOf Me.attach_OwnerProjectDraftSettings, AddressOf Me.detach_OwnerProjectDraftSettings)
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Short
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ActionOwnerProjectDraftSetting_OwnerProjectDraftSetting", Storage:="_OwnerProjectDraftSettings", ThisKey:="ID", OtherKey:="MW_ActionOwnerProjectDraftSetting")>  _
    Public Property OwnerProjectDraftSettings() As EntitySet(Of OwnerProjectDraftSetting)
        Get
            Return Me._OwnerProjectDraftSettings
        End Get
        Set
            ' Assign replaces the set's contents with the given items rather than swapping in the
            ' given collection object, so the callbacks wired in the constructor stay in force.
            Me._OwnerProjectDraftSettings.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Announces the change on this parent, then points the child at it; removal below does the
    ''' same with Nothing.
    ''' </summary>
    Private Sub attach_OwnerProjectDraftSettings(ByVal entity As OwnerProjectDraftSetting)
        Me.SendPropertyChanging
        entity.MW_ActionOwnerProjectDraftSetting1 = Me
    End Sub
    
    Private Sub detach_OwnerProjectDraftSettings(ByVal entity As OwnerProjectDraftSetting)
        Me.SendPropertyChanging
        entity.MW_ActionOwnerProjectDraftSetting1 = Nothing
    End Sub
End Class
