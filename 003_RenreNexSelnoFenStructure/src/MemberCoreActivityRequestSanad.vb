''' <summary>
''' Column dictionary for payment documents of member activity requests. Row values travel in
''' MemberCoreActivityRequestSanadEntity, which uses the same property names except PricePerMeter.
''' </summary>
Public Class MemberCoreActivityRequestSanad
    Inherits BaseDataInfo
#Region "Column"
    ''' <summary>
    ''' The New initializer on each backing field runs before the constructor body, so every With
    ''' block in New configures an existing ClsColumn instead of touching Nothing. The same holds
    ''' for all twenty-six column fields in this class.
    ''' </summary>
    Private M_ID As New ClsColumn
    ''' <summary>
    ''' The getter hands out the stored instance itself, so the With blocks in New, and any caller
    ''' that edits a column, change this dictionary's column directly. The setter replaces the whole
    ''' object. An assigned ClsColumn brings its own labels, type and flags, and the settings New
    ''' made on the old instance are no longer reachable through this property. Every other column
    ''' property here works the same way.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    ''' <summary>
    ''' One of three columns New first sets Visible False. This one and ProjectNIDCopy stay hidden,
    ''' while ID is shown again by SetSetting at the end of construction.
    ''' </summary>
    Private M_MemberCoreActivityRequest As New ClsColumn
    Public Property MemberCoreActivityRequest() As ClsColumn
        Get
            Return M_MemberCoreActivityRequest
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCoreActivityRequest = value
        End Set
    End Property
    ''' <summary>
    ''' MemberCore is one of the seven columns New flags as foreign keys. The others are ProjectNID,
    ''' MW_MemberTask, MW_MemberCourse, Creator, MW_MemberCoreActivityRequestSanadType and
    ''' MW_MemberSanadValue. Every other column is set IsForignKey False.
    ''' </summary>
    Private M_MemberCore As New ClsColumn
    Public Property MemberCore() As ClsColumn
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCore = value
        End Set
    End Property
    ''' <summary>
    ''' Typed "string" in New, like RefNO, so both identifiers are declared as text rather than
    ''' numbers to whatever reads DefineType.
    ''' </summary>
    Private M_MemberShipESNo As New ClsColumn
    Public Property MemberShipESNo() As ClsColumn
        Get
            Return M_MemberShipESNo
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberShipESNo = value
        End Set
    End Property
    Private M_RefNO As New ClsColumn
    Public Property RefNO() As ClsColumn
        Get
            Return M_RefNO
        End Get
        Set(ByVal value As ClsColumn)
            M_RefNO = value
        End Set
    End Property
    Private M_ProjectNID As New ClsColumn
    Public Property ProjectNID() As ClsColumn
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal value As ClsColumn)
            M_ProjectNID = value
        End Set
    End Property
    ''' <summary>
    ''' A separate ClsColumn instance, not a reference to M_ProjectNID, so the two columns can carry
    ''' different settings, as New gives them.
    ''' </summary>
    Private M_ProjectNIDCopy As New ClsColumn
    Public Property ProjectNIDCopy() As ClsColumn
        Get
            Return M_ProjectNIDCopy
        End Get
        Set(ByVal value As ClsColumn)
            M_ProjectNIDCopy = value
        End Set
    End Property
    Private M_MetrajProject As New ClsColumn
    Public Property MetrajProject() As ClsColumn
        Get
            Return M_MetrajProject
        End Get
        Set(ByVal value As ClsColumn)
            M_MetrajProject = value
        End Set
    End Property
    ''' <summary>
    ''' TotalPayValue shares one setup with MetrajProject, MemberCoreValue, PaidMemberCoreValue and
    ''' PricePerMeter. Each is numeric, Visible, ShowInGrid and not a key.
    ''' </summary>
    Private M_TotalPayValue As New ClsColumn
    Public Property TotalPayValue() As ClsColumn
        Get
            Return M_TotalPayValue
        End Get
        Set(ByVal value As ClsColumn)
            M_TotalPayValue = value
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
    Private M_MW_MemberCourse As New ClsColumn
    Public Property MW_MemberCourse() As ClsColumn
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberCourse = value
        End Set
    End Property
    Private M_MemberCoreValue As New ClsColumn
    Public Property MemberCoreValue() As ClsColumn
        Get
            Return M_MemberCoreValue
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCoreValue = value
        End Set
    End Property
    ''' <summary>
    ''' SanadDate and SanadTime, like ModifiedDate and CreatedDate, are typed "string" in New. No
    ''' date or time column in this dictionary is declared with any type other than text.
    ''' </summary>
    Private M_SanadDate As New ClsColumn
    Public Property SanadDate() As ClsColumn
        Get
            Return M_SanadDate
        End Get
        Set(ByVal value As ClsColumn)
            M_SanadDate = value
        End Set
    End Property
    Private M_SanadTime As New ClsColumn
    Public Property SanadTime() As ClsColumn
        Get
            Return M_SanadTime
        End Get
        Set(ByVal value As ClsColumn)
            M_SanadTime = value
        End Set
    End Property
    Private M_ConfirmTotalValue As New ClsColumn
    Public Property ConfirmTotalValue() As ClsColumn
        Get
            Return M_ConfirmTotalValue
        End Get
        Set(ByVal value As ClsColumn)
            M_ConfirmTotalValue = value
        End Set
    End Property
    Private M_ConfirmMemberCoreValue As New ClsColumn
    Public Property ConfirmMemberCoreValue() As ClsColumn
        Get
            Return M_ConfirmMemberCoreValue
        End Get
        Set(ByVal value As ClsColumn)
            M_ConfirmMemberCoreValue = value
        End Set
    End Property
    Private M_PaidMemberCoreValue As New ClsColumn
    Public Property PaidMemberCoreValue() As ClsColumn
        Get
            Return M_PaidMemberCoreValue
        End Get
        Set(ByVal value As ClsColumn)
            M_PaidMemberCoreValue = value
        End Set
    End Property
    Private M_Modifier As New ClsColumn
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property
    Private M_ModifiedDate As New ClsColumn
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property
    Private M_Creator As New ClsColumn
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property
    Private M_CreatedDate As New ClsColumn
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property
    Private M_RefPay As New ClsColumn
    Public Property RefPay() As ClsColumn
        Get
            Return M_RefPay
        End Get
        Set(ByVal value As ClsColumn)
            M_RefPay = value
        End Set
    End Property
    Private M_MW_MemberCoreActivityRequestSanadType As New ClsColumn
    Public Property MW_MemberCoreActivityRequestSanadType() As ClsColumn
        Get
            Return M_MW_MemberCoreActivityRequestSanadType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberCoreActivityRequestSanadType = value
        End Set
    End Property
    Private M_UserComment As New ClsColumn
    Public Property UserComment() As ClsColumn
        Get
            Return M_UserComment
        End Get
        Set(ByVal value As ClsColumn)
            M_UserComment = value
        End Set
    End Property
    Private M_MW_MemberSanadValue As New ClsColumn
    Public Property MW_MemberSanadValue() As ClsColumn
        Get
            Return M_MW_MemberSanadValue
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberSanadValue = value
        End Set
    End Property
    ''' <summary>
    ''' Last column of the dictionary. New configures it with the same settings as the other shown
    ''' numeric amounts.
    ''' </summary>
    Private M_PricePerMeter As New ClsColumn
    Public Property PricePerMeter() As ClsColumn
        Get
            Return M_PricePerMeter
        End Get
        Set(ByVal value As ClsColumn)
            M_PricePerMeter = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Sets every column's labels, type, visibility and foreign-key flag. SetSetting runs last so
    ''' that its ID override wins.
    ''' </summary>
    Public Sub New()
        ' This block sets no ShowInGrid. ID ends up out of the grid only because SetSetting
        ' assigns False afterwards. Without that call, ID would keep ClsColumn's starting value
        ' for ShowInGrid.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Hidden and not flagged as a foreign key. Its Persian label repeats the English name
        ' because the column is not shown.
        With MemberCoreActivityRequest
            .ColEngName = "MemberCoreActivityRequest"
            .ColFrsName = "MemberCoreActivityRequest"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' ColEngName in every block repeats its property's name exactly. Renaming a property
        ' leaves the two out of step unless this string is changed with it.
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "عضو"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Each With block writes only to its own column and reads no other. The blocks can be
        ' reordered without changing the result, as long as none of them moves after the
        ' SetSetting call.
        With MemberShipESNo
            .ColEngName = "MemberShipESNo"
            .ColFrsName = "شماره عضویت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With RefNO
            .ColEngName = "RefNO"
            .ColFrsName = "شماره درخواست بنا"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' ProjectNID is a foreign key, while ProjectNIDCopy below is a hidden plain number. Only
        ' ProjectNID is resolved as a reference.
        With ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "بنا"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With ProjectNIDCopy
            .ColEngName = "ProjectNIDCopy"
            .ColFrsName = "کپی بنا"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Declared numeric, which also covers the fractional Double the entity holds.
        With MetrajProject
            .ColEngName = "MetrajProject"
            .ColFrsName = "متراژ محاسبه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With TotalPayValue
            .ColEngName = "TotalPayValue"
            .ColFrsName = "مبلغ کل قابل پرداخت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' MW_MemberTask and MW_MemberCourse are set up identically apart from their names and
        ' labels. Both are numeric, shown in forms and grid, and flagged as foreign keys.
        With MW_MemberTask
            .ColEngName = "MW_MemberTask"
            .ColFrsName = "صلاحیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MW_MemberCourse
            .ColEngName = "MW_MemberCourse"
            .ColFrsName = "رشته"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MemberCoreValue
            .ColEngName = "MemberCoreValue"
            .ColFrsName = "سهم مهندس"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With SanadDate
            .ColEngName = "SanadDate"
            .ColFrsName = "تاریخ سند"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' A separate column from SanadDate rather than one combined value. Each has its own label
        ' and flags and can be shown or hidden on its own.
        With SanadTime
            .ColEngName = "SanadTime"
            .ColFrsName = "زمان سند"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Both confirmation columns are typed "string", matching the String properties in the
        ' entity rather than the numeric amounts beside them.
        With ConfirmTotalValue
            .ColEngName = "ConfirmTotalValue"
            .ColFrsName = "تاییدمبلغ کل"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With ConfirmMemberCoreValue
            .ColEngName = "ConfirmMemberCoreValue"
            .ColFrsName = "تایید مبلغ مهندس"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Numeric here, but the entity holds it as Integer, so values beyond 2,147,483,647 cannot
        ' be loaded into a record.
        With PaidMemberCoreValue
            .ColEngName = "PaidMemberCoreValue"
            .ColFrsName = "مبلغ سند"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Modifier, ModifiedDate and CreatedDate set no ShowInGrid and keep ClsColumn's starting
        ' value.
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' A foreign key, unlike Modifier above.
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربر سند"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Not shown in the grid here, unlike CreatedDate in the project exception dictionary.
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ایجاد"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Bank reference kept as text, so leading zeros and non-digit characters survive.
        With RefPay
            .ColEngName = "RefPay"
            .ColFrsName = "شناسه بانک"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Document type and payment type are both foreign-key lookups, and the entity holds them
        ' as Short.
        With MW_MemberCoreActivityRequestSanadType
            .ColEngName = "MW_MemberCoreActivityRequestSanadType"
            .ColFrsName = "نوع سند"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With UserComment
            .ColEngName = "UserComment"
            .ColFrsName = "توضیح سند"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Like every column New flags as a foreign key, this one is numeric and has both Visible
        ' and ShowInGrid set True.
        With MW_MemberSanadValue
            .ColEngName = "MW_MemberSanadValue"
            .ColFrsName = "نوع پرداخت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' MemberCoreActivityRequestSanadEntity has no property for this column, so a record of
        ' that class carries no value for it.
        With PricePerMeter
            .ColEngName = "PricePerMeter"
            .ColFrsName = "تعرفه متراژ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Keep this last: it makes ID visible after the ID block above hid it.
        SetSetting()

    End Sub

    ''' <summary>
    ''' Same override as in the project exception dictionary: ID stays visible on forms but out of
    ''' the grid.
    ''' </summary>
    Private Sub SetSetting()
        ' Only the two display flags change here. ID keeps the labels, DefineType and IsForignKey
        ' it got from its block in New. The two assignments are independent of each other, so
        ' their order does not matter.
        ID.ShowInGrid = False
        ' Calling SetSetting again after something else changes ID's display flags would put these
        ' two values back.
        ID.Visible = True
    End Sub

End Class
