' Describes several database tables in two forms and performs no data access itself. The classes
' that inherit BaseDataInfo hold one ClsColumn per column. Each constructor fills every column
' with its database name, a Persian display caption, visibility and grid flags, a "numeric" or
' "string" type tag and a foreign-key flag. It then calls SetSetting last, so the ID overrides
' there win. The *Entity classes are plain typed holders whose writable TbName starts as a
' schema-qualified table name. Other code reads these descriptors and holders to build screens and
' move values.
Imports System.Data.SqlTypes
Imports System.Xml.Serialization


#Region "MemberCoreActivityRequestToPay"
''' <summary>
''' Column descriptors for a table of eighteen columns, one ClsColumn each, configured once in New.
''' Callers read the columns through the properties and rely on the names, captions, flags and type
''' tags set there.
''' </summary>
Public Class MemberCoreActivityRequestToPay
    Inherits BaseDataInfo
    ''' <summary>
    ''' Every field is created by its initializer, which runs before the constructor body. New can
    ''' therefore set properties on each column without a null check. Each ClsColumn belongs to this
    ''' one instance, so changing it here does not affect another MemberCoreActivityRequestToPay.
    ''' </summary>
    Private M_ID As ClsColumn = New ClsColumn
    Private M_MemberCoreActivityRequest As ClsColumn = New ClsColumn
    Private M_BI_MemberCoreToPay As ClsColumn = New ClsColumn
    Private M_MemberCoreValue As ClsColumn = New ClsColumn
    Private M_PercentValue As ClsColumn = New ClsColumn
    Private M_DatePayMemberCore As ClsColumn = New ClsColumn
    Private M_MemberValueComment As ClsColumn = New ClsColumn
    Private M_Modifier As ClsColumn = New ClsColumn
    Private M_ModifiedDate As ClsColumn = New ClsColumn
    Private M_Creator As ClsColumn = New ClsColumn
    Private M_CreatedDate As ClsColumn = New ClsColumn
    Private M_UserInfo As ClsColumn = New ClsColumn
    Private M_RefPayNo As ClsColumn = New ClsColumn
    Private M_MemberCore As ClsColumn = New ClsColumn
    Private M_UserConfirmDateTime As ClsColumn = New ClsColumn
    Private M_ReturnValue As ClsColumn = New ClsColumn
    Private M_LetterNo As ClsColumn = New ClsColumn
    Private M_LetterComment As ClsColumn = New ClsColumn

    ''' <summary>
    ''' The setter replaces the whole descriptor. A ClsColumn assigned later carries none of the
    ''' names, flags or type tags that New gave the original, so a caller that swaps a column must
    ''' configure it again. The same holds for every ClsColumn property in this document.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal Value As ClsColumn)
            M_ID = Value
        End Set
    End Property

    Public Property MemberCoreActivityRequest() As ClsColumn
        Get
            Return M_MemberCoreActivityRequest
        End Get
        Set(ByVal Value As ClsColumn)
            M_MemberCoreActivityRequest = Value
        End Set
    End Property

    Public Property BI_MemberCoreToPay() As ClsColumn
        Get
            Return M_BI_MemberCoreToPay
        End Get
        Set(ByVal Value As ClsColumn)
            M_BI_MemberCoreToPay = Value
        End Set
    End Property

    Public Property MemberCoreValue() As ClsColumn
        Get
            Return M_MemberCoreValue
        End Get
        Set(ByVal Value As ClsColumn)
            M_MemberCoreValue = Value
        End Set
    End Property

    Public Property PercentValue() As ClsColumn
        Get
            Return M_PercentValue
        End Get
        Set(ByVal Value As ClsColumn)
            M_PercentValue = Value
        End Set
    End Property

    Public Property DatePayMemberCore() As ClsColumn
        Get
            Return M_DatePayMemberCore
        End Get
        Set(ByVal Value As ClsColumn)
            M_DatePayMemberCore = Value
        End Set
    End Property

    Public Property MemberValueComment() As ClsColumn
        Get
            Return M_MemberValueComment
        End Get
        Set(ByVal Value As ClsColumn)
            M_MemberValueComment = Value
        End Set
    End Property

    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As ClsColumn)
            M_Modifier = Value
        End Set
    End Property

    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_ModifiedDate = Value
        End Set
    End Property

    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As ClsColumn)
            M_Creator = Value
        End Set
    End Property

    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_CreatedDate = Value
        End Set
    End Property

    Public Property UserInfo() As ClsColumn
        Get
            Return M_UserInfo
        End Get
        Set(ByVal Value As ClsColumn)
            M_UserInfo = Value
        End Set
    End Property

    Public Property RefPayNo() As ClsColumn
        Get
            Return M_RefPayNo
        End Get
        Set(ByVal Value As ClsColumn)
            M_RefPayNo = Value
        End Set
    End Property

    Public Property MemberCore() As ClsColumn
        Get
            Return M_MemberCore
        End Get
        Set(ByVal Value As ClsColumn)
            M_MemberCore = Value
        End Set
    End Property

    Public Property UserConfirmDateTime() As ClsColumn
        Get
            Return M_UserConfirmDateTime
        End Get
        Set(ByVal Value As ClsColumn)
            M_UserConfirmDateTime = Value
        End Set
    End Property

    Public Property ReturnValue() As ClsColumn
        Get
            Return M_ReturnValue
        End Get
        Set(ByVal Value As ClsColumn)
            M_ReturnValue = Value
        End Set
    End Property

    Public Property LetterNo() As ClsColumn
        Get
            Return M_LetterNo
        End Get
        Set(ByVal Value As ClsColumn)
            M_LetterNo = Value
        End Set
    End Property

    Public Property LetterComment() As ClsColumn
        Get
            Return M_LetterComment
        End Get
        Set(ByVal Value As ClsColumn)
            M_LetterComment = Value
        End Set
    End Property

    ''' <summary>
    ''' Configures the columns in declaration order and ends with SetSetting. The hidden columns
    ''' here (Visible = False) get no ShowInGrid assignment and keep whatever ClsColumn starts with.
    ''' Every visible column is put in the grid explicitly.
    ''' </summary>
    Public Sub New()
        ID.ColEngName = "ID"
        ID.ColFrsName = "ID"
        ' This False is not the final value. SetSetting runs at the end of New and sets Visible
        ' back to True, so ID ends up visible but kept out of the grid.
        ID.Visible = False
        ' Only the two literal tags "numeric" and "string" appear in this document. Date and time
        ' columns such as DatePayMemberCore and CreatedDate are tagged "string", so they are
        ' carried as text and not as date values.
        ID.DefineType = "numeric"
        ID.IsForignKey = False

        ' The Me. qualifier used on some blocks reads the same property as the unqualified form
        ' used elsewhere. The mix has no effect on the result.
        Me.MemberCoreActivityRequest.ColEngName = "MemberCoreActivityRequest"
        Me.MemberCoreActivityRequest.ColFrsName = "MemberCoreActivityRequest"
        Me.MemberCoreActivityRequest.Visible = False
        Me.MemberCoreActivityRequest.DefineType = "numeric"
        ' Stored as a numeric column but not flagged as a foreign key. In this class only
        ' BI_MemberCoreToPay and MemberCore carry IsForignKey = True.
        Me.MemberCoreActivityRequest.IsForignKey = False

        Me.BI_MemberCoreToPay.ColEngName = "BI_MemberCoreToPay"
        ' This caption is the same text as the one given to MW_TariffGroupProjectType in
        ' MemberCoreActivitySanad. Code that looks columns up by caption cannot tell the two
        ' apart; only ColEngName distinguishes them.
        Me.BI_MemberCoreToPay.ColFrsName = "نوع سند"
        Me.BI_MemberCoreToPay.Visible = True
        Me.BI_MemberCoreToPay.ShowInGrid = True
        Me.BI_MemberCoreToPay.DefineType = "numeric"
        ' Marked as a foreign key while still tagged "numeric". The flag and the type tag are
        ' independent settings, so both must be set for a reference column.
        Me.BI_MemberCoreToPay.IsForignKey = True

        MemberCoreValue.ColEngName = "MemberCoreValue"
        MemberCoreValue.ColFrsName = "مبلغ پرداخت"
        MemberCoreValue.Visible = True
        MemberCoreValue.ShowInGrid = True
        MemberCoreValue.DefineType = "numeric"
        MemberCoreValue.IsForignKey = False

        ' Tagged "numeric" with no range attached. Nothing here limits it to 0 through 100 or
        ' checks it against MemberCoreValue, so any such rule lives with the code that fills it.
        PercentValue.ColEngName = "PercentValue"
        PercentValue.ColFrsName = "درصدپرداختی"
        PercentValue.Visible = True
        PercentValue.ShowInGrid = True
        PercentValue.DefineType = "numeric"
        PercentValue.IsForignKey = False

        ' A date held as a "string" column, so its format depends entirely on whoever writes it.
        ' Sorting by this column is textual, which orders correctly only when every value uses the
        ' same fixed-width format.
        DatePayMemberCore.ColEngName = "DatePayMemberCore"
        DatePayMemberCore.ColFrsName = "تاریخ واریز"
        DatePayMemberCore.Visible = True
        DatePayMemberCore.ShowInGrid = True
        DatePayMemberCore.DefineType = "string"
        DatePayMemberCore.IsForignKey = False

        MemberValueComment.ColEngName = "MemberValueComment"
        ' The caption ends with a trailing space. It therefore does not equal the same word used
        ' as CommentConfirm's caption further down, and captions should be trimmed before being
        ' compared.
        MemberValueComment.ColFrsName = "توضیح "
        MemberValueComment.Visible = True
        MemberValueComment.ShowInGrid = True
        MemberValueComment.DefineType = "string"
        MemberValueComment.IsForignKey = False

        ' Modifier and Creator are tagged "numeric", while the visible UserInfo column is tagged
        ' "string". The audit identifiers and the displayed user text are kept as separate
        ' columns.
        Modifier.ColEngName = "Modifier"
        Modifier.ColFrsName = "Modifier"
        Modifier.Visible = False
        Modifier.DefineType = "numeric"
        Modifier.IsForignKey = False

        ModifiedDate.ColEngName = "ModifiedDate"
        ModifiedDate.ColFrsName = "ModifiedDate"
        ModifiedDate.Visible = False
        ModifiedDate.DefineType = "string"
        ModifiedDate.IsForignKey = False

        Creator.ColEngName = "Creator"
        Creator.ColFrsName = "Creator"
        Creator.Visible = False
        Creator.DefineType = "numeric"
        Creator.IsForignKey = False

        CreatedDate.ColEngName = "CreatedDate"
        ' Given a Persian caption, yet hidden with Visible = False. The caption only matters if
        ' some caller makes the column visible.
        CreatedDate.ColFrsName = "تاریخ ثبت"
        CreatedDate.Visible = False
        CreatedDate.DefineType = "string"
        CreatedDate.IsForignKey = False

        ' Visible text column shown in the grid. Unlike Creator and Modifier it is tagged
        ' "string", so it holds displayable user text.
        UserInfo.ColEngName = "UserInfo"
        UserInfo.ColFrsName = "کاربر"
        UserInfo.Visible = True
        UserInfo.ShowInGrid = True
        UserInfo.DefineType = "string"
        UserInfo.IsForignKey = False

        RefPayNo.ColEngName = "RefPayNo"
        RefPayNo.ColFrsName = "شناسه واریز"
        RefPayNo.Visible = True
        RefPayNo.ShowInGrid = True
        RefPayNo.DefineType = "string"
        RefPayNo.IsForignKey = False

        ' One of the two foreign-key columns in this class. It shares the ColEngName "MemberCore"
        ' and the same caption with the MemberCore column of MemberCoreCandidateInfo.
        Me.MemberCore.ColEngName = "MemberCore"
        Me.MemberCore.ColFrsName = "عضو"
        Me.MemberCore.Visible = True
        Me.MemberCore.ShowInGrid = True
        Me.MemberCore.DefineType = "numeric"
        Me.MemberCore.IsForignKey = True

        UserConfirmDateTime.ColEngName = "UserConfirmDateTime"
        ' The caption simply repeats the English column name, the usual pattern for the hidden
        ' columns in this class.
        UserConfirmDateTime.ColFrsName = "UserConfirmDateTime"
        UserConfirmDateTime.Visible = False
        UserConfirmDateTime.DefineType = "string"
        UserConfirmDateTime.IsForignKey = False

        ReturnValue.ColEngName = "ReturnValue"
        ' Visible numeric column next to MemberCoreValue. Nothing in this class relates the two
        ' values; each is stored and shown on its own.
        ReturnValue.ColFrsName = "مبلغ برگشتی"
        ReturnValue.Visible = True
        ReturnValue.ShowInGrid = True
        ReturnValue.DefineType = "numeric"
        ReturnValue.IsForignKey = False

        LetterNo.ColEngName = "LetterNo"
        ' LetterNo is tagged "string", not "numeric", so letter numbers with separators or leading
        ' zeros keep their exact text.
        LetterNo.ColFrsName = "شماره نامه"
        LetterNo.Visible = True
        LetterNo.ShowInGrid = True
        LetterNo.DefineType = "string"
        LetterNo.IsForignKey = False

        LetterComment.ColEngName = "LetterComment"
        LetterComment.ColFrsName = "توضیح نامه"
        LetterComment.Visible = True
        LetterComment.ShowInGrid = True
        LetterComment.DefineType = "string"
        LetterComment.IsForignKey = False
        ' Must stay the last statement. SetSetting overrides the ID flags set at the top of New,
        ' and any later assignment to ID.Visible or ID.ShowInGrid would undo it.
        SetSetting()
    End Sub

    ''' <summary>
    ''' Final overrides for the ID column. It runs after New's own ID block, so ID ends with Visible
    ''' = True and ShowInGrid = False whatever that block set.
    ''' </summary>
    Private Sub SetSetting()

        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class
#End Region
#Region "MemberCoreActivitySanadEntity"
''' <summary>
''' Plain typed holder for rows of the table named in TbName. It carries eleven of the fields that
''' MemberCoreActivitySanad describes. MemberCorePayer, RealSanadValue, TaxValue, Course and the
''' remaining descriptor columns have no field here.
''' </summary>
Public Class MemberCoreActivitySanadEntity

    ''' <summary>
    ''' Starts as the schema-qualified table name and can be overwritten through TbName. A caller
    ''' that changes it points the holder at a different table name without changing any of the
    ''' fields.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreActivitySanad"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property


    ''' <summary>
    ''' Unset Decimal and Short fields read as 0 and unset String fields as Nothing. An ID of 0
    ''' therefore cannot be told apart from one that was never assigned.
    ''' </summary>
    Private M_ID As Decimal
    Private M_SanadDate As String
    Private M_SanadTime As String
    ''' <summary>
    ''' Held as Integer although the matching descriptor column is only tagged "numeric". Amounts
    ''' above Integer.MaxValue (2,147,483,647) cannot be stored in this field.
    ''' </summary>
    Private M_TotalSanadValue As Integer
    Private M_RefPayActivity As String
    ''' <summary>
    ''' Held as Short, so only values from -32,768 to 32,767 fit. The descriptor column of the same
    ''' name is a hidden foreign key tagged "numeric".
    ''' </summary>
    Private M_MW_MemberCoreActivitySanadType As Short
    Private M_PayNo As String
    Private M_FishPrintDate As String
    Private M_DateConfirmFishOwner As String
    Private M_UserConfirmFishOwner As String
    ''' <summary>
    ''' Declared last but typed Decimal like ID, matching the "numeric" ProjectNID column. The
    ''' descriptor flags that column as a foreign key.
    ''' </summary>
    Private M_ProjectNID As Decimal

    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property

    ''' <summary>
    ''' Date and time are two separate String fields with no format check. For example, "1402/05/01"
    ''' and "1402/5/1" would both be accepted as written.
    ''' </summary>
    Public Property SanadDate() As String
        Get
            Return M_SanadDate
        End Get
        Set(ByVal value As String)
            M_SanadDate = value
        End Set
    End Property
    Public Property SanadTime() As String
        Get
            Return M_SanadTime
        End Get
        Set(ByVal value As String)
            M_SanadTime = value
        End Set
    End Property
    Public Property TotalSanadValue() As Integer
        Get
            Return M_TotalSanadValue
        End Get
        Set(ByVal value As Integer)
            M_TotalSanadValue = value
        End Set
    End Property
    Public Property RefPayActivity() As String
        Get
            Return M_RefPayActivity
        End Get
        Set(ByVal value As String)
            M_RefPayActivity = value
        End Set
    End Property
    Public Property MW_MemberCoreActivitySanadType() As Short
        Get
            Return M_MW_MemberCoreActivitySanadType
        End Get
        Set(ByVal value As Short)
            M_MW_MemberCoreActivitySanadType = value
        End Set
    End Property
    Public Property PayNo() As String
        Get
            Return M_PayNo
        End Get
        Set(ByVal value As String)
            M_PayNo = value
        End Set
    End Property
    Public Property FishPrintDate() As String
        Get
            Return M_FishPrintDate
        End Get
        Set(ByVal value As String)
            M_FishPrintDate = value
        End Set
    End Property
    Public Property DateConfirmFishOwner() As String
        Get
            Return M_DateConfirmFishOwner
        End Get
        Set(ByVal value As String)
            M_DateConfirmFishOwner = value
        End Set
    End Property
    Public Property UserConfirmFishOwner() As String
        Get
            Return M_UserConfirmFishOwner
        End Get
        Set(ByVal value As String)
            M_UserConfirmFishOwner = value
        End Set
    End Property
    Public Property ProjectNID() As Decimal
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal value As Decimal)
            M_ProjectNID = value
        End Set
    End Property
