Imports System.Data.OleDb
Imports System.Data.SqlClient
''' <summary>
''' Column descriptor for the company-member-per-activity table: one ClsColumn per database column,
''' with caption, type, visibility and foreign-key flag.
''' </summary>
Public Class CompanyMemberForActivity
    Inherits BaseDataInfo
    ''' <summary>
    ''' Each backing field is created with New ClsColumn at its declaration, and field initializers
    ''' run before the Sub New body, so the With blocks in Sub New configure these instances. A
    ''' property returns Nothing only if a caller assigns Nothing through its setter.
    ''' </summary>
    Private M_ID As New ClsColumn

    Property ID() As ClsColumn
        Get
            Return M_ID
        End Get

        Set(ByVal value As ClsColumn)
            ' The setter swaps the whole ClsColumn instance, so the metadata set in Sub New stays
            ' with the old instance. A replacement column carries only the settings the caller
            ' gave it.
            M_ID = value
        End Set
    End Property

    Private M_MemberCore As New ClsColumn

    Property MemberCore() As ClsColumn
        Get
            Return M_MemberCore
        End Get

        Set(ByVal value As ClsColumn)
            M_MemberCore = value
        End Set
    End Property

    Private M_ProjectNID As New ClsColumn

    ''' <summary>
    ''' ProjectNID is the visible foreign-key column. ProjectNIDCopy below holds a second numeric
    ''' value that is hidden and not marked as a key.
    ''' </summary>
    Property ProjectNID() As ClsColumn
        Get
            Return M_ProjectNID
        End Get

        Set(ByVal value As ClsColumn)
            M_ProjectNID = value
        End Set
    End Property

    Private M_ProjectNIDCopy As New ClsColumn

    ''' <summary>
    ''' ProjectNIDCopy is the only non-ID column given Visible = False in Sub New.
    ''' </summary>
    Property ProjectNIDCopy() As ClsColumn
        Get
            Return M_ProjectNIDCopy
        End Get

        Set(ByVal value As ClsColumn)
            M_ProjectNIDCopy = value
        End Set
    End Property

    Private M_MW_MemberCourse As New ClsColumn

    Property MW_MemberCourse() As ClsColumn
        Get
            Return M_MW_MemberCourse
        End Get

        Set(ByVal value As ClsColumn)
            M_MW_MemberCourse = value
        End Set
    End Property

    Private M_MW_MemberDegree As New ClsColumn

    Property MW_MemberDegree() As ClsColumn
        Get
            Return M_MW_MemberDegree
        End Get

        Set(ByVal value As ClsColumn)
            M_MW_MemberDegree = value
        End Set
    End Property

    Private M_MW_MemberTask As New ClsColumn

    Property MW_MemberTask() As ClsColumn
        Get
            Return M_MW_MemberTask
        End Get

        Set(ByVal value As ClsColumn)
            M_MW_MemberTask = value
        End Set
    End Property

    Private M_Modifier As New ClsColumn

    ''' <summary>
    ''' Modifier and Creator are both numeric. In Sub New only Creator is flagged as a foreign key
    ''' and shown in the grid.
    ''' </summary>
    Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get

        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property

    Private M_ModifiedDate As New ClsColumn

    ''' <summary>
    ''' ModifiedDate and CreatedDate are date columns, but Sub New types them as "string", not as a
    ''' date type.
    ''' </summary>
    Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get

        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property

    Private M_Creator As New ClsColumn

    Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get

        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property

    Private M_CreatedDate As New ClsColumn

    Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get

        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property

    Private M_PersonelMemberCore As New ClsColumn

    ''' <summary>
    ''' PersonelMemberCore sits beside MemberCore. Both are numeric foreign keys configured the same
    ''' way, with different captions.
    ''' </summary>
    Property PersonelMemberCore() As ClsColumn
        Get
            Return M_PersonelMemberCore
        End Get

        Set(ByVal value As ClsColumn)
            M_PersonelMemberCore = value
        End Set
    End Property

    Private M_MW_Validation As New ClsColumn

    Property MW_Validation() As ClsColumn
        Get
            Return M_MW_Validation
        End Get

        Set(ByVal value As ClsColumn)
            M_MW_Validation = value
        End Set
    End Property

    Private M_ExitDateTime As New ClsColumn

    ''' <summary>
    ''' ExitDateTime, ExitUserInfo and MW_CompanyMemberExitType are the three exit columns, and all
    ''' three are shown in form and grid.
    ''' </summary>
    Property ExitDateTime() As ClsColumn
        Get
            Return M_ExitDateTime
        End Get

        Set(ByVal value As ClsColumn)
            M_ExitDateTime = value
        End Set
    End Property

    Private M_ExitUserInfo As New ClsColumn

    Property ExitUserInfo() As ClsColumn
        Get
            Return M_ExitUserInfo
        End Get

        Set(ByVal value As ClsColumn)
            M_ExitUserInfo = value
        End Set
    End Property

    Private M_MW_CompanyMemberExitType As New ClsColumn

    ''' <summary>
    ''' MW_CompanyMemberExitType is the last column configured before SetSetting runs.
    ''' </summary>
    Property MW_CompanyMemberExitType() As ClsColumn
        Get
            Return M_MW_CompanyMemberExitType
        End Get

        Set(ByVal value As ClsColumn)
            M_MW_CompanyMemberExitType = value
        End Set
    End Property

    ''' <summary>
    ''' Sets metadata for every column. SetSetting is called last so its ID flags override the ID
    ''' block.
    ''' </summary>
    Sub New()
        ' Visible = False here is replaced by True in SetSetting.
        With ID
            ' In every block ColEngName matches the property's own name, while ColFrsName holds
            ' the display caption. For ID and ProjectNIDCopy the caption is the column name
            ' itself.
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            ' DefineType takes only two values in this class: "numeric" for ID, keys, counters and
            ' user numbers, and "string" for dates and free text.
            .DefineType = "numeric"
            ' Across the sixteen columns, nine are flagged IsForignKey = True: MemberCore,
            ' ProjectNID, course, degree, task, Creator, PersonelMemberCore, MW_Validation and
            ' exit type. The other seven are not.
            .IsForignKey = False
        End With

        ' MemberCore, ProjectNID and PersonelMemberCore are numeric foreign keys shown in both
        ' form and grid.
        With MemberCore
            .ColEngName = "MemberCore"
            ' The captions are right-to-left text strings, and they are the only values in these
            ' blocks that differ in kind from the English column names.
            .ColFrsName = "شرکت"
            .Visible = True
            ' ShowInGrid is set to True only for columns meant for the grid. Any column that skips
            ' this line keeps ClsColumn's default value.
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "بنا"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' ProjectNIDCopy is hidden and not a foreign key. Its caption is the database name itself,
        ' and ShowInGrid is not set, so it keeps ClsColumn's default.
        With ProjectNIDCopy
            .ColEngName = "ProjectNIDCopy"
            .ColFrsName = "ProjectNIDCopy"
            ' If ProjectNIDCopy must be shown later, change both Visible and ShowInGrid here.
            ' Setting only Visible leaves the grid flag at its default.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Course, degree, task, validation and exit type are all numeric foreign keys.
        With MW_MemberCourse
            .ColEngName = "MW_MemberCourse"
            .ColFrsName = "رشته"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MW_MemberDegree
            .ColEngName = "MW_MemberDegree"
            .ColFrsName = "پایه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MW_MemberTask
            .ColEngName = "MW_MemberTask"
            .ColFrsName = "صلاحیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Modifier is not flagged as a foreign key, unlike Creator. Modifier and ModifiedDate
        ' leave ShowInGrid at ClsColumn's default.
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            ' Modifier is Visible but has no ShowInGrid line, so its grid appearance depends on
            ' ClsColumn's default rather than on this class.
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = True
            ' Dates are typed as "string", so values reaching these columns are treated as text;
            ' no date parsing or range check happens in this class.
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            ' Creator's foreign-key flag differs from Modifier's even though both hold numeric
            ' user values.
            .IsForignKey = True
        End With
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With PersonelMemberCore
            .ColEngName = "PersonelMemberCore"
            .ColFrsName = "عضو"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "اعتبار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Exit date and exit user are typed "string" and shown in form and grid. ExitUserInfo is
        ' text, not a key.
        With ExitDateTime
            .ColEngName = "ExitDateTime"
            .ColFrsName = "تاریخ خروج"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With ExitUserInfo
            .ColEngName = "ExitUserInfo"
            .ColFrsName = "کاربرخروج"
            .Visible = True
            .ShowInGrid = True
            ' ExitUserInfo is typed "string" while Creator and Modifier are "numeric", so the exit
            ' user is stored differently from the creating and modifying users.
            .DefineType = "string"
            .IsForignKey = False
        End With
        With MW_CompanyMemberExitType
            .ColEngName = "MW_CompanyMemberExitType"
            .ColFrsName = "علت خروج"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' SetSetting must stay after the With ID block. Moving it before that block would let
        ' Visible = False from the block win over SetSetting.
        SetSetting()
    End Sub

    ''' <summary>
    ''' Final ID flags: out of the grid, Visible True.
    ''' </summary>
    Private Sub SetSetting()
        ' ID is the only column with ShowInGrid explicitly False. The final state is Visible True
        ' with ShowInGrid False, so ID can appear on the form but not in the grid.
        ID.ShowInGrid = False
        ' This overwrites the Visible = False assigned in Sub New, so the value written there
        ' never takes effect.
        ID.Visible = True
    End Sub
End Class
