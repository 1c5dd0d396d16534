' Maps one row of dbo.ControllerMemberCoreActivityRequestTotalListToPay for LINQ to SQL, using the
' same change-notification pattern as the ToPay entity: setters skip equal values, raise
' PropertyChanging before writing and raise PropertyChanged after. Two nullable decimal foreign
' keys, MemberCoreActivityRequest and MemberCoreForm, each pair with an EntityRef and an object
' property. Assigning the object property rewrites the key and moves this row between the parents'
' ControllerMemberCoreActivityRequestTotalListToPays collections, while direct key writes are
' refused once the reference is loaded or assigned.
Imports System.Data.Linq.SqlClient
''' <summary>
''' Binds the class to this table; only properties carrying a ColumnAttribute or
''' AssociationAttribute take part in loading and saving.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ControllerMemberCoreActivityRequestTotalListToPay")>  _
Public Class ControllerMemberCoreActivityRequestTotalListToPay
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Shared empty-name arguments are reused for every PropertyChanging raise, so listeners are
    ''' told a change is coming but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Stays 0 on a new row until the database assigns the identity at insert.
    ''' </summary>
    Private _ID As Decimal
    
    ''' <summary>
    ''' Raw key for the related MemberCoreActivityRequest; it is set to that entity's ID whenever
    ''' MemberCoreActivityRequest1 is assigned.
    ''' </summary>
    Private _MemberCoreActivityRequest As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Confirmation times are stored as free text up to 250 characters; nothing here parses or
    ''' validates their format.
    ''' </summary>
    Private _ConfirmDateTime As String
    
    Private _UserConfirmDateTime As String
    
    Private _MemberCoreForm As System.Nullable(Of Decimal)
    
    Private _MetrajProject As System.Nullable(Of Double)
    
    Private _MemberCoreForm1 As System.Data.Linq.EntityRef(Of MemberCoreForm)
    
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
    Partial Private Sub OnConfirmDateTimeChanging(value As String)
    End Sub
    Partial Private Sub OnConfirmDateTimeChanged()
    End Sub
    Partial Private Sub OnUserConfirmDateTimeChanging(value As String)
    End Sub
    Partial Private Sub OnUserConfirmDateTimeChanged()
    End Sub
    Partial Private Sub OnMemberCoreFormChanging(value As System.Nullable(Of Decimal))
    End Sub
    Partial Private Sub OnMemberCoreFormChanged()
    End Sub
    Partial Private Sub OnMetrajProjectChanging(value As System.Nullable(Of Double))
    End Sub
    Partial Private Sub OnMetrajProjectChanged()
    End Sub
    #End Region
    
    ''' <summary>
    ''' Starts both EntityRefs in their default, unloaded state, so the key setters accept direct
    ''' writes until a reference is loaded or assigned, and then runs the OnCreated hook.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._MemberCoreForm1 = CType(Nothing,System.Data.Linq.EntityRef(Of MemberCoreForm))
        Me._MemberCoreActivityRequest1 = CType(Nothing,System.Data.Linq.EntityRef(Of MemberCoreActivityRequest))
        OnCreated
    End Sub
    
    ''' <summary>
    ''' The database generates this value and AutoSync.OnInsert copies it back after the insert.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' An equal value skips the write; otherwise the hook, PropertyChanging, field write,
            ' PropertyChanged and hook run in that order, as in every scalar setter here.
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
            If (Me._MemberCoreActivityRequest.Equals(value) = false) Then
                ' Refuses the write once MemberCoreActivityRequest1 is loaded or assigned, since
                ' the key would then disagree with the referenced entity.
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ConfirmDateTime", DbType:="NVarChar(250)")>  _
    Public Property ConfirmDateTime() As String
        Get
            Return Me._ConfirmDateTime
        End Get
        Set
            ' String.Equals handles Nothing on either side, and Nothing and an empty string are
            ' treated as different values.
            If (String.Equals(Me._ConfirmDateTime, value) = false) Then
                Me.OnConfirmDateTimeChanging(value)
                Me.SendPropertyChanging
                Me._ConfirmDateTime = value
                Me.SendPropertyChanged("ConfirmDateTime")
                Me.OnConfirmDateTimeChanged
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
                ' Same refusal for MemberCoreForm when MemberCoreForm1 is loaded or assigned.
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MetrajProject", DbType:="Float")>  _
    Public Property MetrajProject() As System.Nullable(Of Double)
        Get
            Return Me._MetrajProject
        End Get
        Set
            ' Nullable Equals makes Nothing equal to Nothing, so only a real change of the Float
            ' value raises events.
            If (Me._MetrajProject.Equals(value) = false) Then
                Me.OnMetrajProjectChanging(value)
                Me.SendPropertyChanging
                Me._MetrajProject = value
                Me.SendPropertyChanged("MetrajProject")
                Me.OnMetrajProjectChanged
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreForm_ControllerMemberCoreActivityRequestTotalListToPay", Storage:="_MemberCoreForm1", ThisKey:="MemberCoreForm", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCoreForm1() As MemberCoreForm
        Get
            Return Me._MemberCoreForm1.Entity
        End Get
        Set
            Dim previousValue As MemberCoreForm = Me._MemberCoreForm1.Entity
            ' Runs on a different entity or on a reference never loaded or assigned, so the first
            ' assignment of Nothing still marks the reference as assigned.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCoreForm1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' Clears the reference before removing this row from the old form's
                    ' collection, so a call back into this setter finds nothing left to detach.
                    Me._MemberCoreForm1.Entity = Nothing
                    previousValue.ControllerMemberCoreActivityRequestTotalListToPays.Remove(Me)
                End If
                Me._MemberCoreForm1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    ' Joins the new form's collection, then copies its ID into the key field
                    ' without going through the guarded MemberCoreForm setter; a form with ID 12
                    ' leaves MemberCoreForm at 12.
                    value.ControllerMemberCoreActivityRequestTotalListToPays.Add(Me)
                    Me._MemberCoreForm = value.ID
                Else
                    Me._MemberCoreForm = CType(Nothing,Global.System.Nullable(Of Decimal))
                End If
                ' Only MemberCoreForm1 is reported as changed; the rewritten MemberCoreForm key
                ' raises no PropertyChanged.
                Me.SendPropertyChanged("MemberCoreForm1")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The association name is split across two string literals joined with &amp; into one constant
    ''' expression, as attribute arguments require.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivityRequest_ControllerMemberCoreActivityRequestTotalListT"& _ 
        "oPay", Storage:="_MemberCoreActivityRequest1", ThisKey:="MemberCoreActivityRequest", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCoreActivityRequest1() As MemberCoreActivityRequest
        Get
            Return Me._MemberCoreActivityRequest1.Entity
        End Get
        Set
            ' Same detach, attach and key-copy sequence as MemberCoreForm1; afterwards
            ' MemberCoreActivityRequest holds value.ID, or Nothing when value is Nothing.
            Dim previousValue As MemberCoreActivityRequest = Me._MemberCoreActivityRequest1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCoreActivityRequest1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MemberCoreActivityRequest1.Entity = Nothing
                    previousValue.ControllerMemberCoreActivityRequestTotalListToPays.Remove(Me)
                End If
                Me._MemberCoreActivityRequest1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.ControllerMemberCoreActivityRequestTotalListToPays.Add(Me)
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
    ''' Skips the raise when PropertyChangingEvent, the event's hidden backing field, has no
    ''' handlers.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Each raise builds fresh arguments carrying the property name, unlike the shared empty
    ''' arguments used for the changing event.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