End Class
#End Region
#Region "MemberCoreActivitySanad"
''' <summary>
''' Column descriptors for a table of twenty-one columns. Amounts, references, confirmation details
''' and signature text each have one ClsColumn, and all are configured in New before SetSetting
''' adjusts ID.
''' </summary>
Public Class MemberCoreActivitySanad
    Inherits BaseDataInfo
    Private M_ID As ClsColumn = New ClsColumn
    Private M_ProjectNID As ClsColumn = New ClsColumn
    Private M_MemberCorePayer As ClsColumn = New ClsColumn
    Private M_PayNo As ClsColumn = New ClsColumn
    Private M_SanadDate As ClsColumn = New ClsColumn
    Private M_SanadTime As ClsColumn = New ClsColumn
    Private M_TotalSanadValue As ClsColumn = New ClsColumn
    Private M_RealSanadValue As ClsColumn = New ClsColumn
    Private M_TaxValue As ClsColumn = New ClsColumn
    Private M_RefPayActivity As ClsColumn = New ClsColumn
    Private M_MW_TariffGroupProjectType As ClsColumn = New ClsColumn
    Private M_Course As ClsColumn = New ClsColumn
    Private M_MW_MemberCoreActivitySanadType As ClsColumn = New ClsColumn
    Private M_ProjectNIDCopy As ClsColumn = New ClsColumn
    Private M_FishPrintDate As ClsColumn = New ClsColumn
    Private M_DateConfirmFishOwner As ClsColumn = New ClsColumn
    Private M_UserConfirmFishOwner As ClsColumn = New ClsColumn
    Private M_CommentConfirm As ClsColumn = New ClsColumn
    Private M_RefNo As ClsColumn = New ClsColumn
    Private M_ContractInfo As ClsColumn = New ClsColumn
    Private M_MemberContractInfo As ClsColumn = New ClsColumn

    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal Value As ClsColumn)
            M_ID = Value
        End Set
    End Property

    Public Property ProjectNID() As ClsColumn
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal Value As ClsColumn)
            M_ProjectNID = Value
        End Set
    End Property

    Public Property MemberCorePayer() As ClsColumn
        Get
            Return M_MemberCorePayer
        End Get
        Set(ByVal Value As ClsColumn)
            M_MemberCorePayer = Value
        End Set
    End Property

    Public Property PayNo() As ClsColumn
        Get
            Return M_PayNo
        End Get
        Set(ByVal Value As ClsColumn)
            M_PayNo = Value
        End Set
    End Property

    Public Property SanadDate() As ClsColumn
        Get
            Return M_SanadDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_SanadDate = Value
        End Set
    End Property

    Public Property SanadTime() As ClsColumn
        Get
            Return M_SanadTime
        End Get
        Set(ByVal Value As ClsColumn)
            M_SanadTime = Value
        End Set
    End Property

    Public Property TotalSanadValue() As ClsColumn
        Get
            Return M_TotalSanadValue
        End Get
        Set(ByVal Value As ClsColumn)
            M_TotalSanadValue = Value
        End Set
    End Property

    Public Property RealSanadValue() As ClsColumn
        Get
            Return M_RealSanadValue
        End Get
        Set(ByVal Value As ClsColumn)
            M_RealSanadValue = Value
        End Set
    End Property

    Public Property TaxValue() As ClsColumn
        Get
            Return M_TaxValue
        End Get
        Set(ByVal Value As ClsColumn)
            M_TaxValue = Value
        End Set
    End Property

    Public Property RefPayActivity() As ClsColumn
        Get
            Return M_RefPayActivity
        End Get
        Set(ByVal Value As ClsColumn)
            M_RefPayActivity = Value
        End Set
    End Property

    Public Property MW_TariffGroupProjectType() As ClsColumn
        Get
            Return M_MW_TariffGroupProjectType
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_TariffGroupProjectType = Value
        End Set
    End Property

    Public Property Course() As ClsColumn
        Get
            Return M_Course
        End Get
        Set(ByVal Value As ClsColumn)
            M_Course = Value
        End Set
    End Property

    Public Property MW_MemberCoreActivitySanadType() As ClsColumn
        Get
            Return M_MW_MemberCoreActivitySanadType
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_MemberCoreActivitySanadType = Value
        End Set
    End Property

    Public Property ProjectNIDCopy() As ClsColumn
        Get
            Return M_ProjectNIDCopy
        End Get
        Set(ByVal Value As ClsColumn)
            M_ProjectNIDCopy = Value
        End Set
    End Property

    Public Property FishPrintDate() As ClsColumn
        Get
            Return M_FishPrintDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_FishPrintDate = Value
        End Set
    End Property

    Public Property DateConfirmFishOwner() As ClsColumn
        Get
            Return M_DateConfirmFishOwner
        End Get
        Set(ByVal Value As ClsColumn)
            M_DateConfirmFishOwner = Value
        End Set
    End Property

    Public Property UserConfirmFishOwner() As ClsColumn
        Get
            Return M_UserConfirmFishOwner
        End Get
        Set(ByVal Value As ClsColumn)
            M_UserConfirmFishOwner = Value
        End Set
    End Property

    Public Property CommentConfirm() As ClsColumn
        Get
            Return M_CommentConfirm
        End Get
        Set(ByVal Value As ClsColumn)
            M_CommentConfirm = Value
        End Set
    End Property

    Public Property RefNo() As ClsColumn
        Get
            Return M_RefNo
        End Get
        Set(ByVal Value As ClsColumn)
            M_RefNo = Value
        End Set
    End Property

    Public Property ContractInfo() As ClsColumn
        Get
            Return M_ContractInfo
        End Get
        Set(ByVal Value As ClsColumn)
            M_ContractInfo = Value
        End Set
    End Property

    Public Property MemberContractInfo() As ClsColumn
        Get
            Return M_MemberContractInfo
        End Get
        Set(ByVal Value As ClsColumn)
            M_MemberContractInfo = Value
        End Set
    End Property


    ''' <summary>
    ''' Configures the columns in an order that differs from the field order; for example,
    ''' RealSanadValue comes before TotalSanadValue and PayNo comes late. Each block touches only
    ''' its own column, so the order does not change the result, apart from SetSetting needing to
    ''' run last.
    ''' </summary>
    Public Sub New()
        ID.ColEngName = "ID"
        ID.ColFrsName = "ID"
        ID.Visible = False
        ID.DefineType = "numeric"
        ID.IsForignKey = False

        Me.ProjectNID.ColEngName = "ProjectNID"
        ' ProjectNID is a visible foreign key. ProjectNIDCopy further down is another numeric
        ' foreign key that is hidden, and RefNo's name is built on that copy rather than on this
        ' column.
        Me.ProjectNID.ColFrsName = "کد نوسازی"
        Me.ProjectNID.Visible = True
        Me.ProjectNID.ShowInGrid = True
        Me.ProjectNID.DefineType = "numeric"
        Me.ProjectNID.IsForignKey = True

        ' Visible numeric foreign key shown in the grid. No field of the same name exists on
        ' MemberCoreActivitySanadEntity, so any value read from this column has no typed home
        ' there.
        Me.MemberCorePayer.ColEngName = "MemberCorePayer"
        Me.MemberCorePayer.ColFrsName = "عضوپرداخت کننده"
        Me.MemberCorePayer.Visible = True
        Me.MemberCorePayer.ShowInGrid = True
        Me.MemberCorePayer.DefineType = "numeric"
        Me.MemberCorePayer.IsForignKey = True

        SanadDate.ColEngName = "SanadDate"
        SanadDate.ColFrsName = "تاریخ سند"
        SanadDate.Visible = True
        SanadDate.ShowInGrid = True
        SanadDate.DefineType = "string"
        SanadDate.IsForignKey = False

        SanadTime.ColEngName = "SanadTime"
        SanadTime.ColFrsName = "زمان سند"
        SanadTime.Visible = True
        SanadTime.ShowInGrid = True
        SanadTime.DefineType = "string"
        SanadTime.IsForignKey = False

        ' RealSanadValue, TotalSanadValue and TaxValue are three independent numeric columns.
        ' Nothing here computes one from the others, so if they must add up, that has to be
        ' enforced where they are filled.
        RealSanadValue.ColEngName = "RealSanadValue"
        RealSanadValue.ColFrsName = "مبلغ کل"
        RealSanadValue.Visible = True
        RealSanadValue.ShowInGrid = True
        RealSanadValue.DefineType = "numeric"
        RealSanadValue.IsForignKey = False


        TotalSanadValue.ColEngName = "TotalSanadValue"
        TotalSanadValue.ColFrsName = "مبلغ "
        TotalSanadValue.Visible = True
        TotalSanadValue.ShowInGrid = True
        TotalSanadValue.DefineType = "numeric"
        TotalSanadValue.IsForignKey = False

        TaxValue.ColEngName = "TaxValue"
        TaxValue.ColFrsName = "مالیات"
        TaxValue.Visible = True
        TaxValue.ShowInGrid = True
        TaxValue.DefineType = "numeric"
        TaxValue.IsForignKey = False

        RefPayActivity.ColEngName = "RefPayActivity"
        ' Shares its caption with PayNo. PayNo is hidden, so a grid built from these flags shows
        ' the caption only once, for this column.
        RefPayActivity.ColFrsName = "شناسه پرداخت"
        RefPayActivity.Visible = True
        RefPayActivity.ShowInGrid = True
        RefPayActivity.DefineType = "string"
        RefPayActivity.IsForignKey = False

        MW_MemberCoreActivitySanadType.ColEngName = "MW_MemberCoreActivitySanadType"
        MW_MemberCoreActivitySanadType.ColFrsName = "نحوه پرداخت"
        ' Hidden from both form and grid while still flagged as a foreign key. Its value is
        ' carried without being displayed, and the entity holds it as a Short.
        MW_MemberCoreActivitySanadType.Visible = False
        MW_MemberCoreActivitySanadType.ShowInGrid = False
        MW_MemberCoreActivitySanadType.DefineType = "numeric"
        MW_MemberCoreActivitySanadType.IsForignKey = True

        Me.MW_TariffGroupProjectType.ColEngName = "MW_TariffGroupProjectType"
        ' Same caption as BI_MemberCoreToPay in MemberCoreActivityRequestToPay. Only the
        ' ColEngName distinguishes the two columns.
        Me.MW_TariffGroupProjectType.ColFrsName = "نوع سند"
        Me.MW_TariffGroupProjectType.Visible = True
        Me.MW_TariffGroupProjectType.ShowInGrid = True
        Me.MW_TariffGroupProjectType.DefineType = "numeric"
        Me.MW_TariffGroupProjectType.IsForignKey = True

        ' Numeric but not flagged as a foreign key, unlike the other numeric reference-style
        ' columns in this class.
        Course.ColEngName = "Course"
        Course.ColFrsName = "رشته"
        Course.Visible = True
        Course.ShowInGrid = True
        Course.DefineType = "numeric"
        Course.IsForignKey = False

        ' Hidden numeric foreign key. RefNo's ColEngName uses "ProjectNIDCopy" as its prefix, so
        ' renaming this column means updating RefNo as well.
        ProjectNIDCopy.ColEngName = "ProjectNIDCopy"
        ProjectNIDCopy.ColFrsName = "ProjectNIDCopy"
        ProjectNIDCopy.Visible = False
        ProjectNIDCopy.ShowInGrid = False
        ProjectNIDCopy.DefineType = "numeric"
        ProjectNIDCopy.IsForignKey = True

        ' Hidden, and its caption repeats RefPayActivity's. The entity still carries PayNo as a
        ' String field.
        PayNo.ColEngName = "PayNo"
        PayNo.ColFrsName = "شناسه پرداخت"
        PayNo.Visible = False
        PayNo.ShowInGrid = False
        PayNo.DefineType = "string"
        PayNo.IsForignKey = False

        FishPrintDate.ColEngName = "FishPrintDate"
        ' Hidden date column tagged "string". It stays populated for callers even though a grid
        ' built from these flags never shows it.
        FishPrintDate.ColFrsName = "تاریخ چاپ فیش"
        FishPrintDate.Visible = False
        FishPrintDate.ShowInGrid = False
        FishPrintDate.DefineType = "string"
        FishPrintDate.IsForignKey = False

        DateConfirmFishOwner.ColEngName = "DateConfirmFishOwner"
        ' Visible date column tagged "string". Together with UserConfirmFishOwner it forms the
        ' confirmation details that the entity also carries as text.
        DateConfirmFishOwner.ColFrsName = "تاریخ پرداخت"
        DateConfirmFishOwner.Visible = True
        DateConfirmFishOwner.ShowInGrid = True
        DateConfirmFishOwner.DefineType = "string"
        DateConfirmFishOwner.IsForignKey = False

        UserConfirmFishOwner.ColEngName = "UserConfirmFishOwner"
        UserConfirmFishOwner.ColFrsName = "کاربرتاییدواریزی مالک"
        UserConfirmFishOwner.Visible = True
        UserConfirmFishOwner.ShowInGrid = True
        UserConfirmFishOwner.DefineType = "string"
        UserConfirmFishOwner.IsForignKey = False

        CommentConfirm.ColEngName = "CommentConfirm"
        CommentConfirm.ColFrsName = "توضیح"
        CommentConfirm.Visible = True
        CommentConfirm.ShowInGrid = True
        CommentConfirm.DefineType = "string"
        CommentConfirm.IsForignKey = False

        ' The only ColEngName in this document that is a dotted path instead of a bare column
        ' name. It pairs with the ProjectNIDCopy column above, and both names must stay in step.
        RefNo.ColEngName = "ProjectNIDCopy.RefNo"
        RefNo.ColFrsName = "ش.ارجاع"
        RefNo.Visible = True
        RefNo.ShowInGrid = True
        RefNo.DefineType = "string"
        RefNo.IsForignKey = False

        ContractInfo.ColEngName = "ContractInfo"
        ' ContractInfo and MemberContractInfo are both visible "string" columns with separate
        ' captions. Neither one has a matching field in MemberCoreActivitySanadEntity.
        ContractInfo.ColFrsName = "امضا مالک"
        ContractInfo.Visible = True
        ContractInfo.ShowInGrid = True
        ContractInfo.DefineType = "string"
        ContractInfo.IsForignKey = False

        MemberContractInfo.ColEngName = "MemberContractInfo"
        MemberContractInfo.ColFrsName = "امضا مهندس"
        MemberContractInfo.Visible = True
        MemberContractInfo.ShowInGrid = True
        MemberContractInfo.DefineType = "string"
        MemberContractInfo.IsForignKey = False
        ' Must remain the final call so that SetSetting's ID values override the ID block at the
        ' top of New.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Applies the same ID override as the other descriptor classes: visible, but kept out of the
    ''' grid.
    ''' </summary>
    Private Sub SetSetting()

        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class
#End Region
#Region "MemberCoreCandidateInfoEntity"
''' <summary>
''' Plain typed holder whose eleven field names match the MemberCoreCandidateInfo columns one to
''' one. Code that maps values by name finds a partner for each field.
''' </summary>
Public Class MemberCoreCandidateInfoEntity

    ''' <summary>
    ''' Starts as the schema-qualified table name and stays writable, like TbName on the other
    ''' entity classes.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreCandidateInfo"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property


    Private M_ID As Decimal
    ''' <summary>
    ''' Decimal, matching the "numeric" MemberCore column, which the descriptor flags as a foreign
    ''' key. An unset value reads as 0.
    ''' </summary>
    Private M_MemberCore As Decimal
    Private M_MemberCoreSpecialization As Decimal
    Private M_MainCapacityCandidate As Integer
    ''' <summary>
    ''' Typed Double, so fractional scores survive here even though the descriptor only says
    ''' "numeric".
    ''' </summary>
    Private M_Score As Double
    Private M_Comment As String
    ''' <summary>
    ''' The capacity fields are independent Integers. No sum, bound or relation between them and
    ''' DecreaseCapcity is enforced in this class.
    ''' </summary>
    Private M_ProjectCapacityCandidate As Integer
    ''' <summary>
    ''' The spelling must stay exactly as the ColEngName "DecreaseCapcity" in the descriptor for any
    ''' name-based mapping to pair them.
    ''' </summary>
    Private M_DecreaseCapcity As Integer
    Private M_ProjectCapacityCandidateD As Integer
    Private M_ProjectCapacityCandidateOther As Integer
    Private M_ProjectCapacityCandidateOtherD As Integer


    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property

    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As Decimal)
            M_MemberCore = value
        End Set
    End Property

    Public Property MemberCoreSpecialization() As Decimal
        Get
            Return M_MemberCoreSpecialization
        End Get
        Set(ByVal value As Decimal)
            M_MemberCoreSpecialization = value
        End Set
    End Property

    Public Property MainCapacityCandidate() As Integer
        Get
            Return M_MainCapacityCandidate
        End Get
        Set(ByVal value As Integer)
            M_MainCapacityCandidate = value
        End Set
    End Property

    Public Property Score() As Double
        Get
            Return M_Score
        End Get
        Set(ByVal value As Double)
            M_Score = value
        End Set
    End Property

    Public Property Comment() As String
        Get
            Return M_Comment
        End Get
        Set(ByVal value As String)
            M_Comment = value
        End Set
    End Property

    Public Property ProjectCapacityCandidate() As Integer
        Get
            Return M_ProjectCapacityCandidate
        End Get
        Set(ByVal value As Integer)
            M_ProjectCapacityCandidate = value
        End Set
    End Property

    Public Property DecreaseCapcity() As Integer
        Get
            Return M_DecreaseCapcity
        End Get
        Set(ByVal value As Integer)
            M_DecreaseCapcity = value
        End Set
    End Property

    Public Property ProjectCapacityCandidateD() As Integer
        Get
            Return M_ProjectCapacityCandidateD
        End Get
        Set(ByVal value As Integer)
            M_ProjectCapacityCandidateD = value
        End Set
    End Property

    Public Property ProjectCapacityCandidateOther() As Integer
        Get
            Return M_ProjectCapacityCandidateOther
        End Get
        Set(ByVal value As Integer)
            M_ProjectCapacityCandidateOther = value
        End Set
    End Property

    Public Property ProjectCapacityCandidateOtherD() As Integer
        Get
            Return M_ProjectCapacityCandidateOtherD
        End Get
        Set(ByVal value As Integer)
            M_ProjectCapacityCandidateOtherD = value
        End Set
    End Property

