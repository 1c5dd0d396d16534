Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions



<Table(Name:="dbo.MW_BaseFormTemplateType")>  _
Public Class MW_BaseFormTemplateType
	Implements INotifyPropertyChanging, INotifyPropertyChanged

       Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

       Private _ID As Short

       Private _Description As String

       Private _MW_ESIType As System.Nullable(Of Short)

       Private _BaseFormTemplates As EntitySet(Of BaseFormTemplate)

       Private _MW_ESIType1 As EntityRef(Of MW_ESIType)

       Public Sub New()
           MyBase.New
           Me._BaseFormTemplates = New EntitySet(Of BaseFormTemplate)(AddressOf Me.attach_BaseFormTemplates, AddressOf Me.detach_BaseFormTemplates)
           Me._MW_ESIType1 = CType(Nothing, EntityRef(Of MW_ESIType))
       End Sub

       '''<summary>کد نوع آیین نامه</summary>
       <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
       Public Property ID() As Short
           Get
               Return Me._ID
           End Get
           Set
               If (Me._ID <> value) Then
                   Me.SendPropertyChanging
                   Me._ID = value
                   Me.SendPropertyChanged("ID")
               End If
           End Set
       End Property

       '''<summary>شرح نوع آیین نامه</summary>
       <Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
       Public Property [Description]() As String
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

       '''<summary>کد شرط کمیته</summary>
       <Column(Storage:="_MW_ESIType", DbType:="SmallInt")>  _
       Public Property MW_ESIType() As System.Nullable(Of Short)
           Get
               Return Me._MW_ESIType
           End Get
           Set
               If (Me._MW_ESIType.Equals(value) = false) Then
                   If (Me._MW_ESIType1.HasLoadedOrAssignedValue = true) Then
                       Throw New ForeignKeyReferenceAlreadyHasValueException
                   End If
                   Me.SendPropertyChanging
                   Me._MW_ESIType = value
                   Me.SendPropertyChanged("MW_ESIType")
               End If
           End Set
       End Property

       <Association(Name:="MW_BaseFormTemplateType_BaseFormTemplate", Storage:="_BaseFormTemplates", ThisKey:="ID", OtherKey:="MW_BaseFormTemplateType")>  _
       Public Property BaseFormTemplates() As EntitySet(Of BaseFormTemplate)
           Get
               Return Me._BaseFormTemplates
           End Get
           Set
               Me._BaseFormTemplates.Assign(value)
           End Set
       End Property

       <Association(Name:="MW_ESIType_MW_BaseFormTemplateType", Storage:="_MW_ESIType1", ThisKey:="MW_ESIType", OtherKey:="ID", IsForeignKey:=true)>  _
       Public Property MW_ESIType1() As MW_ESIType
           Get
               Return Me._MW_ESIType1.Entity
           End Get
           Set
               Dim previousValue As MW_ESIType = Me._MW_ESIType1.Entity
               If ((Object.Equals(previousValue, value) = false)  _
                           OrElse (Me._MW_ESIType1.HasLoadedOrAssignedValue = false)) Then
                   Me.SendPropertyChanging
                   If ((previousValue Is Nothing)  _
                               = false) Then
                       Me._MW_ESIType1.Entity = Nothing
                       previousValue.MW_BaseFormTemplateTypes.Remove(Me)
                   End If
                   Me._MW_ESIType1.Entity = value
                   If ((value Is Nothing)  _
                               = false) Then
                       value.MW_BaseFormTemplateTypes.Add(Me)
                       Me._MW_ESIType = value.ID
                   Else
                       Me._MW_ESIType = CType(Nothing,Short?)
                   End If
                   Me.SendPropertyChanged("MW_ESIType1")
               End If
           End Set
       End Property

       Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

       Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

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

       Private Sub attach_BaseFormTemplates(ByVal entity As BaseFormTemplate)
           Me.SendPropertyChanging
           entity.MW_BaseFormTemplateType1 = Me
       End Sub

       Private Sub detach_BaseFormTemplates(ByVal entity As BaseFormTemplate)
           Me.SendPropertyChanging
           entity.MW_BaseFormTemplateType1 = Nothing
       End Sub

   End Class

'<summary>قالب شخصی‌سازی آیین‌نا ههای لایحه‌ای، ارتباطی، وزارتی بر اساس کد دوره و وظیفه عضو</summary>
<Table(Name:="dbo.BaseFormTemplateTaskCourse")>  _
   Public Class BaseFormTemplateTaskCourse
       Implements INotifyPropertyChanging, INotifyPropertyChanged

       Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

       Private _ID As Integer

       Private _BaseFormTemplate As System.Nullable(Of Decimal)

       Private _MW_MemberCourse As System.Nullable(Of Short)

       Private _MW_MemberTask As System.Nullable(Of Short)

       Private _CreatedDate As String

       Private _Creator As System.Nullable(Of Integer)

       Private _MW_Validation As System.Nullable(Of Short)

       Private _Modifier As System.Nullable(Of Integer)

       Private _ModifiedDate As String

       Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)

       Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)

       Public Sub New()
           MyBase.New
           Me._MW_MemberCourse1 = CType(Nothing, EntityRef(Of MW_MemberCourse))
           Me._MW_MemberTask1 = CType(Nothing, EntityRef(Of MW_MemberTask))
       End Sub

       '''<summary>کد سطر</summary>
       <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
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

       '''<summary>کد قالب پایه آیین نامه</summary>
       <Column(Storage:="_BaseFormTemplate", DbType:="Decimal(36,0)")>  _
       Public Property BaseFormTemplate() As System.Nullable(Of Decimal)
           Get
               Return Me._BaseFormTemplate
           End Get
           Set
               If (Me._BaseFormTemplate.Equals(value) = false) Then
                   Me.SendPropertyChanging
                   Me._BaseFormTemplate = value
                   Me.SendPropertyChanged("BaseFormTemplate")
               End If
           End Set
       End Property

       '''<summary>کد عضو دوره</summary>
       <Column(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
       Public Property MW_MemberCourse() As System.Nullable(Of Short)
           Get
               Return Me._MW_MemberCourse
           End Get
           Set
               If (Me._MW_MemberCourse.Equals(value) = false) Then
                   If (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = true) Then
                       Throw New ForeignKeyReferenceAlreadyHasValueException
                   End If
                   Me.SendPropertyChanging
                   Me._MW_MemberCourse = value
                   Me.SendPropertyChanged("MW_MemberCourse")
               End If
           End Set
       End Property

       '''<summary>کد عضو وظیفه</summary>
       <Column(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
       Public Property MW_MemberTask() As System.Nullable(Of Short)
           Get
               Return Me._MW_MemberTask
           End Get
           Set
               If (Me._MW_MemberTask.Equals(value) = false) Then
                   If (Me._MW_MemberTask1.HasLoadedOrAssignedValue = true) Then
                       Throw New ForeignKeyReferenceAlreadyHasValueException
                   End If
                   Me.SendPropertyChanging
                   Me._MW_MemberTask = value
                   Me.SendPropertyChanged("MW_MemberTask")
               End If
           End Set
       End Property

       '''<summary>تاریخ ایجاد شخصی‌سازی</summary>
       <Column(Storage:="_CreatedDate", DbType:="Char(10)")>  _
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

       '''<summary>کد عضو ایجاد کننده دسترسی</summary>
       <Column(Storage:="_Creator", DbType:="Int")>  _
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

       '''<summary>کد وضعیت اعتبار؛ نگاشت به جدول وضعی اعتبار</summary>
       <Column(Storage:="_MW_Validation", DbType:="SmallInt")>  _
       Public Property MW_Validation() As System.Nullable(Of Short)
           Get
               Return Me._MW_Validation
           End Get
           Set
               If (Me._MW_Validation.Equals(value) = false) Then
                   Me.SendPropertyChanging
                   Me._MW_Validation = value
                   Me.SendPropertyChanged("MW_Validation")
               End If
           End Set
       End Property

       '''<summary>حقوقی که آخرین بار آن را تغییر ده است</summary>
       <Column(Storage:="_Modifier", DbType:="Int")>  _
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

       '''<summary>تاریخ  آخرین تغییر حقوقی</summary>
       <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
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

       <Association(Name:="MW_MemberCourse_BaseFormTemplateTaskCourse", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
       Public Property MW_MemberCourse1() As MW_MemberCourse
           Get
               Return Me._MW_MemberCourse1.Entity
           End Get
           Set
               Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
               If ((Object.Equals(previousValue, value) = false)  _
                           OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
                   Me.SendPropertyChanging
                   If ((previousValue Is Nothing)  _
                               = false) Then
                       Me._MW_MemberCourse1.Entity = Nothing
                       previousValue.BaseFormTemplateTaskCourses.Remove(Me)
                   End If
                   Me._MW_MemberCourse1.Entity = value
                   If ((value Is Nothing)  _
                               = false) Then
                       value.BaseFormTemplateTaskCourses.Add(Me)
                       Me._MW_MemberCourse = value.ID
                   Else
                       Me._MW_MemberCourse = CType(Nothing,Short?)
                   End If
                   Me.SendPropertyChanged("MW_MemberCourse1")
               End If
           End Set
       End Property

       <Association(Name:="MW_MemberTask_BaseFormTemplateTaskCourse", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
       Public Property MW_MemberTask1() As MW_MemberTask
           Get
               Return Me._MW_MemberTask1.Entity
           End Get
           Set
               Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
               If ((Object.Equals(previousValue, value) = false)  _
                           OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then
                   Me.SendPropertyChanging
                   If ((previousValue Is Nothing)  _
                               = false) Then
                       Me._MW_MemberTask1.Entity = Nothing
                       previousValue.BaseFormTemplateTaskCourses.Remove(Me)
                   End If
                   Me._MW_MemberTask1.Entity = value
                   If ((value Is Nothing)  _
                               = false) Then
                       value.BaseFormTemplateTaskCourses.Add(Me)
                       Me._MW_MemberTask = value.ID
                   Else
                       Me._MW_MemberTask = CType(Nothing,Short?)
                   End If
                   Me.SendPropertyChanged("MW_MemberTask1")
               End If
           End Set
       End Property

       Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

       Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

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
