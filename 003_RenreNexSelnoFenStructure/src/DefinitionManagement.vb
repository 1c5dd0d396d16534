' Declares column metadata for two record types, each deriving from BaseDataInfo and holding one
' ClsColumn descriptor per table column rather than the column's values. Each constructor first
' fills every descriptor with an internal name, a display label, a DefineType of "numeric" or
' "string", a foreign-key flag and initial visibility flags. The constructor then calls
' SetSetting, which adjusts the ID column and calls CustomeColumn. CustomeColumn forces
' ShowInGrid, ReportVisible and Visible to True on a chosen subset of columns. Because this chain
' runs last, its assignments override any conflicting flag set earlier in the constructor.
Imports RenreNex
Imports SelnoFenResources.SelnoFenStructure
''' <summary>
''' Describes the columns of a default-capacity row: an ID, five numeric foreign-key columns, and
''' two plain numeric values, DefaultCapacity and DefaultTaskCount.
''' </summary>
Public Class DefaultMemberCapacity : Inherits BaseDataInfo

    ''' <summary>
    ''' Created by its field initializer before the constructor body runs, so the With ID block
    ''' below configures a live object rather than Nothing.
    ''' </summary>
    Private M_ID As New ClsColumn
    ''' <summary>
    ''' The setter swaps in a whole new descriptor. Anything assigned after construction carries
    ''' only its own settings, not the names and flags configured in New.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property

    Private M_MW_MemberDegree As New ClsColumn
    Public Property MW_MemberDegree() As ClsColumn
        Get
            Return M_MW_MemberDegree
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberDegree = value
        End Set
    End Property
    Private M_BI_City As New ClsColumn
    Public Property BI_City() As ClsColumn
        Get
            Return M_BI_City
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_City = value
        End Set
    End Property
    Private M_MW_MemberCourse As New ClsColumn
    Public Property MW_MemberCourse() As ClsColumn
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberCourse = value
        End Set
    End Property
    Private M_MW_MemberTask As New ClsColumn
    Public Property MW_MemberTask() As ClsColumn
        Get
            Return M_MW_MemberTask
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberTask = value
        End Set
    End Property
    Private M_MW_ESIType As New ClsColumn
    Public Property MW_ESIType() As ClsColumn
        Get
            Return M_MW_ESIType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ESIType = value
        End Set
    End Property
    Private M_DefaultCapacity As New ClsColumn
    Public Property DefaultCapacity() As ClsColumn
        Get
            Return M_DefaultCapacity
        End Get
        Set(ByVal value As ClsColumn)
            M_DefaultCapacity = value
        End Set
    End Property
    Private M_DefaultTaskCount As New ClsColumn
    Public Property DefaultTaskCount() As ClsColumn
        Get
            Return M_DefaultTaskCount
        End Get
        Set(ByVal value As ClsColumn)
            M_DefaultTaskCount = value
        End Set
    End Property
#Region "Custome datainifo"
    ''' <summary>
    ''' Marks all seven non-ID columns as shown in the grid, in reports and visible. Because this
    ''' runs after the constructor's With blocks, it wins. For example, MW_MemberCourse,
    ''' MW_MemberTask and MW_ESIType are given Visible = False in New, but they end up Visible =
    ''' True here.
    ''' </summary>
    Private Sub CustomeColumn()
        BI_City.ShowInGrid = True
        BI_City.ReportVisible = True
        BI_City.Visible = True

        MW_MemberTask.ShowInGrid = True
        MW_MemberTask.ReportVisible = True
        MW_MemberTask.Visible = True

        MW_MemberDegree.ShowInGrid = True
        MW_MemberDegree.ReportVisible = True
        MW_MemberDegree.Visible = True

        MW_MemberCourse.ShowInGrid = True
        MW_MemberCourse.ReportVisible = True
        MW_MemberCourse.Visible = True


        MW_ESIType.ShowInGrid = True
        MW_ESIType.ReportVisible = True
        MW_ESIType.Visible = True
        DefaultCapacity.ShowInGrid = True
        DefaultCapacity.ReportVisible = True
        DefaultCapacity.Visible = True

        DefaultTaskCount.ShowInGrid = True
        DefaultTaskCount.ReportVisible = True
        DefaultTaskCount.Visible = True
    End Sub

#End Region

    ''' <summary>
    ''' Field initializers have already created every descriptor. This body only sets their
    ''' metadata, and the final flag state is decided by the SetSetting call at the end.
    ''' </summary>
    Public Sub New()

        ' Visible is set to False here, but SetSetting later sets it to True. The final state of
        ' ID is Visible True with ShowInGrid False.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Foreign-key columns are typed numeric, so they hold a key into another table rather than
        ' a text value.
        With MW_MemberDegree
            .ColEngName = "MW_MemberDegree"
            .ColFrsName = "پایه"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With BI_City
            .ColEngName = "BI_City"
            .ColFrsName = "شهر"
            .Visible = True

            .DefineType = "numeric"
            .IsForignKey = True

        End With

        ' This Visible = False holds only until CustomeColumn runs, which sets it to True.
        With MW_MemberCourse
            .ColEngName = "MW_MemberCourse"
            .ColFrsName = "رشته"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With MW_MemberTask
            .ColEngName = "MW_MemberTask"
            .ColFrsName = "صلاحیت"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With MW_ESIType
            .ColEngName = "MW_ESIType"
            .ColFrsName = "مهندس کاردان"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' This and DefaultTaskCount are plain numeric values (IsForignKey False), unlike the five
        ' key columns above.
        With DefaultCapacity
            .ColEngName = "DefaultCapacity"
            .ColFrsName = "ظرفیت پیشفرض"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With DefaultTaskCount
            .ColEngName = "DefaultTaskCount"
            .ColFrsName = "تعداد کار پیش فرض"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Must stay after every With block. If it were called earlier, the blocks would overwrite
        ' the flags it sets, for example restoring Visible = False on ID and MW_MemberCourse.
        SetSetting()
    End Sub


    ''' <summary>
    ''' Keeps the ID column out of the grid while marking it visible, then applies the column subset
    ''' in CustomeColumn. It is only called from New.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
        CustomeColumn()
    End Sub