End Class
#End Region
#Region "MemberCoreCandidateInfo"
''' <summary>
''' Column descriptors for the same eleven columns as MemberCoreCandidateInfoEntity, configured in
''' New and finished by SetSetting.
''' </summary>
Public Class MemberCoreCandidateInfo
    Inherits BaseDataInfo

    Private M_ID As ClsColumn = New ClsColumn
    Private M_MemberCore As ClsColumn = New ClsColumn
    Private M_MemberCoreSpecialization As ClsColumn = New ClsColumn
    Private M_MainCapacityCandidate As ClsColumn = New ClsColumn
    Private M_Score As ClsColumn = New ClsColumn
    Private M_Comment As ClsColumn = New ClsColumn
    Private M_ProjectCapacityCandidate As ClsColumn = New ClsColumn
    Private M_DecreaseCapcity As ClsColumn = New ClsColumn
    Private M_ProjectCapacityCandidateD As ClsColumn = New ClsColumn
    Private M_ProjectCapacityCandidateOther As ClsColumn = New ClsColumn
    Private M_ProjectCapacityCandidateOtherD As ClsColumn = New ClsColumn

    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal Value As ClsColumn)
            M_ID = Value
        End Set
    End Property

    Public Property MemberCore() As ClsColumn
        Get
            Return M_MemberCore
        End Get
        Set(ByVal Value As ClsColumn)
            M_MemberCore = Value
        End Set
    End Property

    Public Property MemberCoreSpecialization() As ClsColumn
        Get
            Return M_MemberCoreSpecialization
        End Get
        Set(ByVal Value As ClsColumn)
            M_MemberCoreSpecialization = Value
        End Set
    End Property

    Public Property MainCapacityCandidate() As ClsColumn
        Get
            Return M_MainCapacityCandidate
        End Get
        Set(ByVal Value As ClsColumn)
            M_MainCapacityCandidate = Value
        End Set
    End Property

    Public Property Score() As ClsColumn
        Get
            Return M_Score
        End Get
        Set(ByVal Value As ClsColumn)
            M_Score = Value
        End Set
    End Property

    Public Property Comment() As ClsColumn
        Get
            Return M_Comment
        End Get
        Set(ByVal Value As ClsColumn)
            M_Comment = Value
        End Set
    End Property

    Public Property ProjectCapacityCandidate() As ClsColumn
        Get
            Return M_ProjectCapacityCandidate
        End Get
        Set(ByVal Value As ClsColumn)
            M_ProjectCapacityCandidate = Value
        End Set
    End Property

    Public Property DecreaseCapcity() As ClsColumn
        Get
            Return M_DecreaseCapcity
        End Get
        Set(ByVal Value As ClsColumn)
            M_DecreaseCapcity = Value
        End Set
    End Property

    Public Property ProjectCapacityCandidateD() As ClsColumn
        Get
            Return M_ProjectCapacityCandidateD
        End Get
        Set(ByVal Value As ClsColumn)
            M_ProjectCapacityCandidateD = Value
        End Set
    End Property

    Public Property ProjectCapacityCandidateOther() As ClsColumn
        Get
            Return M_ProjectCapacityCandidateOther
        End Get
        Set(ByVal Value As ClsColumn)
            M_ProjectCapacityCandidateOther = Value
        End Set
    End Property

    Public Property ProjectCapacityCandidateOtherD() As ClsColumn
        Get
            Return M_ProjectCapacityCandidateOtherD
        End Get
        Set(ByVal Value As ClsColumn)
            M_ProjectCapacityCandidateOtherD = Value
        End Set
    End Property


    ''' <summary>
    ''' Only MemberCore has ShowInGrid set here. Every other visible column keeps the ClsColumn
    ''' default for grid display, so changing that default changes which of these columns appear.
    ''' </summary>
    Public Sub New()
        ID.ColEngName = "ID"
        ID.ColFrsName = "ID"
        ID.Visible = False
        ID.DefineType = "numeric"
        ID.IsForignKey = False

        Me.MemberCore.ColEngName = "MemberCore"
        ' The only column in this class with a Persian caption. The rest reuse their English names
        ' as captions.
        Me.MemberCore.ColFrsName = "عضو"
        Me.MemberCore.Visible = True
        Me.MemberCore.ShowInGrid = True
        Me.MemberCore.DefineType = "numeric"
        Me.MemberCore.IsForignKey = True

        ' Hidden numeric foreign key with no ShowInGrid setting. It is carried for lookups but not
        ' displayed.
        Me.MemberCoreSpecialization.ColEngName = "MemberCoreSpecialization"
        Me.MemberCoreSpecialization.ColFrsName = "MemberCoreSpecialization"
        Me.MemberCoreSpecialization.Visible = False
        Me.MemberCoreSpecialization.DefineType = "numeric"
        Me.MemberCoreSpecialization.IsForignKey = True

        MainCapacityCandidate.ColEngName = "MainCapacityCandidate"
        MainCapacityCandidate.ColFrsName = "MainCapacityCandidate"
        MainCapacityCandidate.Visible = True
        MainCapacityCandidate.DefineType = "numeric"
        MainCapacityCandidate.IsForignKey = False

        ' Tagged "numeric" while the entity holds Score as Double. The tag does not indicate
        ' whether the column has a fractional part.
        Score.ColEngName = "Score"
        Score.ColFrsName = "Score"
        Score.Visible = True
        Score.DefineType = "numeric"
        Score.IsForignKey = False

        ' The only "string" column in this class; every other column is tagged "numeric".
        Comment.ColEngName = "Comment"
        Comment.ColFrsName = "Comment"
        Comment.Visible = True
        Comment.DefineType = "string"
        Comment.IsForignKey = False

        ProjectCapacityCandidate.ColEngName = "ProjectCapacityCandidate"
        ProjectCapacityCandidate.ColFrsName = "ProjectCapacityCandidate"
        ProjectCapacityCandidate.Visible = True
        ProjectCapacityCandidate.DefineType = "numeric"
        ProjectCapacityCandidate.IsForignKey = False

        ' The ColEngName keeps the spelling "DecreaseCapcity", matching the entity property name
        ' exactly.
        DecreaseCapcity.ColEngName = "DecreaseCapcity"
        DecreaseCapcity.ColFrsName = "DecreaseCapcity"
        DecreaseCapcity.Visible = True
        DecreaseCapcity.DefineType = "numeric"
        DecreaseCapcity.IsForignKey = False

        ProjectCapacityCandidateD.ColEngName = "ProjectCapacityCandidateD"
        ProjectCapacityCandidateD.ColFrsName = "ProjectCapacityCandidateD"
        ProjectCapacityCandidateD.Visible = True
        ProjectCapacityCandidateD.DefineType = "numeric"
        ProjectCapacityCandidateD.IsForignKey = False

        ProjectCapacityCandidateOther.ColEngName = "ProjectCapacityCandidateOther"
        ProjectCapacityCandidateOther.ColFrsName = "ProjectCapacityCandidateOther"
        ProjectCapacityCandidateOther.Visible = True
        ProjectCapacityCandidateOther.DefineType = "numeric"
        ProjectCapacityCandidateOther.IsForignKey = False

        ProjectCapacityCandidateOtherD.ColEngName = "ProjectCapacityCandidateOtherD"
        ProjectCapacityCandidateOtherD.ColFrsName = "ProjectCapacityCandidateOtherD"
        ProjectCapacityCandidateOtherD.Visible = True
        ProjectCapacityCandidateOtherD.DefineType = "numeric"
        ProjectCapacityCandidateOtherD.IsForignKey = False
        ' Has to come after all column blocks so that ID ends visible but hidden from the grid.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Same ID override as in the other descriptor classes. It relies on being called at the end of
    ''' New.
    ''' </summary>
    Private Sub SetSetting()

        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class
