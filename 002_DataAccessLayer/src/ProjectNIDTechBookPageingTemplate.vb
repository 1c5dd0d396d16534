' Maps rows of dbo.ProjectNIDTechBookPageingTemplate for LINQ to SQL: a database-generated decimal
' key, several optional text columns, an order index, two nullable SmallInt foreign keys, a
' collection of ProjectNIDTechBookLog children and two parent references. Each foreign key lives
' twice, as a raw Short? column field and as an EntityRef to the parent object. The reference
' setters keep both in step and also update the parent's ProjectNIDTechBookPageingTemplates
' collection. Once a parent reference has been loaded or assigned, the raw key setter refuses
' changes, so the parent must then be changed through MW_MemberCourse1 or MW_MemberTask1.
Imports System.Linq.Expressions
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
<Table(Name:="dbo.ProjectNIDTechBookPageingTemplate")>
Public Class ProjectNIDTechBookPageingTemplate
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _PageUrl As String

    Private _TableInfo As String

    Private _MW_MemberTask As Nullable(Of Short)

    Private _MW_MemberCourse As Nullable(Of Short)

    Private _LoadingCondition As String

    Private _AdminComment As String

    Private _OrderIndex As Nullable(Of Integer)

    Private _Description As String

    Private _ProjectNIDTechBookLogs As EntitySet(Of ProjectNIDTechBookLog)

    Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)

    Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)

    Public Sub New()
        MyBase.New()
        Me._ProjectNIDTechBookLogs = New EntitySet(Of ProjectNIDTechBookLog)(AddressOf Me.attach_ProjectNIDTechBookLogs, AddressOf Me.detach_ProjectNIDTechBookLogs)
        ' Default EntityRef values start with nothing loaded or assigned, so
        ' HasLoadedOrAssignedValue is False and the raw keys can be set until a parent object is
        ' attached.
        Me._MW_MemberCourse1 = CType(Nothing, EntityRef(Of MW_MemberCourse))
        Me._MW_MemberTask1 = CType(Nothing, EntityRef(Of MW_MemberTask))
    End Sub

    ''' <summary>
    ''' The database generates the key; AutoSync.OnInsert copies it back into _ID after the row is
    ''' inserted, so a new object reads 0 until then.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(value As Decimal)
            If (Me._ID = value) = False Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_PageUrl", DbType:="NVarChar(250)")>
    Public Property PageUrl() As String
        Get
            Return Me._PageUrl
        End Get
        Set(value As String)
            If String.Equals(Me._PageUrl, value) = False Then
                Me.SendPropertyChanging()
                Me._PageUrl = value
                Me.SendPropertyChanged("PageUrl")
            End If
        End Set
    End Property

    <Column(Storage:="_TableInfo", DbType:="NVarChar(250)")>
    Public Property TableInfo() As String
        Get
            Return Me._TableInfo
        End Get
        Set(value As String)
            If String.Equals(Me._TableInfo, value) = False Then
                Me.SendPropertyChanging()
                Me._TableInfo = value
                Me.SendPropertyChanged("TableInfo")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_MemberTask", DbType:="SmallInt")>
    Public Property MW_MemberTask() As Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set(value As Nullable(Of Short))
            ' Nullable Equals treats two empty values as equal and otherwise compares the values,
            ' so Nothing to Nothing is no change while Nothing to 0 is.
            If Me._MW_MemberTask.Equals(value) = False Then
                ' After the parent reference has been loaded or assigned, changing the raw key
                ' throws ForeignKeyReferenceAlreadyHasValueException, which stops the key and the
                ' parent object from disagreeing.
                If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_MemberCourse", DbType:="SmallInt")>
    Public Property MW_MemberCourse() As Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set(value As Nullable(Of Short))
            If Me._MW_MemberCourse.Equals(value) = False Then
                ' Same guard as for MW_MemberTask, tied to the course reference.
                If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property

    <Column(Storage:="_LoadingCondition", DbType:="NVarChar(250)")>
    Public Property LoadingCondition() As String
        Get
            Return Me._LoadingCondition
        End Get
        Set(value As String)
            If String.Equals(Me._LoadingCondition, value) = False Then
                Me.SendPropertyChanging()
                Me._LoadingCondition = value
                Me.SendPropertyChanged("LoadingCondition")
            End If
        End Set
    End Property

    <Column(Storage:="_AdminComment", DbType:="NVarChar(2500)")>
    Public Property AdminComment() As String
        Get
            Return Me._AdminComment
        End Get
        Set(value As String)
            If String.Equals(Me._AdminComment, value) = False Then
                Me.SendPropertyChanging()
                Me._AdminComment = value
                Me.SendPropertyChanged("AdminComment")
            End If
        End Set
    End Property

    <Column(Storage:="_OrderIndex", DbType:="Int")>
    Public Property OrderIndex() As Nullable(Of Integer)
        Get
            Return Me._OrderIndex
        End Get
        Set(value As Nullable(Of Integer))
            If Me._OrderIndex.Equals(value) = False Then
                Me.SendPropertyChanging()
                Me._OrderIndex = value
                Me.SendPropertyChanged("OrderIndex")
            End If
        End Set
    End Property

    <Column(Storage:="_Description", DbType:="NVarChar(250)")>
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(value As String)
            If String.Equals(Me._Description, value) = False Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Association(Name:="ProjectNIDTechBookPageingTemplate_ProjectNIDTechBookLog", Storage:="_ProjectNIDTechBookLogs", ThisKey:="ID", OtherKey:="ProjectNIDTechBookPageingTemplate")>
    Public Property ProjectNIDTechBookLogs() As EntitySet(Of ProjectNIDTechBookLog)
        Get
            Return Me._ProjectNIDTechBookLogs
        End Get
        Set(value As EntitySet(Of ProjectNIDTechBookLog))
            ' Assign refills the existing set, so the attach and detach callbacks run for each log
            ' that joins or leaves.
            Me._ProjectNIDTechBookLogs.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_MemberCourse_ProjectNIDTechBookPageingTemplate", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_MemberCourse1() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set(value As MW_MemberCourse)
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
            ' The body also runs when nothing has been loaded or assigned yet; on a new object,
            ' assigning Nothing still passes, marks the reference as assigned and writes Nothing
            ' to the key.
            If (Object.Equals(previousValue, value) = False) OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = False) Then
                Me.SendPropertyChanging()
                If (previousValue Is Nothing) = False Then
                    ' The old parent is unlinked on both sides before the new one is stored.
                    Me._MW_MemberCourse1.Entity = Nothing
                    previousValue.ProjectNIDTechBookPageingTemplates.Remove(Me)
                End If
                Me._MW_MemberCourse1.Entity = value
                If (value Is Nothing) = False Then
                    value.ProjectNIDTechBookPageingTemplates.Add(Me)
                    ' The raw key is written straight to the field from the parent's ID, so after
                    ' assigning a course whose ID is 7, MW_MemberCourse reads 7, and the guard in
                    ' its own setter is not hit.
                    Me._MW_MemberCourse = value.ID
                Else
                    ' Dropping the parent empties the key too, so the column is saved as NULL.
                    Me._MW_MemberCourse = CType(Nothing, Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberCourse1")
            End If
        End Set
    End Property

    <Association(Name:="MW_MemberTask_ProjectNIDTechBookPageingTemplate", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_MemberTask1() As MW_MemberTask
        Get
            Return Me._MW_MemberTask1.Entity
        End Get
        Set(value As MW_MemberTask)
            Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
            ' Same steps as MW_MemberCourse1, applied to the task parent and the MW_MemberTask
            ' key.
            If (Object.Equals(previousValue, value) = False) OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = False) Then
                Me.SendPropertyChanging()
                If (previousValue Is Nothing) = False Then
                    Me._MW_MemberTask1.Entity = Nothing
                    previousValue.ProjectNIDTechBookPageingTemplates.Remove(Me)
                End If
                Me._MW_MemberTask1.Entity = value
                If (value Is Nothing) = False Then
                    value.ProjectNIDTechBookPageingTemplates.Add(Me)
                    Me._MW_MemberTask = value.ID
                Else
                    Me._MW_MemberTask = CType(Nothing, Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberTask1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' Events are raised only when a handler is attached; PropertyChanging always carries the
        ' shared empty-name args, while PropertyChanged names the property.
        If (Me.PropertyChangingEvent Is Nothing) = False Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Me.PropertyChangedEvent Is Nothing) = False Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_ProjectNIDTechBookLogs(ByVal entity As ProjectNIDTechBookLog)
        ' Adding a log through ProjectNIDTechBookLogs points its
        ' ProjectNIDTechBookPageingTemplate1 at this template, and removing one sets it to
        ' Nothing.
        Me.SendPropertyChanging()
        entity.ProjectNIDTechBookPageingTemplate1 = Me
    End Sub

    Private Sub detach_ProjectNIDTechBookLogs(ByVal entity As ProjectNIDTechBookLog)
        Me.SendPropertyChanging()
        entity.ProjectNIDTechBookPageingTemplate1 = Nothing
    End Sub
End Class
