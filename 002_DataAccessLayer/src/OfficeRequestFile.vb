' Maps one row of the dbo.OfficeRequestFile table as a LINQ to SQL entity. Each column lives in a
' private field and is exposed through a property that raises PropertyChanging before and
' PropertyChanged after a real change, so a DataContext tracking the object can capture original
' values and mark it dirty. Three foreign-key columns are each paired with an EntityRef. The
' scalar key setter refuses changes once its reference is loaded or assigned, while the reference
' setter keeps the key field and the parent's OfficeRequestFiles collection in step. Child
' OfficeRequestMemberCore rows are held in an EntitySet whose attach and detach callbacks set each
' child's back-reference to this file.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.OfficeRequestFile")>  _
Public Class OfficeRequestFile
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Shared by every instance and reused for every PropertyChanging raise, so no allocation
    ''' happens per change; the empty property name means listeners cannot tell which property is
    ''' about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Decimal
    
    ''' <summary>
    ''' Raw foreign-key value for the OfficeRequest column; the OfficeRequest1 setter writes this
    ''' field directly so it matches the assigned entity's ID.
    ''' </summary>
    Private _OfficeRequest As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Raw foreign-key value kept in step with _TemplateOfficeRequestFileHistory1 by that
    ''' reference's setter.
    ''' </summary>
    Private _TemplateOfficeRequestFileHistory As System.Nullable(Of Integer)
    
    Private _FileName As String
    
    Private _FileUrl As String
    
    ''' <summary>
    ''' Mapped to NChar(10), a fixed-length column, so values read back from the database are padded
    ''' with spaces to 10 characters.
    ''' </summary>
    Private _CreatedDate As String
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Raw foreign-key value kept in step with _MW_ConfirmType1; the reference setter assigns it
    ''' directly, bypassing the public property and its guard.
    ''' </summary>
    Private _MW_ConfirmType As System.Nullable(Of Short)
    
    Private _UserFileComment As String
    
    Private _PersonelFileComment As String
    
    Private _FileComment As String
    
    ''' <summary>
    ''' Children whose OfficeRequestFile column holds this row's ID; built in the constructor with
    ''' callbacks so membership changes update each child.
    ''' </summary>
    Private _OfficeRequestMemberCores As EntitySet(Of OfficeRequestMemberCore)
    
    Private _MW_ConfirmType1 As EntityRef(Of MW_ConfirmType)
    
    Private _OfficeRequest1 As EntityRef(Of OfficeRequest)
    
    Private _TemplateOfficeRequestFileHistory1 As EntityRef(Of TemplateOfficeRequestFileHistory)
    
    ''' <summary>
    ''' These public fields carry no ColumnAttribute, so LINQ to SQL neither loads nor saves them;
    ''' they exist only in memory on this object.
    ''' </summary>
    Public Extra_ProjectNID As String
    
    Public Extra_ProjectNIDCopy As String
    
    Public Extra_BI_ProjectReqType As String
    
    Public Extra_OfficeRequestMemberCore As String
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        ' The callbacks passed here run whenever a child is added to or removed from the set,
        ' including through Assign in the OfficeRequestMemberCores setter.
        Me._OfficeRequestMemberCores = New EntitySet(Of OfficeRequestMemberCore)(AddressOf Me.attach_OfficeRequestMemberCores, AddressOf Me.detach_OfficeRequestMemberCores)
        ' The three references start empty and unassigned, so the scalar key setters are allowed
        ' to change the key until a reference is loaded or assigned.
        Me._MW_ConfirmType1 = New EntityRef(Of MW_ConfirmType)()
        Me._OfficeRequest1 = New EntityRef(Of OfficeRequest)()
        Me._TemplateOfficeRequestFileHistory1 = New EntityRef(Of TemplateOfficeRequestFileHistory)()
    End Sub
    
    ''' <summary>
    ''' Identity primary key: the database generates it, and AutoSync.OnInsert copies the generated
    ''' value back into _ID after an insert is submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Get
            Return Me._ID
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Set
            ' Notifications fire only when the value actually differs, so assigning the current
            ' value does not mark the entity as changed.
            If (Me._ID <> value) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OfficeRequest", DbType:="Decimal(36,0)")>  _
    Public Property OfficeRequest() As System.Nullable(Of Decimal)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Get
            Return Me._OfficeRequest
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Set
            ' Nullable Equals treats two Nothing values as equal and otherwise compares the
            ' wrapped Decimal, so Nothing to 5 counts as a change.
            If (Me._OfficeRequest.Equals(value) = false) Then
                ' Once OfficeRequest1 holds a loaded or assigned entity, changing the key directly
                ' would disagree with that entity, so the change is refused; change the
                ' association through OfficeRequest1 instead.
                If Me._OfficeRequest1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._OfficeRequest = value
                Me.SendPropertyChanged("OfficeRequest")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TemplateOfficeRequestFileHistory", DbType:="Int")>  _
    Public Property TemplateOfficeRequestFileHistory() As System.Nullable(Of Integer)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Get
            Return Me._TemplateOfficeRequestFileHistory
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Set
            If (Me._TemplateOfficeRequestFileHistory.Equals(value) = false) Then
                If Me._TemplateOfficeRequestFileHistory1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._TemplateOfficeRequestFileHistory = value
                Me.SendPropertyChanged("TemplateOfficeRequestFileHistory")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FileName", DbType:="NVarChar(250)")>  _
    Public Property FileName() As String
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Get
            Return Me._FileName
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Set
            ' The shared String.Equals accepts Nothing on either side; Nothing and an empty string
            ' are unequal, so switching between them counts as a change.
            If (String.Equals(Me._FileName, value) = false) Then
                Me.SendPropertyChanging
                Me._FileName = value
                Me.SendPropertyChanged("FileName")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FileUrl", DbType:="NVarChar(250)")>  _
    Public Property FileUrl() As String
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Get
            Return Me._FileUrl
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Set
            If (String.Equals(Me._FileUrl, value) = false) Then
                Me.SendPropertyChanging
                Me._FileUrl = value
                Me.SendPropertyChanged("FileUrl")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
    Public Property CreatedDate() As String
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Get
            Return Me._CreatedDate
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Set
            If (String.Equals(Me._CreatedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier() As System.Nullable(Of Integer)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Get
            Return Me._Modifier
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Set
            If (Me._Modifier.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
    Public Property ModifiedDate() As String
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Get
            Return Me._ModifiedDate
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Get
            Return Me._Creator
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Set
            If (Me._Creator.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ConfirmType", DbType:="SmallInt")>  _
    Public Property MW_ConfirmType() As System.Nullable(Of Short)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Get
            Return Me._MW_ConfirmType
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Set
            If (Me._MW_ConfirmType.Equals(value) = false) Then
                If Me._MW_ConfirmType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_ConfirmType = value
                Me.SendPropertyChanged("MW_ConfirmType")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserFileComment", DbType:="NVarChar(250)")>  _
    Public Property UserFileComment() As String
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Get
            Return Me._UserFileComment
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Set
            If (String.Equals(Me._UserFileComment, value) = false) Then
                Me.SendPropertyChanging
                Me._UserFileComment = value
                Me.SendPropertyChanged("UserFileComment")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This column allows 2500 characters, while the other comment columns allow 250; the setter
    ''' itself checks no length.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PersonelFileComment", DbType:="NVarChar(2500)")>  _
    Public Property PersonelFileComment() As String
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Get
            Return Me._PersonelFileComment
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Set
            If (String.Equals(Me._PersonelFileComment, value) = false) Then
                Me.SendPropertyChanging
                Me._PersonelFileComment = value
                Me.SendPropertyChanged("PersonelFileComment")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FileComment", DbType:="NVarChar(250)")>  _
    Public Property FileComment() As String
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Get
            Return Me._FileComment
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Set
            If (String.Equals(Me._FileComment, value) = false) Then
                Me.SendPropertyChanging
                Me._FileComment = value
                Me.SendPropertyChanged("FileComment")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' One-to-many link: this row's ID is matched against the OfficeRequestFile column of
    ''' OfficeRequestMemberCore rows.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OfficeRequestFile_OfficeRequestMemberCore", Storage:="_OfficeRequestMemberCores", ThisKey:="ID", OtherKey:="OfficeRequestFile")>  _
    Public Property OfficeRequestMemberCores() As EntitySet(Of OfficeRequestMemberCore)
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Get
            Return Me._OfficeRequestMemberCores
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Set
            ' Assign replaces the contents of the existing set rather than swapping the object, so
            ' the attach and detach callbacks wired in the constructor stay in force for the new
            ' members.
            Me._OfficeRequestMemberCores.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' Foreign-key side of the link: this row's MW_ConfirmType column points at MW_ConfirmType.ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ConfirmType_OfficeRequestFile", Storage:="_MW_ConfirmType1", ThisKey:="MW_ConfirmType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_ConfirmType1() As MW_ConfirmType
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Get
            Return Me._MW_ConfirmType1.Entity
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Set
            ' Reading Entity can trigger a deferred load when the reference has a source, so
            ' previousValue is the current parent as the context sees it.
            Dim previousValue As MW_ConfirmType = Me._MW_ConfirmType1.Entity
            ' The setter is skipped only when the same object is already loaded or assigned; in
            ' every other case, including Nothing over an unloaded reference, it runs.
            If (((previousValue Is value)  _
                        AndAlso (Me._MW_ConfirmType1.HasLoadedOrAssignedValue = true)) = false) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) = false) Then
                    ' The reference is cleared before leaving the old parent's collection. If that
                    ' removal re-enters this setter with Nothing, the guard sees Nothing Is
                    ' Nothing with an assigned value and returns instead of recursing.
                    Me._MW_ConfirmType1.Entity = Nothing
                    previousValue.OfficeRequestFiles.Remove(Me)
                End If
                Me._MW_ConfirmType1.Entity = value
                If ((value Is Nothing) = false) Then
                    ' Adding to the new parent's collection keeps both sides of the link
                    ' consistent in memory before anything is submitted.
                    value.OfficeRequestFiles.Add(Me)
                    ' The key is taken from the assigned entity: assigning a confirm type whose ID
                    ' is 3 leaves _MW_ConfirmType at 3 without going through the MW_ConfirmType
                    ' setter, which would throw now that the reference is assigned.
                    Me._MW_ConfirmType = value.ID
                Else
                    ' Assigning Nothing clears the foreign-key column as well as the reference.
                    Me._MW_ConfirmType = Nothing
                End If
                Me.SendPropertyChanged("MW_ConfirmType1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same pattern as MW_ConfirmType1: this row's OfficeRequest column points at OfficeRequest.ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OfficeRequest_OfficeRequestFile", Storage:="_OfficeRequest1", ThisKey:="OfficeRequest", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property OfficeRequest1() As OfficeRequest
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Get
            Return Me._OfficeRequest1.Entity
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Set
            Dim previousValue As OfficeRequest = Me._OfficeRequest1.Entity
            If (((previousValue Is value)  _
                        AndAlso (Me._OfficeRequest1.HasLoadedOrAssignedValue = true)) = false) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) = false) Then
                    ' Clearing the reference first means a re-entrant call from the parent's
                    ' collection sees no change and stops.
                    Me._OfficeRequest1.Entity = Nothing
                    previousValue.OfficeRequestFiles.Remove(Me)
                End If
                Me._OfficeRequest1.Entity = value
                If ((value Is Nothing) = false) Then
                    value.OfficeRequestFiles.Add(Me)
                    ' Copies the parent's Decimal ID into the raw key so the OfficeRequest column
                    ' saved on submit matches the assigned object.
                    Me._OfficeRequest = value.ID
                Else
                    Me._OfficeRequest = Nothing
                End If
                Me.SendPropertyChanged("OfficeRequest1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Same pattern again, linking the TemplateOfficeRequestFileHistory column to
    ''' TemplateOfficeRequestFileHistory.ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="TemplateOfficeRequestFileHistory_OfficeRequestFile", Storage:="_TemplateOfficeRequestFileHistory1", ThisKey:="TemplateOfficeRequestFileHistory", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property TemplateOfficeRequestFileHistory1() As TemplateOfficeRequestFileHistory
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Get
            Return Me._TemplateOfficeRequestFileHistory1.Entity
        End Get
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Set
            Dim previousValue As TemplateOfficeRequestFileHistory = Me._TemplateOfficeRequestFileHistory1.Entity
            If (((previousValue Is value)  _
                        AndAlso (Me._TemplateOfficeRequestFileHistory1.HasLoadedOrAssignedValue = true)) = false) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) = false) Then
                    ' Cleared before removal from the old parent's collection, so any callback
                    ' from that removal finds the reference already empty.
                    Me._TemplateOfficeRequestFileHistory1.Entity = Nothing
                    previousValue.OfficeRequestFiles.Remove(Me)
                End If
                Me._TemplateOfficeRequestFileHistory1.Entity = value
                If ((value Is Nothing) = false) Then
                    value.OfficeRequestFiles.Add(Me)
                    ' The raw key follows the newly assigned parent; the Else branch below clears
                    ' it when Nothing is assigned.
                    Me._TemplateOfficeRequestFileHistory = value.ID
                Else
                    Me._TemplateOfficeRequestFileHistory = Nothing
                End If
                Me.SendPropertyChanged("TemplateOfficeRequestFileHistory1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Called before each field changes so a tracking context can snapshot the original values;
    ''' Overridable lets a derived class add its own handling.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden backing field Visual Basic creates for the event; it
        ' is Nothing while no handler is attached.
        If ((Me.PropertyChangingEvent Is Nothing) = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Unlike the changing notification, each call allocates new arguments that carry the property
    ''' name, so listeners know which property changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Invoked by the EntitySet when a child is added; pointing the child's OfficeRequestFile1 at
    ''' this file makes adding to the collection also set the child's side of the link.
    ''' </summary>
    Private Sub attach_OfficeRequestMemberCores(ByVal entity As OfficeRequestMemberCore)
        ' Raised on this file, not on the child, so a tracking context records this file as
        ' changing before its collection grows.
        Me.SendPropertyChanging
        entity.OfficeRequestFile1 = Me
    End Sub
    
    ''' <summary>
    ''' Invoked by the EntitySet when a child is removed; the child's reference is set to Nothing
    ''' rather than deleted here.
    ''' </summary>
    Private Sub detach_OfficeRequestMemberCores(ByVal entity As OfficeRequestMemberCore)
        Me.SendPropertyChanging
        entity.OfficeRequestFile1 = Nothing
    End Sub
End Class
