<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ResourceAccessAgent")>  _
Public Class ResourceAccessAgent
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty name serves every change notice, so listeners are not told
    ''' which property is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _ResourceAgent As System.Nullable(Of Integer)
    
    Private _UserAgent As System.Nullable(Of Integer)
    
    Private _RoleAgent As System.Nullable(Of Integer)
    
    Private _MW_SecurAccess As System.Nullable(Of Integer)
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _MW_SecurAccess1 As System.Data.Linq.EntityRef(Of MW_SecurAccess)
    
    Private _ResourceAgent1 As System.Data.Linq.EntityRef(Of ResourceAgent)
    
    Private _RoleAgent1 As System.Data.Linq.EntityRef(Of RoleAgent)
    
    Private _UserAgent1 As System.Data.Linq.EntityRef(Of UserAgent)
    
    ''' <summary>
    ''' Empty references report no loaded or assigned value. The four key columns can therefore be
    ''' set freely on a new row until a reference is assigned or loaded.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._MW_SecurAccess1 = New System.Data.Linq.EntityRef(Of MW_SecurAccess)()
        Me._ResourceAgent1 = New System.Data.Linq.EntityRef(Of ResourceAgent)()
        Me._RoleAgent1 = New System.Data.Linq.EntityRef(Of RoleAgent)()
        Me._UserAgent1 = New System.Data.Linq.EntityRef(Of UserAgent)()
    End Sub
    
    ''' <summary>
    ''' The database fills this value on insert and it is read back afterwards.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Integer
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ResourceAgent", DbType:="Int")>  _
    Public Property ResourceAgent() As System.Nullable(Of Integer)
        Get
            Return Me._ResourceAgent
        End Get
        Set
            If (Me._ResourceAgent.Equals(value) = false) Then
                ' Once ResourceAgent1 has been loaded or assigned, the key can change only through
                ' that reference, so the two never disagree. Setting the same value skips this
                ' check.
                If Me._ResourceAgent1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._ResourceAgent = value
                Me.SendPropertyChanged("ResourceAgent")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserAgent", DbType:="Int")>  _
    Public Property UserAgent() As System.Nullable(Of Integer)
        Get
            Return Me._UserAgent
        End Get
        Set
            If (Me._UserAgent.Equals(value) = false) Then
                If Me._UserAgent1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._UserAgent = value
                Me.SendPropertyChanged("UserAgent")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RoleAgent", DbType:="Int")>  _
    Public Property RoleAgent() As System.Nullable(Of Integer)
        Get
            Return Me._RoleAgent
        End Get
        Set
            If (Me._RoleAgent.Equals(value) = false) Then
                If Me._RoleAgent1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._RoleAgent = value
                Me.SendPropertyChanged("RoleAgent")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_SecurAccess", DbType:="Int")>  _
    Public Property MW_SecurAccess() As System.Nullable(Of Integer)
        Get
            Return Me._MW_SecurAccess
        End Get
        Set
            If (Me._MW_SecurAccess.Equals(value) = false) Then
                If Me._MW_SecurAccess1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_SecurAccess = value
                Me.SendPropertyChanged("MW_SecurAccess")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            ' Modifier and Creator map no reference, so they can be set at any time without the
            ' check the other key columns apply.
            If (Me._Modifier.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NChar(10) is fixed width. The database pads shorter text with spaces and rejects longer
    ''' text, so a six-character value reads back with four trailing spaces and then compares
    ''' unequal to what was first written.
    ''' </summary>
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
            If (Me._Creator.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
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
                Me.SendPropertyChanging
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_SecurAccess_ResourceAccessAgent", Storage:="_MW_SecurAccess1", ThisKey:="MW_SecurAccess", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_SecurAccess1() As MW_SecurAccess
        Get
            Return Me._MW_SecurAccess1.Entity
        End Get
        Set
            ' Same order as ResourceAgent1: clear the reference before removing from the old
            ' owner's set, and assign it before adding to the new one. Any re-entrant assignment
            ' from those sets then finds the target already in place.
            Dim previousValue As MW_SecurAccess = Me._MW_SecurAccess1.Entity
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._MW_SecurAccess1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_SecurAccess1.Entity = Nothing
                    previousValue.ResourceAccessAgents.Remove(Me)
                End If
                Me._MW_SecurAccess1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ResourceAccessAgents.Add(Me)
                    ' The key is copied from the new owner's ID at the moment of assignment,
                    ' bypassing the MW_SecurAccess setter and its check.
                    Me._MW_SecurAccess = value.ID
                Else
                    Me._MW_SecurAccess = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("MW_SecurAccess1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ResourceAgent_ResourceAccessAgent", Storage:="_ResourceAgent1", ThisKey:="ResourceAgent", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property ResourceAgent1() As ResourceAgent
        Get
            Return Me._ResourceAgent1.Entity
        End Get
        Set
            ' Order matters here. The reference is cleared before this row is removed from the old
            ' ResourceAgent's set, and set before it is added to the new one. When that set's
            ' attach or detach hook assigns ResourceAgent1 again, it finds the value already in
            ' place and stops instead of looping.
            Dim previousValue As ResourceAgent = Me._ResourceAgent1.Entity
            ' This also runs when the value matches but the reference was never loaded or
            ' assigned. Assigning Nothing to a fresh row therefore still marks the reference as
            ' assigned and clears the key.
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._ResourceAgent1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._ResourceAgent1.Entity = Nothing
                    previousValue.ResourceAccessAgents.Remove(Me)
                End If
                Me._ResourceAgent1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ResourceAccessAgents.Add(Me)
                    ' The key field is written directly because the ResourceAgent setter would now
                    ' throw, since the reference holds a value. For example, assigning a
                    ' ResourceAgent whose ID is 7 sets ResourceAgent to 7, and assigning Nothing
                    ' sets it to Nothing.
                    Me._ResourceAgent = value.ID
                Else
                    Me._ResourceAgent = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("ResourceAgent1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="RoleAgent_ResourceAccessAgent", Storage:="_RoleAgent1", ThisKey:="RoleAgent", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property RoleAgent1() As RoleAgent
        Get
            Return Me._RoleAgent1.Entity
        End Get
        Set
            ' Follows the same clear, remove, assign, add order as ResourceAgent1.
            Dim previousValue As RoleAgent = Me._RoleAgent1.Entity
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._RoleAgent1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._RoleAgent1.Entity = Nothing
                    previousValue.ResourceAccessAgents.Remove(Me)
                End If
                Me._RoleAgent1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ResourceAccessAgents.Add(Me)
                    Me._RoleAgent = value.ID
                Else
                    Me._RoleAgent = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("RoleAgent1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="UserAgent_ResourceAccessAgent", Storage:="_UserAgent1", ThisKey:="UserAgent", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property UserAgent1() As UserAgent
        Get
            Return Me._UserAgent1.Entity
        End Get
        Set
            ' Follows the same clear, remove, assign, add order as ResourceAgent1.
            Dim previousValue As UserAgent = Me._UserAgent1.Entity
            If ((Object.Equals(previousValue, value)  _
                        = false)  _
                        OrElse (Me._UserAgent1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._UserAgent1.Entity = Nothing
                    previousValue.ResourceAccessAgents.Remove(Me)
                End If
                Me._UserAgent1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ResourceAccessAgents.Add(Me)
                    Me._UserAgent = value.ID
                Else
                    Me._UserAgent = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("UserAgent1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' An argument object is built only when something is listening.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