#End Region
#Region "MemberCoreCommentLogEntity"
''' <summary>
''' Plain typed holder for rows of the table in TbName. It keeps the commenting user's full name and
''' the timestamp as strings rather than as a numeric reference and a date.
''' </summary>
Public Class MemberCoreCommentLogEntity

    Private M_TbName As String = "dbo.MemberCoreCommentLog"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property


    ''' <summary>
    ''' Decimal, matching the "numeric" MemberCore columns described elsewhere in this document. An
    ''' unset value reads as 0.
    ''' </summary>
    Private M_ID As Decimal
    Private M_MemberCore As Decimal
    Private M_UserComment As String
    ''' <summary>
    ''' One String holds date and time together. No format or parsing is applied here, so the text
    ''' is stored exactly as the caller supplies it.
    ''' </summary>
    Private M_DateAndTime As String
    Private M_UserFullName As String


    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property

    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As Decimal)
            M_MemberCore = value
        End Set
    End Property

    Public Property UserComment() As String
        Get
            Return M_UserComment
        End Get
        Set(ByVal value As String)
            M_UserComment = value
        End Set
    End Property

    Public Property DateAndTime() As String
        Get
            Return M_DateAndTime
        End Get
        Set(ByVal value As String)
            M_DateAndTime = value
        End Set
    End Property

    Public Property UserFullName() As String
        Get
            Return M_UserFullName
        End Get
        Set(ByVal value As String)
            M_UserFullName = value
        End Set
    End Property

End Class
#End Region
