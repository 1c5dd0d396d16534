''' <summary>
''' Describes the columns of a member-property record as ClsColumn objects, one per field. Each
''' column carries an English column name, a Persian caption in ColFrsName, a visibility flag, a
''' grid flag, a type tag of "numeric" or "string", and a foreign-key flag. The field initializers
''' create every ClsColumn before the body of Sub New runs, so the constructor only fills in
''' metadata on instances that already exist, and SetSetting runs last to adjust ID. Each property
''' hands out the stored column object, so code that reads or edits a column works on the same
''' instance this class configured. Assigning a new ClsColumn through a setter replaces the column
''' together with all the metadata set here.
''' </summary>
Public Class MemberCoreProperty : Inherits BaseDataInfo
    Private M_ID As New ClsColumn
    Private M_MemberCore As New ClsColumn

    ''' <summary>
    ''' The four Plak columns are configured the same way in New: typed "string", visible, shown in
    ''' the grid, and not foreign keys. Only their names and Persian captions differ.
    ''' </summary>
    Private M_MainPlak As New ClsColumn
    Private M_SubPlak As New ClsColumn
    Private M_GhatePlak As New ClsColumn
    Private M_BakhshPlak As New ClsColumn

    ''' <summary>
    ''' Of the four audit columns, New sets ShowInGrid only on Creator. Whether Modifier,
    ''' ModifiedDate and CreatedDate appear in a grid therefore depends on ClsColumn's own default.
    ''' Creator is flagged as a foreign key while Modifier is not.
    ''' </summary>
    Private M_Modifier As New ClsColumn
    Private M_ModifiedDate As New ClsColumn
    Private M_Creator As New ClsColumn
    Private M_CreatedDate As New ClsColumn
    Private M_NationalCode As New ClsColumn
    ''' <summary>
    ''' MemberCoreCompany and OzvHogugiLab are numeric foreign-key columns that New hides with
    ''' Visible = False. Their ColFrsName captions are left as the English names.
    ''' </summary>
    Private M_MemberCoreCompany As New ClsColumn
    Private M_OzvHogugiLab As New ClsColumn

    ''' <summary>
    ''' The property type is kept as a numeric column flagged as a foreign key rather than as text,
    ''' and New makes it visible in the grid.
    ''' </summary>
    Private M_MW_MemberCorePropertyType As New ClsColumn
    ''' <summary>
    ''' MoneyValue is typed "numeric", while Bank is typed "string" and is not flagged as a foreign
    ''' key, so a bank is held as text rather than as a key.
    ''' </summary>
    Private M_MoneyValue As New ClsColumn
    Private M_Bank As New ClsColumn
    Private M_UserComment As New ClsColumn

    ''' <summary>
    ''' The getter returns the stored instance, so the With blocks in New edit it in place. Setting
    ''' ID to a fresh ClsColumn after construction discards the Visible and ShowInGrid values that
    ''' SetSetting applied.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property

    Public Property MemberCore() As ClsColumn
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCore = value
        End Set
    End Property

    Public Property MainPlak() As ClsColumn
        Get
            Return M_MainPlak
        End Get
        Set(ByVal value As ClsColumn)
            M_MainPlak = value
        End Set
    End Property

    Public Property SubPlak() As ClsColumn
        Get
            Return M_SubPlak
        End Get
        Set(ByVal value As ClsColumn)
            M_SubPlak = value
        End Set
    End Property

    Public Property GhatePlak() As ClsColumn
        Get
            Return M_GhatePlak
        End Get
        Set(ByVal value As ClsColumn)
            M_GhatePlak = value
        End Set
    End Property

    Public Property BakhshPlak() As ClsColumn
        Get
            Return M_BakhshPlak
        End Get
        Set(ByVal value As ClsColumn)
            M_BakhshPlak = value
        End Set
    End Property

    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property

    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property

    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property

    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property

    Public Property NationalCode() As ClsColumn
        Get
            Return M_NationalCode
        End Get
        Set(ByVal value As ClsColumn)
            M_NationalCode = value
        End Set
    End Property

    Public Property MemberCoreCompany() As ClsColumn
        Get
            Return M_MemberCoreCompany
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCoreCompany = value
        End Set
    End Property

    Public Property OzvHogugiLab() As ClsColumn
        Get
            Return M_OzvHogugiLab
        End Get
        Set(ByVal value As ClsColumn)
            M_OzvHogugiLab = value
        End Set
    End Property

    Public Property MW_MemberCorePropertyType() As ClsColumn
        Get
            Return M_MW_MemberCorePropertyType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberCorePropertyType = value
        End Set
    End Property


    Public Property MoneyValue() As ClsColumn
        Get
            Return M_MoneyValue
        End Get
        Set(ByVal value As ClsColumn)
            M_MoneyValue = value
        End Set
    End Property
    Public Property Bank() As ClsColumn
        Get
            Return M_Bank
        End Get
        Set(ByVal value As ClsColumn)
            M_Bank = value
        End Set
    End Property

    Public Property UserComment() As ClsColumn
        Get
            Return M_UserComment
        End Get
        Set(ByVal value As ClsColumn)
            M_UserComment = value
        End Set
    End Property
    ''' <summary>
    ''' Each With block edits the column instance already held in its field. ColEngName repeats the
    ''' field name and ColFrsName holds the Persian caption. Columns without a ShowInGrid line keep
    ''' whatever default ClsColumn gives.
    ''' </summary>
    Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' MemberCore holds a numeric key flagged as a foreign key, but its Persian caption names a
        ' company, so it is labelled by what it points to.
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "شرکت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With

        With MainPlak
            .ColEngName = "MainPlak"
            .ColFrsName = "پلاک ثبتی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With SubPlak
            .ColEngName = "SubPlak"
            .ColFrsName = "پلاک فرعی"
            .ShowInGrid = True
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With GhatePlak
            .ColEngName = "GhatePlak"
            .ColFrsName = "قطعه"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With BakhshPlak
            .ColEngName = "BakhshPlak"
            .ShowInGrid = True
            .ColFrsName = "بخش"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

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

        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .ShowInGrid = True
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

        With NationalCode
            .ColEngName = "NationalCode"
            .ColFrsName = "کدملی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With MemberCoreCompany
            .ColEngName = "MemberCoreCompany"
            .ColFrsName = "MemberCoreCompany"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With OzvHogugiLab
            .ColEngName = "OzvHogugiLab"
            .ColFrsName = "OzvHogugiLab"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With MW_MemberCorePropertyType
            .ColEngName = "MW_MemberCorePropertyType"
            .ColFrsName = "نوع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With MoneyValue
            .ColEngName = "MoneyValue"
            .ColFrsName = "مبلغ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Bank
            .ColEngName = "Bank"
            .ColFrsName = "بانک"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With UserComment
            .ColEngName = "UserComment"
            .ColFrsName = "توضیح"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' SetSetting must stay after the With ID block. That block sets ID.Visible to False, and
        ' SetSetting turns it back to True while setting ShowInGrid to False. Calling SetSetting
        ' earlier would leave ID invisible.
        Call SetSetting()
    End Sub
    ''' <summary>
    ''' After New, the net state of ID is Visible = True, ShowInGrid = False, DefineType "numeric",
    ''' and not a foreign key.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

End Class
