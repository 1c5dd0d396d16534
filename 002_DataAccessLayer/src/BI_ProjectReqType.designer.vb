Option Strict On
Option Explicit On


Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.Collections.Generic


<Table(Name:="dbo.BI_ProjectReqType")> _
Partial Public Class BI_ProjectReqType
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    '''<summary>در این ستون نوع درخواست ( ادرای تفضیلی ، ادارای کلی و....)   مشخص می شود .</summary>
    Private _ID As Integer

    Private _Description As String

    '''<summary>for all enities</summary>
    Private _EntityCode As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    '''<summary>اگر در این فیلد مقدار یک درج شده است  جرء درخواست های طرح می باشد و اعضاء با دسترسی طراح و محاسب طرح و مسئول متره و برآورد و یا معاون اداره دسترسی به درج تعریف طراح و .... دارند. مقدار 0 جهت درخواست های پست سرور</summary>
    Private _MW_ProjectNIDCalcByUser As System.Nullable(Of Short)

    Private _IsInChangeMetraj As System.Nullable(Of Short)

    Private _MW_OfficeLevel As System.Nullable(Of Short)

    Private _MW_ESIPlanType As System.Nullable(Of Short)

    Private _MW_ValidationForOffice As System.Nullable(Of Short)

    Private _BaseTemplatePrintParams As EntitySet(Of BaseTemplatePrintParam)

    Private _OfficeRequests As EntitySet(Of OfficeRequest)

    Private _TemplateOfficeRequestFiles As EntitySet(Of TemplateOfficeRequestFile)

    Private _TaskTemplateByProjectReqTypes As EntitySet(Of TaskTemplateByProjectReqType)

    Private _ProjectNIDHistories As EntitySet(Of ProjectNIDHistory)

    Private _MW_MemberTasks As EntitySet(Of MW_MemberTask)

    Private _MW_PaidMetrajTypes As EntitySet(Of MW_PaidMetrajType)

    Private _ConditionActivityRequests As EntitySet(Of ConditionActivityRequest)

    Private _ExceptionProjectNIDForControllers As EntitySet(Of ExceptionProjectNIDForController)

    Private _ProjectNIDConfirms As EntitySet(Of ProjectNIDConfirm)

    Private _ProjectNIDCopies As EntitySet(Of ProjectNIDCopy)

    Private _MemberCoreSanadExceptionTemplates As EntitySet(Of MemberCoreSanadExceptionTemplate)

    Private _BI_TariffGroupProjects As EntitySet(Of BI_TariffGroupProject)

    Private _ESISanadSettingReqs As EntitySet(Of ESISanadSettingReq)

    Private _ESISanadSettingSplits As EntitySet(Of ESISanadSettingSplit)

    Private _ProjectNIDs As EntitySet(Of ProjectNID)

    Private _MW_ESIPlanType1 As EntityRef(Of MW_ESIPlanType)

    Private _MW_OfficeLevel1 As EntityRef(Of MW_OfficeLevel)

    Private _MW_ProjectNIDCalcByUser1 As EntityRef(Of MW_ProjectNIDCalcByUser)

    Private _MW_ValidationForOffice1 As EntityRef(Of MW_ValidationForOffice)

#Region "Extensibility Method Definitions"
    Partial Private Sub OnLoaded()
    End Sub
    Partial Private Sub OnValidate(ByVal action As System.Data.Linq.ChangeAction)
    End Sub
    Partial Private Sub OnCreated()
    End Sub
#End Region

    Public Sub New()
        MyBase.New()
        Me._BaseTemplatePrintParams = New EntitySet(Of BaseTemplatePrintParam)(AddressOf Me.attach_BaseTemplatePrintParams, AddressOf Me.detach_BaseTemplatePrintParams)
        Me._OfficeRequests = New EntitySet(Of OfficeRequest)(AddressOf Me.attach_OfficeRequests, AddressOf Me.detach_OfficeRequests)
        Me._TemplateOfficeRequestFiles = New EntitySet(Of TemplateOfficeRequestFile)(AddressOf Me.attach_TemplateOfficeRequestFiles, AddressOf Me.detach_TemplateOfficeRequestFiles)
        Me._TaskTemplateByProjectReqTypes = New EntitySet(Of TaskTemplateByProjectReqType)(AddressOf Me.attach_TaskTemplateByProjectReqTypes, AddressOf Me.detach_TaskTemplateByProjectReqTypes)
        Me._ProjectNIDHistories = New EntitySet(Of ProjectNIDHistory)(AddressOf Me.attach_ProjectNIDHistories, AddressOf Me.detach_ProjectNIDHistories)
        Me._MW_MemberTasks = New EntitySet(Of MW_MemberTask)(AddressOf Me.attach_MW_MemberTasks, AddressOf Me.detach_MW_MemberTasks)
        Me._MW_PaidMetrajTypes = New EntitySet(Of MW_PaidMetrajType)(AddressOf Me.attach_MW_PaidMetrajTypes, AddressOf Me.detach_MW_PaidMetrajTypes)
        Me._ConditionActivityRequests = New EntitySet(Of ConditionActivityRequest)(AddressOf Me.attach_ConditionActivityRequests, AddressOf Me.detach_ConditionActivityRequests)
        Me._ExceptionProjectNIDForControllers = New EntitySet(Of ExceptionProjectNIDForController)(AddressOf Me.attach_ExceptionProjectNIDForControllers, AddressOf Me.detach_ExceptionProjectNIDForControllers)
        Me._ProjectNIDConfirms = New EntitySet(Of ProjectNIDConfirm)(AddressOf Me.attach_ProjectNIDConfirms, AddressOf Me.detach_ProjectNIDConfirms)
        Me._ProjectNIDCopies = New EntitySet(Of ProjectNIDCopy)(AddressOf Me.attach_ProjectNIDCopies, AddressOf Me.detach_ProjectNIDCopies)
        Me._MemberCoreSanadExceptionTemplates = New EntitySet(Of MemberCoreSanadExceptionTemplate)(AddressOf Me.attach_MemberCoreSanadExceptionTemplates, AddressOf Me.detach_MemberCoreSanadExceptionTemplates)
        Me._BI_TariffGroupProjects = New EntitySet(Of BI_TariffGroupProject)(AddressOf Me.attach_BI_TariffGroupProjects, AddressOf Me.detach_BI_TariffGroupProjects)
        Me._ESISanadSettingReqs = New EntitySet(Of ESISanadSettingReq)(AddressOf Me.attach_ESISanadSettingReqs, AddressOf Me.detach_ESISanadSettingReqs)
        Me._ESISanadSettingSplits = New EntitySet(Of ESISanadSettingSplit)(AddressOf Me.attach_ESISanadSettingSplits, AddressOf Me.detach_ESISanadSettingSplits)
        Me._ProjectNIDs = New EntitySet(Of ProjectNID)(AddressOf Me.attach_ProjectNIDs, AddressOf Me.detach_ProjectNIDs)
        Me._MW_ESIPlanType1 = CType(Nothing, EntityRef(Of MW_ESIPlanType))
        Me._MW_OfficeLevel1 = CType(Nothing, EntityRef(Of MW_OfficeLevel))
        Me._MW_ProjectNIDCalcByUser1 = CType(Nothing, EntityRef(Of MW_ProjectNIDCalcByUser))
        Me._MW_ValidationForOffice1 = CType(Nothing, EntityRef(Of MW_ValidationForOffice))
        OnCreated()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Integer)
            If ((Me._ID = value) _
                = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="NVarChar(250)")> _
    Public Property EntityCode() As String
        Get
            Return Me._EntityCode
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._EntityCode, value) = False) Then
                Me.SendPropertyChanging()
                Me._EntityCode = value
                Me.SendPropertyChanged("EntityCode")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ModifiedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")> _
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Creator.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")> _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ProjectNIDCalcByUser", DbType:="SmallInt")> _
    Public Property MW_ProjectNIDCalcByUser() As System.Nullable(Of Short)
        Get
            Return Me._MW_ProjectNIDCalcByUser
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_ProjectNIDCalcByUser.Equals(value) = False) Then
                If Me._MW_ProjectNIDCalcByUser1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_ProjectNIDCalcByUser = value
                Me.SendPropertyChanged("MW_ProjectNIDCalcByUser")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IsInChangeMetraj", DbType:="SmallInt")> _
    Public Property IsInChangeMetraj() As System.Nullable(Of Short)
        Get
            Return Me._IsInChangeMetraj
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._IsInChangeMetraj.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._IsInChangeMetraj = value
                Me.SendPropertyChanged("IsInChangeMetraj")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_OfficeLevel", DbType:="SmallInt")> _
    Public Property MW_OfficeLevel() As System.Nullable(Of Short)
        Get
            Return Me._MW_OfficeLevel
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_OfficeLevel.Equals(value) = False) Then
                If Me._MW_OfficeLevel1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_OfficeLevel = value
                Me.SendPropertyChanged("MW_OfficeLevel")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ESIPlanType", DbType:="SmallInt")> _
    Public Property MW_ESIPlanType() As System.Nullable(Of Short)
        Get
            Return Me._MW_ESIPlanType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_ESIPlanType.Equals(value) = False) Then
                If Me._MW_ESIPlanType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_ESIPlanType = value
                Me.SendPropertyChanged("MW_ESIPlanType")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ValidationForOffice", DbType:="SmallInt")> _
    Public Property MW_ValidationForOffice() As System.Nullable(Of Short)
        Get
            Return Me._MW_ValidationForOffice
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_ValidationForOffice.Equals(value) = False) Then
                If Me._MW_ValidationForOffice1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_ValidationForOffice = value
                Me.SendPropertyChanged("MW_ValidationForOffice")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectReqType_BaseTemplatePrintParam", Storage:="_BaseTemplatePrintParams", ThisKey:="ID", OtherKey:="BI_ProjectReqType")> _
    Public Property BaseTemplatePrintParams() As EntitySet(Of BaseTemplatePrintParam)
        Get
            Return Me._BaseTemplatePrintParams
        End Get
        Set(ByVal value As EntitySet(Of BaseTemplatePrintParam))
            Me._BaseTemplatePrintParams.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectReqType_OfficeRequest", Storage:="_OfficeRequests", ThisKey:="ID", OtherKey:="BI_ProjectReqType")> _
    Public Property OfficeRequests() As EntitySet(Of OfficeRequest)
        Get
            Return Me._OfficeRequests
        End Get
        Set(ByVal value As EntitySet(Of OfficeRequest))
            Me._OfficeRequests.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectReqType_TemplateOfficeRequestFile", Storage:="_TemplateOfficeRequestFiles", ThisKey:="ID", OtherKey:="BI_ProjectReqType")> _
    Public Property TemplateOfficeRequestFiles() As EntitySet(Of TemplateOfficeRequestFile)
        Get
            Return Me._TemplateOfficeRequestFiles
        End Get
        Set(ByVal value As EntitySet(Of TemplateOfficeRequestFile))
            Me._TemplateOfficeRequestFiles.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectReqType_TaskTemplateByProjectReqType", Storage:="_TaskTemplateByProjectReqTypes", ThisKey:="ID", OtherKey:="BI_ProjectReqType")> _
    Public Property TaskTemplateByProjectReqTypes() As EntitySet(Of TaskTemplateByProjectReqType)
        Get
            Return Me._TaskTemplateByProjectReqTypes
        End Get
        Set(ByVal value As EntitySet(Of TaskTemplateByProjectReqType))
            Me._TaskTemplateByProjectReqTypes.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectReqType_ProjectNIDHistory", Storage:="_ProjectNIDHistories", ThisKey:="ID", OtherKey:="BI_ProjectReqType")> _
    Public Property ProjectNIDHistories() As EntitySet(Of ProjectNIDHistory)
        Get
            Return Me._ProjectNIDHistories
        End Get
        Set(ByVal value As EntitySet(Of ProjectNIDHistory))
            Me._ProjectNIDHistories.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectReqType_MW_MemberTask", Storage:="_MW_MemberTasks", ThisKey:="ID", OtherKey:="BI_ProjectReqType")> _
    Public Property MW_MemberTasks() As EntitySet(Of MW_MemberTask)
        Get
            Return Me._MW_MemberTasks
        End Get
        Set(ByVal value As EntitySet(Of MW_MemberTask))
            Me._MW_MemberTasks.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectReqType_MW_PaidMetrajType", Storage:="_MW_PaidMetrajTypes", ThisKey:="ID", OtherKey:="BI_ProjectReqType")> _
    Public Property MW_PaidMetrajTypes() As EntitySet(Of MW_PaidMetrajType)
        Get
            Return Me._MW_PaidMetrajTypes
        End Get
        Set(ByVal value As EntitySet(Of MW_PaidMetrajType))
            Me._MW_PaidMetrajTypes.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectReqType_ConditionActivityRequest", Storage:="_ConditionActivityRequests", ThisKey:="ID", OtherKey:="BI_ProjectReqType")> _
    Public Property ConditionActivityRequests() As EntitySet(Of ConditionActivityRequest)
        Get
            Return Me._ConditionActivityRequests
        End Get
        Set(ByVal value As EntitySet(Of ConditionActivityRequest))
            Me._ConditionActivityRequests.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectReqType_ExceptionProjectNIDForController", Storage:="_ExceptionProjectNIDForControllers", ThisKey:="ID", OtherKey:="BI_ProjectReqType")> _
    Public Property ExceptionProjectNIDForControllers() As EntitySet(Of ExceptionProjectNIDForController)
        Get
            Return Me._ExceptionProjectNIDForControllers
        End Get
        Set(ByVal value As EntitySet(Of ExceptionProjectNIDForController))
            Me._ExceptionProjectNIDForControllers.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectReqType_ProjectNIDConfirm", Storage:="_ProjectNIDConfirms", ThisKey:="ID", OtherKey:="BI_ProjectReqTypeFinal")> _
    Public Property ProjectNIDConfirms() As EntitySet(Of ProjectNIDConfirm)
        Get
            Return Me._ProjectNIDConfirms
        End Get
        Set(ByVal value As EntitySet(Of ProjectNIDConfirm))
            Me._ProjectNIDConfirms.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectReqType_ProjectNIDCopy", Storage:="_ProjectNIDCopies", ThisKey:="ID", OtherKey:="BI_ProjectReqTypeCopy")> _
    Public Property ProjectNIDCopies() As EntitySet(Of ProjectNIDCopy)
        Get
            Return Me._ProjectNIDCopies
        End Get
        Set(ByVal value As EntitySet(Of ProjectNIDCopy))
            Me._ProjectNIDCopies.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectReqType_MemberCoreSanadExceptionTemplate", Storage:="_MemberCoreSanadExceptionTemplates", ThisKey:="ID", OtherKey:="BI_ProjectReqType")> _
    Public Property MemberCoreSanadExceptionTemplates() As EntitySet(Of MemberCoreSanadExceptionTemplate)
        Get
            Return Me._MemberCoreSanadExceptionTemplates
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreSanadExceptionTemplate))
            Me._MemberCoreSanadExceptionTemplates.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectReqType_BI_TariffGroupProject", Storage:="_BI_TariffGroupProjects", ThisKey:="ID", OtherKey:="BI_ProjectReqType")> _
    Public Property BI_TariffGroupProjects() As EntitySet(Of BI_TariffGroupProject)
        Get
            Return Me._BI_TariffGroupProjects
        End Get
        Set(ByVal value As EntitySet(Of BI_TariffGroupProject))
            Me._BI_TariffGroupProjects.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectReqType_ESISanadSettingReq", Storage:="_ESISanadSettingReqs", ThisKey:="ID", OtherKey:="BI_ProjectReqType")> _
    Public Property ESISanadSettingReqs() As EntitySet(Of ESISanadSettingReq)
        Get
            Return Me._ESISanadSettingReqs
        End Get
        Set(ByVal value As EntitySet(Of ESISanadSettingReq))
            Me._ESISanadSettingReqs.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectReqType_ESISanadSettingSplit", Storage:="_ESISanadSettingSplits", ThisKey:="ID", OtherKey:="BI_ProjectReqType")> _
    Public Property ESISanadSettingSplits() As EntitySet(Of ESISanadSettingSplit)
        Get
            Return Me._ESISanadSettingSplits
        End Get
        Set(ByVal value As EntitySet(Of ESISanadSettingSplit))
            Me._ESISanadSettingSplits.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectReqType_ProjectNID", Storage:="_ProjectNIDs", ThisKey:="ID", OtherKey:="BI_ProjectReqType")> _
    Public Property ProjectNIDs() As EntitySet(Of ProjectNID)
        Get
            Return Me._ProjectNIDs
        End Get
        Set(ByVal value As EntitySet(Of ProjectNID))
            Me._ProjectNIDs.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ESIPlanType_BI_ProjectReqType", Storage:="_MW_ESIPlanType1", ThisKey:="MW_ESIPlanType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_ESIPlanType1() As MW_ESIPlanType
        Get
            Return Me._MW_ESIPlanType1.Entity
        End Get
        Set(ByVal value As MW_ESIPlanType)
            Dim previousValue As MW_ESIPlanType = Me._MW_ESIPlanType1.Entity
            If ((Object.Equals(previousValue, value) _
                = False) _
                OrElse (Me._MW_ESIPlanType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_ESIPlanType1.Entity = Nothing
                    previousValue.BI_ProjectReqTypes.Remove(Me)
                End If
                Me._MW_ESIPlanType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.BI_ProjectReqTypes.Add(Me)
                    Me._MW_ESIPlanType = value.ID
                Else
                    Me._MW_ESIPlanType = CType(Nothing, Global.System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_ESIPlanType1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_OfficeLevel_BI_ProjectReqType", Storage:="_MW_OfficeLevel1", ThisKey:="MW_OfficeLevel", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_OfficeLevel1() As MW_OfficeLevel
        Get
            Return Me._MW_OfficeLevel1.Entity
        End Get
        Set(ByVal value As MW_OfficeLevel)
            Dim previousValue As MW_OfficeLevel = Me._MW_OfficeLevel1.Entity
            If ((Object.Equals(previousValue, value) _
                = False) _
                OrElse (Me._MW_OfficeLevel1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_OfficeLevel1.Entity = Nothing
                    previousValue.BI_ProjectReqTypes.Remove(Me)
                End If
                Me._MW_OfficeLevel1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.BI_ProjectReqTypes.Add(Me)
                    Me._MW_OfficeLevel = value.ID
                Else
                    Me._MW_OfficeLevel = CType(Nothing, Global.System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_OfficeLevel1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ProjectNIDCalcByUser_BI_ProjectReqType", Storage:="_MW_ProjectNIDCalcByUser1", ThisKey:="MW_ProjectNIDCalcByUser", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_ProjectNIDCalcByUser1() As MW_ProjectNIDCalcByUser
        Get
            Return Me._MW_ProjectNIDCalcByUser1.Entity
        End Get
        Set(ByVal value As MW_ProjectNIDCalcByUser)
            Dim previousValue As MW_ProjectNIDCalcByUser = Me._MW_ProjectNIDCalcByUser1.Entity
            If ((Object.Equals(previousValue, value) _
                = False) _
                OrElse (Me._MW_ProjectNIDCalcByUser1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_ProjectNIDCalcByUser1.Entity = Nothing
                    previousValue.BI_ProjectReqTypes.Remove(Me)
                End If
                Me._MW_ProjectNIDCalcByUser1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.BI_ProjectReqTypes.Add(Me)
                    Me._MW_ProjectNIDCalcByUser = value.ID
                Else
                    Me._MW_ProjectNIDCalcByUser = CType(Nothing, Global.System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_ProjectNIDCalcByUser1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ValidationForOffice_BI_ProjectReqType", Storage:="_MW_ValidationForOffice1", ThisKey:="MW_ValidationForOffice", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_ValidationForOffice1() As MW_ValidationForOffice
        Get
            Return Me._MW_ValidationForOffice1.Entity
        End Get
        Set(ByVal value As MW_ValidationForOffice)
            Dim previousValue As MW_ValidationForOffice = Me._MW_ValidationForOffice1.Entity
            If ((Object.Equals(previousValue, value) _
                = False) _
                OrElse (Me._MW_ValidationForOffice1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_ValidationForOffice1.Entity = Nothing
                    previousValue.BI_ProjectReqTypes.Remove(Me)
                End If
                Me._MW_ValidationForOffice1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.BI_ProjectReqTypes.Add(Me)
                    Me._MW_ValidationForOffice = value.ID
                Else
                    Me._MW_ValidationForOffice = CType(Nothing, Global.System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_ValidationForOffice1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub

    Private Sub attach_BaseTemplatePrintParams(ByVal entity As BaseTemplatePrintParam)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Me
    End Sub

    Private Sub detach_BaseTemplatePrintParams(ByVal entity As BaseTemplatePrintParam)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Nothing
    End Sub

    Private Sub attach_OfficeRequests(ByVal entity As OfficeRequest)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Me
    End Sub

    Private Sub detach_OfficeRequests(ByVal entity As OfficeRequest)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Nothing
    End Sub

    Private Sub attach_TemplateOfficeRequestFiles(ByVal entity As TemplateOfficeRequestFile)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Me
    End Sub

    Private Sub detach_TemplateOfficeRequestFiles(ByVal entity As TemplateOfficeRequestFile)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Nothing
    End Sub

    Private Sub attach_TaskTemplateByProjectReqTypes(ByVal entity As TaskTemplateByProjectReqType)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Me
    End Sub

    Private Sub detach_TaskTemplateByProjectReqTypes(ByVal entity As TaskTemplateByProjectReqType)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Nothing
    End Sub

    Private Sub attach_ProjectNIDHistories(ByVal entity As ProjectNIDHistory)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Me
    End Sub

    Private Sub detach_ProjectNIDHistories(ByVal entity As ProjectNIDHistory)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Nothing
    End Sub

    Private Sub attach_MW_MemberTasks(ByVal entity As MW_MemberTask)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Me
    End Sub

    Private Sub detach_MW_MemberTasks(ByVal entity As MW_MemberTask)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Nothing
    End Sub

    Private Sub attach_MW_PaidMetrajTypes(ByVal entity As MW_PaidMetrajType)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Me
    End Sub

    Private Sub detach_MW_PaidMetrajTypes(ByVal entity As MW_PaidMetrajType)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Nothing
    End Sub

    Private Sub attach_ConditionActivityRequests(ByVal entity As ConditionActivityRequest)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Me
    End Sub

    Private Sub detach_ConditionActivityRequests(ByVal entity As ConditionActivityRequest)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Nothing
    End Sub

    Private Sub attach_ExceptionProjectNIDForControllers(ByVal entity As ExceptionProjectNIDForController)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Me
    End Sub

    Private Sub detach_ExceptionProjectNIDForControllers(ByVal entity As ExceptionProjectNIDForController)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Nothing
    End Sub

    Private Sub attach_ProjectNIDConfirms(ByVal entity As ProjectNIDConfirm)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType = Me
    End Sub

    Private Sub detach_ProjectNIDConfirms(ByVal entity As ProjectNIDConfirm)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType = Nothing
    End Sub

    Private Sub attach_ProjectNIDCopies(ByVal entity As ProjectNIDCopy)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType = Me
    End Sub

    Private Sub detach_ProjectNIDCopies(ByVal entity As ProjectNIDCopy)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType = Nothing
    End Sub

    Private Sub attach_MemberCoreSanadExceptionTemplates(ByVal entity As MemberCoreSanadExceptionTemplate)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Me
    End Sub

    Private Sub detach_MemberCoreSanadExceptionTemplates(ByVal entity As MemberCoreSanadExceptionTemplate)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Nothing
    End Sub

    Private Sub attach_BI_TariffGroupProjects(ByVal entity As BI_TariffGroupProject)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Me
    End Sub

    Private Sub detach_BI_TariffGroupProjects(ByVal entity As BI_TariffGroupProject)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Nothing
    End Sub

    Private Sub attach_ESISanadSettingReqs(ByVal entity As ESISanadSettingReq)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Me
    End Sub

    Private Sub detach_ESISanadSettingReqs(ByVal entity As ESISanadSettingReq)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Nothing
    End Sub

    Private Sub attach_ESISanadSettingSplits(ByVal entity As ESISanadSettingSplit)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Me
    End Sub

    Private Sub detach_ESISanadSettingSplits(ByVal entity As ESISanadSettingSplit)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Nothing
    End Sub

    Private Sub attach_ProjectNIDs(ByVal entity As ProjectNID)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Me
    End Sub

    Private Sub detach_ProjectNIDs(ByVal entity As ProjectNID)
        Me.SendPropertyChanging()
        entity.BI_ProjectReqType1 = Nothing
    End Sub
End Class
