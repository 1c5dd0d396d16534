' Maps one row of the dbo.ControllerMemberCoreActivityRequestToPay table to an object that LINQ to
' SQL can load, track and save. Each scalar column sits in a private field behind a property. That
' property's setter skips equal values; otherwise it raises PropertyChanging before the write and
' PropertyChanged after it, which is how a DataContext learns which rows to update. Three nullable
' decimal columns are foreign keys, and each is paired with an EntityRef field and an object
' property whose setter keeps the key, the reference and the parent's child collection in step.
' Once a reference is loaded or assigned, its raw key can no longer be set directly.
Imports System.Data.Linq.SqlClient
''' <summary>
''' LINQ to SQL reads this attribute to bind the class to the table, and every persisted property
''' below carries its own ColumnAttribute naming its storage field.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ControllerMemberCoreActivityRequestToPay")>  _
Public Class ControllerMemberCoreActivityRequestToPay
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging raise,
    ''' so listeners learn only that some property of this row is about to change, not which one,
    ''' and no arguments are allocated per write.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Primary key value; it stays at the Decimal default of 0 until the database assigns the
    ''' identity on insert.
    ''' </summary>
    Private _ID As Decimal
    
    ''' <summary>
    ''' Raw foreign key value; the MemberCoreActivityRequest1 setter writes this field directly to
    ''' keep it equal to the referenced entity's ID.
    ''' </summary>
    Private _MemberCoreActivityRequest As System.Nullable(Of Decimal)
    
    Private _MetrajProject As System.Nullable(Of Double)
    
    Private _DatePayMemberCore As String
    
    Private _MemberValueComment As String
    
    Private _Modifier As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Maps to NChar(10), a fixed-length column, so SQL Server pads shorter values with spaces and
    ''' a value read back may not equal the string that was written.
    ''' </summary>
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _UserInfo As String
    
    Private _RefPayNo As String
    
    Private _MemberCore As System.Nullable(Of Decimal)
    
    Private _UserConfirmDateTime As String
    
    Private _MemberCoreForm As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Holds the lazily loaded or explicitly assigned MemberCoreForm row for the MemberCoreForm
    ''' key; the other two EntityRef fields below work the same way for their keys.
    ''' </summary>
    Private _MemberCoreForm1 As System.Data.Linq.EntityRef(Of MemberCoreForm)
    
    Private _MemberCore1 As System.Data.Linq.EntityRef(Of MemberCore)
    
    Private _MemberCoreActivityRequest1 As System.Data.Linq.EntityRef(Of MemberCoreActivityRequest)
    
    #Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(action As System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
    Partial Private Sub OnIDChanging(value As Decimal)
    End Sub
    Partial Private Sub OnIDChanged()
    End Sub
    Partial Private Sub OnMemberCoreActivityRequestChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnMemberCoreActivityRequestChanged()
    End Sub
    Partial Private Sub OnMetrajProjectChanging(value As System.Nullable(Of Double))
    End Sub
    Partial Private Sub OnMetrajProjectChanged()
    End Sub
    Partial Private Sub OnDatePayMemberCoreChanging(value As String)
    End Sub
    Partial Private Sub OnDatePayMemberCoreChanged()
    End Sub
    Partial Private Sub OnMemberValueCommentChanging(value As String)
    End Sub
    Partial Private Sub OnMemberValueCommentChanged()
    End Sub
    Partial Private Sub OnModifierChanging(value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnModifierChanged()
    End Sub
    Partial Private Sub OnModifiedDateChanging(value As String)
    End Sub
    Partial Private Sub OnModifiedDateChanged()
    End Sub
    Partial Private Sub OnCreatorChanging(value As System.Nullable(Of Integer))
    End Sub
    Partial Private Sub OnCreatorChanged()
    End Sub
    Partial Private Sub OnCreatedDateChanging(value As String)
    End Sub
    Partial Private Sub OnCreatedDateChanged()
    End Sub
    Partial Private Sub OnUserInfoChanging(value As String)
    End Sub
    Partial Private Sub OnUserInfoChanged()
    End Sub
    Partial Private Sub OnRefPayNoChanging(value As String)
    End Sub
    Partial Private Sub OnRefPayNoChanged()
    End Sub
    Partial Private Sub OnMemberCoreChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnMemberCoreChanged()
    End Sub
    Partial Private Sub OnUserConfirmDateTimeChanging(value As String)
    End Sub
    Partial Private Sub OnUserConfirmDateTimeChanged()
    End Sub
    Partial Private Sub OnMemberCoreFormChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnMemberCoreFormChanged()
    End Sub
    #End Region
    
    ''' <summary>
    ''' Each EntityRef is reset to its default value, meaning no related entity has been loaded or
    ''' assigned, which is the state the key setters check before allowing a direct key change;
    ''' OnCreated runs last so a partial implementation sees the initialised references.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._MemberCoreForm1 = CType(Nothing,System.Data.Linq.EntityRef(Of MemberCoreForm))
        Me._MemberCore1 = CType(Nothing,System.Data.Linq.EntityRef(Of MemberCore))
        Me._MemberCoreActivityRequest1 = CType(Nothing,System.Data.Linq.EntityRef(Of MemberCoreActivityRequest))
        OnCreated
    End Sub
    
    ''' <summary>
    ''' IsDbGenerated with AutoSync.OnInsert means the database supplies the identity value and LINQ
    ''' to SQL copies it back into _ID after the insert, so a value set on a new row is not what
    ''' gets stored.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' Equal values return without side effects; otherwise the order is fixed: the partial
            ' OnIDChanging hook, PropertyChanging so a tracking DataContext can record the
            ' original state, the field write, PropertyChanged, then OnIDChanged. The other scalar
            ' setters follow this same order.
            If ((Me._ID = value)  _
                        = false) Then
                Me.OnIDChanging(value)
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
                Me.OnIDChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivityRequest", DbType:="Decimal(36,0)")>  _
    Public Property MemberCoreActivityRequest() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreActivityRequest
        End Get
        Set
            ' Nullable Equals treats two empty values as equal and an empty and a filled value as
            ' different, so assigning Nothing over Nothing does nothing while Nothing over 5
            ' raises both events.
            If (Me._MemberCoreActivityRequest.Equals(value) = false) Then
                ' Once the MemberCoreActivityRequest1 reference has been loaded or assigned,
                ' changing the raw key would leave it pointing at a different row than the
                ' reference, so the setter throws; change the relation through
                ' MemberCoreActivityRequest1 instead.
                If Me._MemberCoreActivityRequest1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.OnMemberCoreActivityRequestChanging(value)
                Me.SendPropertyChanging
                Me._MemberCoreActivityRequest = value
                Me.SendPropertyChanged("MemberCoreActivityRequest")
                Me.OnMemberCoreActivityRequestChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MetrajProject", DbType:="Float")>  _
    Public Property MetrajProject() As System.Nullable(Of Double)
        Get
            Return Me._MetrajProject
        End Get
        Set
            If (Me._MetrajProject.Equals(value) = false) Then
                Me.OnMetrajProjectChanging(value)
                Me.SendPropertyChanging
                Me._MetrajProject = value
                Me.SendPropertyChanged("MetrajProject")
                Me.OnMetrajProjectChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DatePayMemberCore", DbType:="NVarChar(250)")>  _
    Public Property DatePayMemberCore() As String
        Get
            Return Me._DatePayMemberCore
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side, and Nothing and an empty
            ' string count as different, so replacing Nothing with an empty string still raises
            ' the change events.
            If (String.Equals(Me._DatePayMemberCore, value) = false) Then
                Me.OnDatePayMemberCoreChanging(value)
                Me.SendPropertyChanging
                Me._DatePayMemberCore = value
                Me.SendPropertyChanged("DatePayMemberCore")
                Me.OnDatePayMemberCoreChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The setter does not check the 2500-character column limit, so a longer string is accepted
    ''' here and is only measured against the limit by the database when changes are submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberValueComment", DbType:="NVarChar(2500)")>  _
    Public Property MemberValueComment() As String
        Get
            Return Me._MemberValueComment
        End Get
        Set
            If (String.Equals(Me._MemberValueComment, value) = false) Then
                Me.OnMemberValueCommentChanging(value)
                Me.SendPropertyChanging
                Me._MemberValueComment = value
                Me.SendPropertyChanged("MemberValueComment")
                Me.OnMemberValueCommentChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            If (Me._Modifier.Equals(value) = false) Then
                Me.OnModifierChanging(value)
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
                Me.OnModifierChanged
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
                Me.OnModifiedDateChanging(value)
                Me.SendPropertyChanging
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
                Me.OnModifiedDateChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set
            If (Me._Creator.Equals(value) = false) Then
                Me.OnCreatorChanging(value)
                Me.SendPropertyChanging
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
                Me.OnCreatorChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set
            If (String.Equals(Me._CreatedDate, value) = false) Then
                Me.OnCreatedDateChanging(value)
                Me.SendPropertyChanging
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
                Me.OnCreatedDateChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserInfo", DbType:="NVarChar(250)")>  _
    Public Property UserInfo() As String
        Get
            Return Me._UserInfo
        End Get
        Set
            If (String.Equals(Me._UserInfo, value) = false) Then
                Me.OnUserInfoChanging(value)
                Me.SendPropertyChanging
                Me._UserInfo = value
                Me.SendPropertyChanged("UserInfo")
                Me.OnUserInfoChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RefPayNo", DbType:="NVarChar(250)")>  _
    Public Property RefPayNo() As String
        Get
            Return Me._RefPayNo
        End Get
        Set
            If (String.Equals(Me._RefPayNo, value) = false) Then
                Me.OnRefPayNoChanging(value)
                Me.SendPropertyChanging
                Me._RefPayNo = value
                Me.SendPropertyChanged("RefPayNo")
                Me.OnRefPayNoChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set
            If (Me._MemberCore.Equals(value) = false) Then
                ' Same rule as the other key setters: once MemberCore1 is loaded or assigned, the
                ' key can be changed only through MemberCore1.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.OnMemberCoreChanging(value)
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
                Me.OnMemberCoreChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserConfirmDateTime", DbType:="NVarChar(250)")>  _
    Public Property UserConfirmDateTime() As String
        Get
            Return Me._UserConfirmDateTime
        End Get
        Set
            If (String.Equals(Me._UserConfirmDateTime, value) = false) Then
                Me.OnUserConfirmDateTimeChanging(value)
                Me.SendPropertyChanging
                Me._UserConfirmDateTime = value
                Me.SendPropertyChanged("UserConfirmDateTime")
                Me.OnUserConfirmDateTimeChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreForm", DbType:="Decimal(36,0)")>  _
    Public Property MemberCoreForm() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreForm
        End Get
        Set
            If (Me._MemberCoreForm.Equals(value) = false) Then
                ' Throws when MemberCoreForm1 is loaded or assigned, so the key cannot drift from
                ' that reference; reassign MemberCoreForm1 instead.
                If Me._MemberCoreForm1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.OnMemberCoreFormChanging(value)
                Me.SendPropertyChanging
                Me._MemberCoreForm = value
                Me.SendPropertyChanged("MemberCoreForm")
                Me.OnMemberCoreFormChanged
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' ThisKey and OtherKey join this row's MemberCoreForm column to the related row's ID, and
    ''' IsForeignKey marks this side as the one holding the key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreForm_ControllerMemberCoreActivityRequestToPay", Storage:="_MemberCoreForm1", ThisKey:="MemberCoreForm", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCoreForm1() As MemberCoreForm
        Get
            Return Me._MemberCoreForm1.Entity
        End Get
        Set
            Dim previousValue As MemberCoreForm = Me._MemberCoreForm1.Entity
            ' The setter proceeds when the new entity differs from the current one, or when the
            ' reference has never been loaded or assigned; the second case lets even an assignment
            ' of Nothing mark the reference as assigned, after which direct writes to
            ' MemberCoreForm throw.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCoreForm1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' The reference is cleared before the row is removed from the old parent's
                    ' collection, so if that collection calls back into this setter the reference
                    ' already holds Nothing and nothing is detached twice.
                    Me._MemberCoreForm1.Entity = Nothing
                    previousValue.ControllerMemberCoreActivityRequestToPays.Remove(Me)
                End If
                Me._MemberCoreForm1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    ' Adds this row to the new parent's collection and then copies the parent's ID
                    ' into the key field directly, bypassing the MemberCoreForm setter and its
                    ' exception; for example, assigning a form whose ID is 7 leaves MemberCoreForm
                    ' equal to 7, and assigning Nothing clears it.
                    value.ControllerMemberCoreActivityRequestToPays.Add(Me)
                    Me._MemberCoreForm = value.ID
                Else
                    Me._MemberCoreForm = CType(Nothing,Global.System.Nullable(Of Decimal))
                End If
                ' Only the object property is reported as changed; no PropertyChanged fires for
                ' the MemberCoreForm key even though its value was rewritten above.
                Me.SendPropertyChanged("MemberCoreForm1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_ControllerMemberCoreActivityRequestToPay", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set
            ' Same detach, attach and key-copy sequence as MemberCoreForm1, applied to the
            ' MemberCore key and the MemberCore parent's collection.
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.ControllerMemberCoreActivityRequestToPays.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.ControllerMemberCoreActivityRequestToPays.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = CType(Nothing,Global.System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivityRequest_ControllerMemberCoreActivityRequestToPay", Storage:="_MemberCoreActivityRequest1", ThisKey:="MemberCoreActivityRequest", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCoreActivityRequest1() As MemberCoreActivityRequest
        Get
            Return Me._MemberCoreActivityRequest1.Entity
        End Get
        Set
            ' Same sequence again for MemberCoreActivityRequest; after an assignment,
            ' MemberCoreActivityRequest holds value.ID, or Nothing when value is Nothing.
            Dim previousValue As MemberCoreActivityRequest = Me._MemberCoreActivityRequest1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCoreActivityRequest1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MemberCoreActivityRequest1.Entity = Nothing
                    previousValue.ControllerMemberCoreActivityRequestToPays.Remove(Me)
                End If
                Me._MemberCoreActivityRequest1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.ControllerMemberCoreActivityRequestToPays.Add(Me)
                    Me._MemberCoreActivityRequest = value.ID
                Else
                    Me._MemberCoreActivityRequest = CType(Nothing,Global.System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCoreActivityRequest1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' PropertyChangingEvent is the hidden backing field Visual Basic creates for the
    ''' PropertyChanging event; checking it skips the raise when there are no handlers.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Unlike the changing event, each raise allocates new event arguments carrying the property
    ''' name, so listeners can tell which property changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
