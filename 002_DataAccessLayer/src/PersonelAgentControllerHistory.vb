' Maps rows of the dbo.PersonelAgentControllerHistory table as a LINQ to SQL entity. Each column
' property compares the new value with the stored one. Only when they differ does it raise
' PropertyChanging, store the value, then raise PropertyChanged, so a DataContext sees just real
' edits. The PersonelAgentControllers set holds the child rows whose
' PersonelAgentControllerHistory column equals this ID. Its attach and detach callbacks keep each
' child's PersonelAgentControllerHistory1 reference in step with the set.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.PersonelAgentControllerHistory")>  _
Public Class PersonelAgentControllerHistory
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging raise,
    ''' so no allocation happens per change. Listeners learn that the object is about to change, but
    ''' not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Decimal
    
    Private _PersonelAgent As System.Nullable(Of Decimal)
    
    Private _MW_MemberCourse As System.Nullable(Of Short)
    
    Private _MW_MemberTask As System.Nullable(Of Short)
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _PersonelAgentControllers As EntitySet(Of PersonelAgentController)
    
    Public Sub New()
        MyBase.New
        ' The callbacks make adding a controller to the set call attach_PersonelAgentControllers
        ' and removing one call detach_PersonelAgentControllers. This keeps the collection and
        ' each child's back reference consistent.
        Me._PersonelAgentControllers = New EntitySet(Of PersonelAgentController)(AddressOf Me.attach_PersonelAgentControllers, AddressOf Me.detach_PersonelAgentControllers)
    End Sub
    
    ''' <summary>
    ''' IsDbGenerated means the database supplies the identity value on insert. AutoSync.OnInsert
    ''' then copies that value back into _ID after SubmitChanges.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' Assigning the current value, for example 5 to an ID of 5, raises no events, so the
            ' change tracker records nothing.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PersonelAgent", DbType:="Decimal(18,0)")>  _
    Public Property PersonelAgent() As System.Nullable(Of Decimal)
        Get
            Return Me._PersonelAgent
        End Get
        Set
            ' Nullable Equals treats two empty values as equal, so assigning Nothing to an already
            ' empty field is ignored. Going from 3 to Nothing counts as a change.
            If (Me._PersonelAgent.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._PersonelAgent = value
                Me.SendPropertyChanged("PersonelAgent")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set
            If (Me._MW_MemberCourse.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
    Public Property MW_MemberTask() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set
            If (Me._MW_MemberTask.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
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
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' NChar(10) is fixed width, so values read from the database come back space-padded to 10
    ''' characters. The ordinal String.Equals at 111 treats "abc" and "abc" followed by seven spaces
    ''' as different.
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
    
    ''' <summary>
    ''' This is a one-to-many link: this row's ID is matched against each child's
    ''' PersonelAgentControllerHistory column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="PersonelAgentControllerHistory_PersonelAgentController", Storage:="_PersonelAgentControllers", ThisKey:="ID", OtherKey:="PersonelAgentControllerHistory")>  _
    Public Property PersonelAgentControllers() As EntitySet(Of PersonelAgentController)
        Get
            Return Me._PersonelAgentControllers
        End Get
        Set
            ' Assign replaces the contents of the existing set rather than the set object itself.
            ' The attach and detach callbacks wired in the constructor therefore stay active.
            Me._PersonelAgentControllers.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the event's backing delegate. It is Nothing when no handler is
        ' subscribed, and then the raise is skipped.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' Unlike the changing notification, each raise builds new arguments that carry the
            ' property name.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    Private Sub attach_PersonelAgentControllers(ByVal entity As PersonelAgentController)
        ' The parent announces a pending change before the child's link moves, so tracking treats
        ' this entity as modified too.
        Me.SendPropertyChanging
        ' This points the child back at this object so both sides of the association agree.
        entity.PersonelAgentControllerHistory1 = Me
    End Sub
    
    Private Sub detach_PersonelAgentControllers(ByVal entity As PersonelAgentController)
        Me.SendPropertyChanging
        ' This clears the child's back reference so the removed controller no longer claims this
        ' history row.
        entity.PersonelAgentControllerHistory1 = Nothing
    End Sub
End Class
