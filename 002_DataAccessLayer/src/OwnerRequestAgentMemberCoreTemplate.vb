' A LINQ to SQL entity mapped to the table dbo.OwnerRequestAgentMemberCoreTemplate, with a
' database-generated key, two nullable foreign-key columns and a member count. Each foreign key
' has a raw key column paired with an EntityRef association property. Setting the association
' keeps the raw key and the related object's OwnerRequestAgentMemberCoreTemplates collection in
' step. Setting the raw key once the reference is loaded or assigned throws instead. Every setter
' raises PropertyChanging before a real change and PropertyChanged after it, so listeners see both
' the old and the new state.
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.OwnerRequestAgentMemberCoreTemplate")>  _
Partial Public Class OwnerRequestAgentMemberCoreTemplate
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is reused for every changing notification,
    ''' so no arguments object is allocated per change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _OwnerRequestAgentMemberCore As System.Nullable(Of Decimal)

    Private _MW_MemberCourse As System.Nullable(Of Short)

    Private _CountOfMember As System.Nullable(Of Short)

    ''' <summary>
    ''' Holds the related MW_MemberCourse object, while _MW_MemberCourse holds only its key value.
    ''' </summary>
    Private _MW_MemberCourse1 As System.Data.Linq.EntityRef(Of MW_MemberCourse)

    Private _OwnerRequestAgentMemberCore1 As System.Data.Linq.EntityRef(Of OwnerRequestAgentMemberCore)

    Public Sub New()
        MyBase.New
        ' A fresh EntityRef reports HasLoadedOrAssignedValue as false until a value is loaded or
        ' assigned, which the key setters and association setters check.
        Me._MW_MemberCourse1 = New System.Data.Linq.EntityRef(Of MW_MemberCourse)()
        Me._OwnerRequestAgentMemberCore1 = New System.Data.Linq.EntityRef(Of OwnerRequestAgentMemberCore)()
    End Sub

    ''' <summary>
    ''' AutoSync OnInsert copies the identity value generated by the database back into _ID after an
    ''' insert.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' Notifications are raised only when the new value differs from the stored one.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerRequestAgentMemberCore", DbType:="Decimal(36,0)")>  _
    Public Property OwnerRequestAgentMemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._OwnerRequestAgentMemberCore
        End Get
        Set
            ' Object.Equals treats two Nothing values as equal, so clearing an already empty key
            ' raises no notifications.
            If (Object.Equals(Me._OwnerRequestAgentMemberCore, value) = false) Then
                ' Once the related object is loaded or assigned, changing the key directly would
                ' leave the key and the object out of step, so the change must go through
                ' OwnerRequestAgentMemberCore1.
                If Me._OwnerRequestAgentMemberCore1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._OwnerRequestAgentMemberCore = value
                Me.SendPropertyChanged("OwnerRequestAgentMemberCore")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set
            If (Object.Equals(Me._MW_MemberCourse, value) = false) Then
                If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CountOfMember", DbType:="SmallInt")>  _
    Public Property CountOfMember() As System.Nullable(Of Short)
        Get
            Return Me._CountOfMember
        End Get
        Set
            ' This column has no association, so there is no foreign-key guard.
            If (Object.Equals(Me._CountOfMember, value) = false) Then
                Me.SendPropertyChanging
                Me._CountOfMember = value
                Me.SendPropertyChanged("CountOfMember")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_OwnerRequestAgentMemberCoreTemplate", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberCourse1() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
            ' The second condition lets an equal value, such as Nothing onto an empty reference,
            ' still go through when nothing was loaded or assigned yet, so the reference becomes
            ' marked as assigned.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before the old course's collection is updated, so
                    ' it no longer points to that course during the removal.
                    Me._MW_MemberCourse1.Entity = Nothing
                    previousValue.OwnerRequestAgentMemberCoreTemplates.Remove(Me)
                End If
                Me._MW_MemberCourse1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerRequestAgentMemberCoreTemplates.Add(Me)
                    ' The key field is written directly because the MW_MemberCourse setter would
                    ' throw now that the reference is assigned; for example, a course with ID 7
                    ' sets the key to 7.
                    Me._MW_MemberCourse = value.ID
                Else
                    ' Assigning Nothing also clears the key column, so the row is saved with no
                    ' course.
                    Me._MW_MemberCourse = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberCourse1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerRequestAgentMemberCore_OwnerRequestAgentMemberCoreTemplate", Storage:="_OwnerRequestAgentMemberCore1", ThisKey:="OwnerRequestAgentMemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property OwnerRequestAgentMemberCore1() As OwnerRequestAgentMemberCore
        Get
            Return Me._OwnerRequestAgentMemberCore1.Entity
        End Get
        Set
            Dim previousValue As OwnerRequestAgentMemberCore = Me._OwnerRequestAgentMemberCore1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._OwnerRequestAgentMemberCore1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._OwnerRequestAgentMemberCore1.Entity = Nothing
                    previousValue.OwnerRequestAgentMemberCoreTemplates.Remove(Me)
                End If
                Me._OwnerRequestAgentMemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerRequestAgentMemberCoreTemplates.Add(Me)
                    ' The same direct key write as for the course, here copying the Decimal ID of
                    ' the related object.
                    Me._OwnerRequestAgentMemberCore = value.ID
                Else
                    Me._OwnerRequestAgentMemberCore = Nothing
                End If
                Me.SendPropertyChanged("OwnerRequestAgentMemberCore1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' The check skips raising the event when there are no subscribers.
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            ' Unlike the changing notification, each call creates new arguments that carry the
            ' property name.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' This property has no Column attribute, so LINQ to SQL neither loads nor saves it, and
    ''' setting it raises no notifications.
    ''' </summary>
    Public Property Extra_MemberCourse As String

End Class