End Class
''' <summary>
''' Describes the columns of a member row: identity and membership numbers, task counts, validation
''' and status fields with their comments and dates, audit columns (creator and modifier with their
''' dates), portal login, parent link, and election fields. The pattern is the same as the capacity
''' class: a field, a property, a With block in New, then the SetSetting override.
''' </summary>
Public Class MemberCore : Inherits BaseDataInfo

    Private M_ID As New ClsColumn
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property

    ''' <summary>
    ''' Each descriptor field below is initialized with New, so every property returns a non-Nothing
    ''' ClsColumn until a caller assigns something else.
    ''' </summary>
    Private M_Description As New ClsColumn
    Public Property Description() As ClsColumn
        Get
            Return M_Description
        End Get
        Set(value As ClsColumn)
            M_Description = value
        End Set
    End Property

    Private M_MemberShipNumber As New ClsColumn
    Public Property MemberShipNumber() As ClsColumn
        Get
            Return M_MemberShipNumber
        End Get
        Set(value As ClsColumn)
            M_MemberShipNumber = value
        End Set
    End Property

    Private M_MemberShipESNo As New ClsColumn
    Public Property MemberShipESNo() As ClsColumn
        Get

            Return M_MemberShipESNo
        End Get
        Set(value As ClsColumn)
            M_MemberShipESNo = value
        End Set
    End Property

    Private M_MW_MemberCoreType As New ClsColumn
    Public Property MW_MemberCoreType() As ClsColumn
        Get
            Return M_MW_MemberCoreType
        End Get
        Set(value As ClsColumn)
            M_MW_MemberCoreType = value
        End Set
    End Property

    ''' <summary>
    ''' TaskCount and LeftTaskCount are numeric, not foreign keys, and have ReportVisible False.
    ''' Neither appears in CustomeColumn, so they stay out of reports.
    ''' </summary>
    Private M_TaskCount As New ClsColumn
    Public Property TaskCount() As ClsColumn
        Get
            Return M_TaskCount
        End Get
        Set(value As ClsColumn)
            M_TaskCount = value
        End Set
    End Property

    Private M_LeftTaskCount As New ClsColumn
    Public Property LeftTaskCount() As ClsColumn
        Get
            Return M_LeftTaskCount
        End Get
        Set(value As ClsColumn)
            M_LeftTaskCount = value
        End Set
    End Property

    ''' <summary>
    ''' EsRegion is typed string, not a key, even though it sits among key-like columns.
    ''' </summary>
    Private M_EsRegion As New ClsColumn
    Public Property EsRegion() As ClsColumn
        Get
            Return M_EsRegion
        End Get
        Set(value As ClsColumn)
            M_EsRegion = value
        End Set
    End Property
    Private M_PercentCapacity As New ClsColumn
    Public Property PercentCapacity() As ClsColumn

        Get
            Return M_PercentCapacity
        End Get
        Set(value As ClsColumn)
            M_PercentCapacity = value
        End Set
    End Property

    Private M_MW_Validation As New ClsColumn
    Public Property MW_Validation() As ClsColumn
        Get
            Return M_MW_Validation
        End Get
        Set(value As ClsColumn)
            M_MW_Validation = value
        End Set
    End Property

    Private M_BI_ValidationComment As New ClsColumn
    Public Property BI_ValidationComment() As ClsColumn
        Get
            Return M_BI_ValidationComment
        End Get
        Set(value As ClsColumn)
            M_BI_ValidationComment = value
        End Set
    End Property

    Private M_CommentVaidation As New ClsColumn
    Public Property CommentVaidation() As ClsColumn
        Get
            Return M_CommentVaidation
        End Get
        Set(value As ClsColumn)
            M_CommentVaidation = value
        End Set
    End Property
    Private M_EndDateValidation As New ClsColumn
    Public Property EndDateValidation() As ClsColumn
        Get
            Return M_EndDateValidation
        End Get
        Set(value As ClsColumn)
            M_EndDateValidation = value
        End Set
    End Property
    Private M_FromDateValidation As New ClsColumn
    Public Property FromDateValidation() As ClsColumn

        Get
            Return M_FromDateValidation
        End Get
        Set(value As ClsColumn)
            M_FromDateValidation = value
        End Set
    End Property

    Private M_MW_MemberFreez As New ClsColumn
    Public Property MW_MemberFreez() As ClsColumn
        Get
            Return M_MW_MemberFreez
        End Get
        Set(value As ClsColumn)
            M_MW_MemberFreez = value
        End Set
    End Property

    Private M_EffectCoff As New ClsColumn
    Public Property EffectCoff() As ClsColumn
        Get
            Return M_EffectCoff
        End Get
        Set(value As ClsColumn)
            M_EffectCoff = value
        End Set
    End Property


    Private M_MW_MemberCompanyGroup As New ClsColumn
    Public Property MW_MemberCompanyGroup() As ClsColumn
        Get
            Return M_MW_MemberCompanyGroup
        End Get
        Set(value As ClsColumn)
            M_MW_MemberCompanyGroup = value
        End Set
    End Property

    Private M_MemberDate As New ClsColumn
    Public Property MemberDate() As ClsColumn
        Get
            Return M_MemberDate
        End Get
        Set(value As ClsColumn)
            M_MemberDate = value
        End Set
    End Property



    Private M_Modifier As New ClsColumn
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(value As ClsColumn)
            M_Modifier = value
        End Set
    End Property

    Private M_ModifiedDate As New ClsColumn
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property

    Private M_Creator As New ClsColumn
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(value As ClsColumn)
            M_Creator = value
        End Set
    End Property

    Private M_CreatedDate As New ClsColumn
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property


    Private M_PortalUserName As New ClsColumn
    Public Property PortalUserName() As ClsColumn
        Get
            Return M_PortalUserName
        End Get
        Set(value As ClsColumn)
            M_PortalUserName = value
        End Set
    End Property
    Private M_PortalPassword As New ClsColumn
    Public Property PortalPassword() As ClsColumn
        Get
            Return M_PortalPassword
        End Get
        Set(value As ClsColumn)
            M_PortalPassword = value
        End Set
    End Property
    ''' <summary>
    ''' MemberCoreParent is numeric but flagged IsForignKey False. ParentDescription is the string
    ''' column that is shown in the grid.
    ''' </summary>
    Private M_MemberCoreParent As New ClsColumn
    Public Property MemberCoreParent() As ClsColumn
        Get
            Return M_MemberCoreParent
        End Get
        Set(value As ClsColumn)
            M_MemberCoreParent = value
        End Set
    End Property
    Private M_ParentDescription As New ClsColumn
    Public Property ParentDescription() As ClsColumn
        Get
            Return M_ParentDescription
        End Get
        Set(value As ClsColumn)
            M_ParentDescription = value
        End Set
    End Property
    Private M_MW_Conflictinginterest As New ClsColumn
    Public Property MW_Conflictinginterest() As ClsColumn
        Get
            Return M_MW_Conflictinginterest
        End Get
        Set(value As ClsColumn)
            M_MW_Conflictinginterest = value
        End Set
    End Property
    Private M_BI_MemberStatuse As New ClsColumn
    Public Property BI_MemberStatuse() As ClsColumn
        Get
            Return M_BI_MemberStatuse
        End Get
        Set(value As ClsColumn)
            M_BI_MemberStatuse = value
        End Set
    End Property
    Private M_MemberCoreSpecial As New ClsColumn
    Public Property MemberCoreSpecial() As ClsColumn
        Get
            Return M_MemberCoreSpecial
        End Get
        Set(value As ClsColumn)
            M_MemberCoreSpecial = value
        End Set
    End Property
    Private M_CommentMemberStatuse As New ClsColumn
    Public Property CommentMemberStatuse() As ClsColumn
        Get
            Return M_CommentMemberStatuse
        End Get
        Set(value As ClsColumn)
            M_CommentMemberStatuse = value
        End Set
    End Property

    ''' <summary>
    ''' Shares its name with the capacity class's MW_ESIType, but is configured independently. Here
    ''' it stays hidden because this class's CustomeColumn does not list it.
    ''' </summary>
    Private M_MW_ESIType As New ClsColumn
    Public Property MW_ESIType() As ClsColumn
        Get
            Return M_MW_ESIType
        End Get
        Set(value As ClsColumn)
            M_MW_ESIType = value
        End Set
    End Property

    Private M_EndBIValidation As New ClsColumn
    Public Property EndBIValidation() As ClsColumn
        Get
            Return M_EndBIValidation
        End Get
        Set(value As ClsColumn)
            M_EndBIValidation = value
        End Set
    End Property

    Private M_ElectionDateTime As New ClsColumn
    Public Property ElectionDateTime() As ClsColumn
        Get
            Return M_ElectionDateTime
        End Get
        Set(value As ClsColumn)
            M_ElectionDateTime = value
        End Set
    End Property
    Private M_ElectionUser As New ClsColumn

    Public Property ElectionUser() As ClsColumn
        Get
            Return M_ElectionUser
        End Get
        Set(value As ClsColumn)

            M_ElectionUser = value
        End Set
    End Property
    Private M_ElectionSerial As New ClsColumn
    Public Property ElectionSerial() As ClsColumn
        Get
            Return M_ElectionSerial
        End Get
        Set(value As ClsColumn)
            M_ElectionSerial = value
        End Set
    End Property


#Region "Custome datainifo"
    ''' <summary>
    ''' Forces ShowInGrid, Visible and ReportVisible to True for eight columns. It overrides earlier
    ''' choices: Description and FromDateValidation are given ReportVisible = False in New but end
    ''' up True. CreatedDate, which New configures without grid or report flags, gains both here.
    ''' Columns not listed keep whatever New gave them.
    ''' </summary>
    Private Sub CustomeColumn()

        Description.ShowInGrid = True
        Description.Visible = True
        Description.ReportVisible = True
        MW_MemberCoreType.ShowInGrid = True
        MW_MemberCoreType.Visible = True
        MW_MemberCoreType.ReportVisible = True

        CreatedDate.ShowInGrid = True
        CreatedDate.Visible = True
        CreatedDate.ReportVisible = True
        MW_Validation.ShowInGrid = True
        MW_Validation.Visible = True
        MW_Validation.ReportVisible = True
        BI_ValidationComment.ShowInGrid = True
        BI_ValidationComment.Visible = True
        BI_ValidationComment.ReportVisible = True

        FromDateValidation.ShowInGrid = True
        FromDateValidation.Visible = True
        FromDateValidation.ReportVisible = True


        MW_MemberCompanyGroup.ShowInGrid = True
        MW_MemberCompanyGroup.Visible = True
        MW_MemberCompanyGroup.ReportVisible = True

        EsRegion.ShowInGrid = True
        EsRegion.Visible = True
        EsRegion.ReportVisible = True
    End Sub

#End Region
    ''' <summary>
    ''' Runs after every descriptor exists. It configures each one, then calls SetSetting last so
    ''' the overrides in CustomeColumn take effect.
    ''' </summary>
    Public Sub New()

        ' Same pattern as the capacity class: hidden here, then made visible but kept out of the
        ' grid by SetSetting.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' The ReportVisible = False set here does not survive, because CustomeColumn sets it to
        ' True afterward.
        With Description
            .ColEngName = "Description"
            .ColFrsName = "نام/عنوان"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInGrid = True
            .ReportVisible = False

        End With

        ' Stored as numeric, while MemberShipESNo below is a string. The two are separate columns
        ' with separate labels.
        With MemberShipNumber
            .ColEngName = "MemberShipNumber"
            .ColFrsName = "بخش عددی شماره عضویت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
            .ReportVisible = False
        End With

        With MemberShipESNo
            .ColEngName = "MemberShipESNo"
            .ColFrsName = "شماره عضویت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInGrid = True
        End With
        ' A numeric foreign key that New already puts in the grid. CustomeColumn repeats the flags
        ' and adds ReportVisible True.
        With MW_MemberCoreType
            .ColEngName = "MW_MemberCoreType"
            .ColFrsName = "حقیقی/حقوقی"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True

        End With
        With TaskCount
            .ColEngName = "TaskCount"
            .ColFrsName = "تعداد کار"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
            .ReportVisible = False

        End With

        With LeftTaskCount
            .ColEngName = "LeftTaskCount"
            .ColFrsName = "تعداد کار باقیمانده"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
            .ReportVisible = False

        End With

        With EsRegion
            .ColEngName = "EsRegion"
            .ColFrsName = "محدوده فعالیت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInGrid = True
        End With
        ' PercentCapacity and EffectCoff are plain numeric values placed in the grid but not
        ' listed in CustomeColumn, so their ReportVisible comes only from the ClsColumn default.
        With PercentCapacity
            .ColEngName = "PercentCapacity"
            .ColFrsName = "درصدظرفیت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
            .ShowInGrid = True
        End With
        With MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "اعتبار"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With


        ' Typed numeric and flagged as a foreign key, unlike CommentVaidation below, which is a
        ' free string column.
        With BI_ValidationComment
            .ColEngName = "BI_ValidationComment"
            .ColFrsName = "علت نامعتبری"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With

        With CommentVaidation
            .ColEngName = "CommentVaidation"
            .ColFrsName = "توضیح نامعتبری"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Date-like columns in this class are all typed string, not a date type.
        ' EndDateValidation, FromDateValidation, MemberDate, ModifiedDate, CreatedDate,
        ' EndBIValidation and ElectionDateTime all follow this.
        With EndDateValidation
            .ColEngName = "EndDateValidation"
            .ColFrsName = "تاریخ اتمام عضویت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInGrid = True
        End With
        ' The ReportVisible = False set here is overridden to True by CustomeColumn.
        With FromDateValidation
            .ColEngName = "FromDateValidation"
            .ColFrsName = "تاریخ شروع عضویت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInGrid = True
            .ReportVisible = False
        End With
        ' ReportVisible = False remains in effect because CustomeColumn does not touch this
        ' column.
        With MW_MemberFreez
            .ColEngName = "MW_MemberFreez"
            .ColFrsName = "آیااعضا فریز شوند"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
            .ReportVisible = False
        End With


        With EffectCoff
            .ColEngName = "EffectCoff"
            .ColFrsName = "درصدموثر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
            .ShowInGrid = True
        End With

        With MW_MemberCompanyGroup
            .ColEngName = "MW_MemberCompanyGroup"
            .ColFrsName = "گروه شرکت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With

        With MemberDate
            .ColEngName = "MemberDate"
            .ColFrsName = "تاریخ شروع عضویت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInGrid = True
            .ReportVisible = False
        End With



        ' Modifier and Creator are numeric foreign keys, while their paired dates are strings.
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' PortalUserName and PortalPassword are ordinary string columns marked Visible. Neither is
        ' placed in the grid here or in CustomeColumn.
        With PortalUserName
            .ColEngName = "PortalUserName"
            .ColFrsName = "نام کاربری"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With PortalPassword
            .ColEngName = "PortalPassword"
            .ColFrsName = "رمزعبور"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With MemberCoreParent
            .ColEngName = "MemberCoreParent"
            .ColFrsName = "MemberCoreParent"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
            .ReportVisible = False
        End With
        With ParentDescription
            .ColEngName = "ParentDescription"
            .ColFrsName = "شرکت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInGrid = True
        End With


        ' This, BI_MemberStatuse and MW_ESIType are the only columns in this class with Visible =
        ' False. None of them is listed in CustomeColumn, so they stay hidden.
        With MW_Conflictinginterest
            .ColEngName = "MW_Conflictinginterest"
            .ColFrsName = "بخشنامه متعارض"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With BI_MemberStatuse
            .ColEngName = "BI_MemberStatuse"
            .ColFrsName = "وضعیت عضو"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' One of the few columns given ReportVisible True directly in New rather than through
        ' CustomeColumn.
        With MemberCoreSpecial
            .ColEngName = "MemberCoreSpecial"
            .ColFrsName = "صلاحیت و پایه"
            .Visible = True
            .ReportVisible = True
            .DefineType = "string"
            .IsForignKey = False

        End With

        With CommentMemberStatuse

            .ColEngName = "CommentMemberStatuse"
            .ColFrsName = "توضیح وضعیت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        With MW_ESIType

            .ColEngName = "MW_ESIType"
            .ColFrsName = "نوع نظام"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With EndBIValidation
            .ColEngName = "EndBIValidation"
            .ColFrsName = "تاریخ اتمام نامعتبری"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' All three election columns are strings, and none is a key. ElectionUser is typed string,
        ' unlike Creator and Modifier, which are numeric foreign keys.
        With ElectionDateTime
            .ColEngName = "ElectionDateTime"
            .ColFrsName = "زمان شرکت در انتخابات"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With ElectionUser
            .ColEngName = "ElectionUser"
            .ColFrsName = "کاربرثبت انتخابات"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With ElectionSerial
            .ColEngName = "ElectionSerial"
            .ColFrsName = "ش.برگه سریال انتخابات"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Must remain the last statement, or the visibility overrides would be undone by the With
        ' blocks above.
        SetSetting()
    End Sub


    ''' <summary>
    ''' Identical in effect to the capacity class's SetSetting: ID ends visible but out of the grid,
    ''' and then this class's column subset is applied.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
        CustomeColumn()
    End Sub

End Class
