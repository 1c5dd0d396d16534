' A LINQ to SQL entity mapped to the dbo.TaskTemplateExtra table: an identity key, audit columns
' and two nullable foreign keys to TaskTemplateHistory and ProjectNID. Every setter raises
' PropertyChanging before it stores a value and PropertyChanged after, which is how the change
' tracking in System.Data.Linq learns that an entity was edited. Each foreign key is exposed
' twice: once as a scalar key property and once as an association property holding the parent
' entity. Both share the same backing field. The association setters keep both sides in step by
' moving this object between the parents' TaskTemplateExtras collections and copying the parent's
' ID into the key field.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Table(Name:="dbo.TaskTemplateExtra")>  _
Public Class TaskTemplateExtra
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance is reused for every PropertyChanging event, so no new object is
    ''' allocated per edit. The empty name means the whole object is about to change rather than one
    ''' named property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Decimal
    
    Private _TaskTemplateHistory As System.Nullable(Of Decimal)
    
    Private _ProjectNID As System.Nullable(Of Decimal)
    
    Private _CreatedDate As String
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' The EntityRef holds the parent entity for the TaskTemplateHistory key. Its
    ''' HasLoadedOrAssignedValue flag decides whether the scalar key may still be set directly.
    ''' </summary>
    Private _TaskTemplateHistory1 As EntityRef(Of TaskTemplateHistory)
    
    Private _ProjectNID1 As EntityRef(Of ProjectNID)
    
    ''' <summary>
    ''' Creating empty EntityRefs here means the association getters and the
    ''' HasLoadedOrAssignedValue checks always have an object to work on.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._TaskTemplateHistory1 = New EntityRef(Of TaskTemplateHistory)()
        Me._ProjectNID1 = New EntityRef(Of ProjectNID)()
    End Sub
    
    ''' <summary>
    ''' The database assigns this identity value. AutoSync.OnInsert reads the generated value back
    ''' into _ID after an insert.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' Events fire only on a real change, so assigning the same value does not mark the
            ' entity as modified.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TaskTemplateHistory", DbType:="Decimal(18,0)")>  _
    Public Property TaskTemplateHistory() As System.Nullable(Of Decimal)
        Get
            Return Me._TaskTemplateHistory
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal, so assigning Nothing over
            ' Nothing does nothing.
            If ((Me._TaskTemplateHistory.Equals(value) = false)  _
                        = true) Then
                ' Once the parent is loaded or assigned, the key can change only through
                ' TaskTemplateHistory1. Otherwise the raw key and the cached parent entity would
                ' disagree.
                If Me._TaskTemplateHistory1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._TaskTemplateHistory = value
                Me.SendPropertyChanged("TaskTemplateHistory")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
    Public Property ProjectNID() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set
            If ((Me._ProjectNID.Equals(value) = false)  _
                        = true) Then
                If Me._ProjectNID1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NChar(10) is fixed width in SQL Server, so a stored value shorter than ten characters comes
    ''' back padded with trailing spaces.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side and compares ordinally, so
            ' "a" and "a " count as different.
            If (String.Equals(Me._CreatedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            If ((Me._Modifier.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
    Public Property ModifiedDate() As String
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
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set
            If ((Me._Creator.Equals(value) = false)  _
                        = true) Then
                Me.SendPropertyChanging
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This links the TaskTemplateHistory key column here to the ID column of TaskTemplateHistory.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="TaskTemplateHistory_TaskTemplateExtra", Storage:="_TaskTemplateHistory1", ThisKey:="TaskTemplateHistory", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property TaskTemplateHistory1() As TaskTemplateHistory
        Get
            Return Me._TaskTemplateHistory1.Entity
        End Get
        Set
            Dim previousValue As TaskTemplateHistory = Me._TaskTemplateHistory1.Entity
            ' The setter runs when the parent differs, or when nothing has been loaded or assigned
            ' yet. That way even a first assignment of Nothing marks the reference as assigned.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._TaskTemplateHistory1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before this object is removed from the old parent's
                    ' collection, so it no longer points at the old parent while that collection
                    ' is updated.
                    Me._TaskTemplateHistory1.Entity = Nothing
                    previousValue.TaskTemplateExtras.Remove(Me)
                End If
                Me._TaskTemplateHistory1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.TaskTemplateExtras.Add(Me)
                    ' The key field is written directly rather than through TaskTemplateHistory,
                    ' whose setter would throw now that the reference holds a value. Assigning a
                    ' history whose ID is 42 leaves TaskTemplateHistory equal to 42.
                    Me._TaskTemplateHistory = value.ID
                Else
                    ' A Nothing parent clears the foreign key to null.
                    Me._TaskTemplateHistory = CType(Nothing,System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("TaskTemplateHistory1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This follows the same pattern as TaskTemplateHistory1, linking the ProjectNID key column to
    ''' the parent's ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_TaskTemplateExtra", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.TaskTemplateExtras.Remove(Me)
                End If
                Me._ProjectNID1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.TaskTemplateExtras.Add(Me)
                    ' The key field is set directly for the same reason: the ProjectNID setter
                    ' would throw once _ProjectNID1 holds a value.
                    Me._ProjectNID = value.ID
                Else
                    Me._ProjectNID = CType(Nothing,System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("ProjectNID1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden backing field Visual Basic creates for the event. It
        ' is Nothing until a handler subscribes.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            ' Unlike the changing event, each notification carries the name of the property just
            ' stored.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
