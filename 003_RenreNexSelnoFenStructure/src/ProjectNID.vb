Imports RenreNex.ClsColumn
''' <summary>
''' Row holder for one dbo.ProjectNID record. It only stores values and checks nothing, so empty
''' strings and zero numbers pass through as set. ReqNoP1 and ReqNoP2 exist only here. PreNID,
''' NationalCode and MW_Validation exist only in ProjectNID below, so those values have no
''' counterpart on the other side.
''' </summary>
Public Class ProjectNIDEntity

    ''' <summary>
    ''' Default table name, schema-qualified. The setter lets a single instance name a different
    ''' table without affecting other instances.
    ''' </summary>
    Private M_TbName As String = "dbo.ProjectNID"

    ''' <summary>
    ''' The getter returns exactly what was last stored. Once the setter has run with Nothing or an
    ''' empty name, that is what callers get, because nothing here falls back to the default.
    ''' </summary>
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal to match the "numeric" type declared for the ID column.
    ''' ProjectNIDContractEntity.ProjectNID and ProjectNIDHistory use the same Decimal type.
    ''' </summary>
    Private M_ID As Decimal
    ''' <summary>
    ''' An unset ID reads as 0, the default for Decimal. An ID of 0 therefore cannot be told apart
    ''' from a row whose ID was never assigned.
    ''' </summary>
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property

    Private M_NID As String
    ''' <summary>
    ''' NID is a String, matching the "string" type on the NID column. An unset value reads as
    ''' Nothing, not as an empty string, so callers that concatenate or trim it must allow for
    ''' Nothing.
    ''' </summary>
    Public Property NID() As String
        Get
            Return M_NID
        End Get
        Set(ByVal value As String)
            M_NID = value
        End Set
    End Property

    Private M_OwnerFullName As String
    ''' <summary>
    ''' OwnerFullName is a single free-text value. NationalCode has a column in ProjectNID next to
    ''' the owner columns, but a row built from this class carries only the name.
    ''' </summary>
    Public Property OwnerFullName() As String
        Get
            Return M_OwnerFullName
        End Get
        Set(ByVal value As String)
            M_OwnerFullName = value
        End Set
    End Property

    Private M_Description As String
    ''' <summary>
    ''' Description is held and returned like any other value. The hidden setting lives only on the
    ''' ClsColumn in ProjectNID, not on this entity, so the value still travels with the row.
    ''' </summary>
    Public Property Description() As String
        Get
            Return M_Description
        End Get
        Set(ByVal value As String)
            M_Description = value
        End Set
    End Property

    ''' <summary>
    ''' The BI_ keys are Integer, so an unset key reads as 0 rather than Nothing. A missing
    ''' province, city, region or type therefore looks the same as key 0.
    ''' </summary>
    Private M_BI_Province As Integer
    ''' <summary>
    ''' Its column is numeric and not a foreign key, while BI_City's is a key. Both are plain
    ''' Integer here, so the entity itself treats them alike.
    ''' </summary>
    Public Property BI_Province() As Integer
        Get
            Return M_BI_Province
        End Get
        Set(ByVal value As Integer)
            M_BI_Province = value
        End Set
    End Property

    Private M_BI_City As Integer
    ''' <summary>
    ''' Nothing ties this value to BI_Province. A city key that belongs to another province is
    ''' stored as given.
    ''' </summary>
    Public Property BI_City() As Integer
        Get
            Return M_BI_City
        End Get
        Set(ByVal value As Integer)
            M_BI_City = value
        End Set
    End Property

    Private M_MobileProject As String
    ''' <summary>
    ''' Phone numbers are strings, so leading zeros and a leading + are kept exactly as set. Held as
    ''' a number, 0912 would become 912.
    ''' </summary>
    Public Property MobileProject() As String
        Get
            Return M_MobileProject
        End Get
        Set(ByVal value As String)
            M_MobileProject = value
        End Set
    End Property

    Private M_PhoneProject As String
    ''' <summary>
    ''' PhoneProject is handled the same way as MobileProject. The two are independent, and neither
    ''' has to be filled in.
    ''' </summary>
    Public Property PhoneProject() As String
        Get
            Return M_PhoneProject
        End Get
        Set(ByVal value As String)
            M_PhoneProject = value
        End Set
    End Property

    Private M_AddressProject As String
    Public Property AddressProject() As String
        Get
            Return M_AddressProject
        End Get
        Set(ByVal value As String)
            M_AddressProject = value
        End Set
    End Property

    ''' <summary>
    ''' ReqNoP1 and ReqNoP2 have no column definitions in ProjectNID, unlike ReqNo.
    ''' </summary>
    Private M_ReqNoP1 As String
    ''' <summary>
    ''' No ClsColumn in ProjectNID names ReqNoP1 or ReqNoP2, so the metadata gives them no label,
    ''' visibility or type.
    ''' </summary>
    Public Property ReqNoP1() As String
        Get
            Return M_ReqNoP1
        End Get
        Set(ByVal value As String)
            M_ReqNoP1 = value
        End Set
    End Property

    Private M_ReqNoP2 As String
    Public Property ReqNoP2() As String
        Get
            Return M_ReqNoP2
        End Get
        Set(ByVal value As String)
            M_ReqNoP2 = value
        End Set
    End Property

    Private M_ReqNo As String
    ''' <summary>
    ''' ReqNo is kept as a string alongside ReqNoP1 and ReqNoP2. Nothing here joins, compares or
    ''' derives the three from each other.
    ''' </summary>
    Public Property ReqNo() As String
        Get
            Return M_ReqNo
        End Get
        Set(ByVal value As String)
            M_ReqNo = value
        End Set
    End Property

    Private M_RefNo As String
    ''' <summary>
    ''' Because RefNo is a string, a reference number with leading zeros or letters is kept as
    ''' entered.
    ''' </summary>
    Public Property RefNo() As String
        Get
            Return M_RefNo
        End Get
        Set(ByVal value As String)
            M_RefNo = value
        End Set
    End Property

    Private M_BI_ProjectReqType As Integer
    ''' <summary>
    ''' Its column is a numeric foreign key that both forms and grid show, the same flags as
    ''' BI_City.
    ''' </summary>
    Public Property BI_ProjectReqType() As Integer
        Get
            Return M_BI_ProjectReqType
        End Get
        Set(ByVal value As Integer)
            M_BI_ProjectReqType = value
        End Set
    End Property

    ''' <summary>
    ''' TotalMetraj is Integer while MainMetraj and PercentProject are Double, so this field cannot
    ''' hold a fractional total area.
    ''' </summary>
    Private M_TotalMetraj As Integer
    ''' <summary>
    ''' A caller holding a fractional area must convert it before setting. CInt rounds halves to the
    ''' nearest even number, so 120.5 becomes 120 and 121.5 becomes 122.
    ''' </summary>
    Public Property TotalMetraj() As Integer
        Get
            Return M_TotalMetraj
        End Get
        Set(ByVal value As Integer)
            M_TotalMetraj = value
        End Set
    End Property

    Private M_PercentProject As Double
    ''' <summary>
    ''' PercentProject has no range check, so 150 or -5 is stored as given. Nothing here derives it
    ''' from TotalMetraj and MainMetraj.
    ''' </summary>
    Public Property PercentProject() As Double
        Get
            Return M_PercentProject
        End Get
        Set(ByVal value As Double)
            M_PercentProject = value
        End Set
    End Property

    Private M_MainMetraj As Double
    ''' <summary>
    ''' MainMetraj is independent of TotalMetraj. Nothing checks that the main area stays within the
    ''' total.
    ''' </summary>
    Public Property MainMetraj() As Double
        Get
            Return M_MainMetraj
        End Get
        Set(ByVal value As Double)
            M_MainMetraj = value
        End Set
    End Property

    Private M_LevelJob As String
    Public Property LevelJob() As String
        Get
            Return M_LevelJob
        End Get
        Set(ByVal value As String)
            M_LevelJob = value
        End Set
    End Property

    Private M_BI_ProjectLicType As Integer
    ''' <summary>
    ''' This key is stored like the others, even though its column is a hidden foreign key.
    ''' Visibility is recorded only on the metadata object.
    ''' </summary>
    Public Property BI_ProjectLicType() As Integer
        Get
            Return M_BI_ProjectLicType
        End Get
        Set(ByVal value As Integer)
            M_BI_ProjectLicType = value
        End Set
    End Property

    Private M_LiceNo As String
    ''' <summary>
    ''' Because LiceNo is a string, separators such as slashes or dashes in the number are kept as
    ''' entered.
    ''' </summary>
    Public Property LiceNo() As String
        Get
            Return M_LiceNo
        End Get
        Set(ByVal value As String)
            M_LiceNo = value
        End Set
    End Property

    ''' <summary>
    ''' LiceDate, ModifiedDate and CreatedDate are kept as strings, matching their "string" column
    ''' type. No date parsing or format check happens here.
    ''' </summary>
    Private M_LiceDate As String
    Public Property LiceDate() As String
        Get
            Return M_LiceDate
        End Get
        Set(ByVal value As String)
            M_LiceDate = value
        End Set
    End Property

    Private M_CountFloor As Integer
    ''' <summary>
    ''' CountFloor has no lower bound, so 0 or a negative count is stored as given. Its column is
    ''' numeric and shown in the grid.
    ''' </summary>
    Public Property CountFloor() As Integer
        Get
            Return M_CountFloor
        End Get
        Set(ByVal value As Integer)
            M_CountFloor = value
        End Set
    End Property

    Private M_RegPlak As String
    ''' <summary>
    ''' RegPlak is a string, so a plate value such as 12/3 keeps its separator.
    ''' </summary>
    Public Property RegPlak() As String
        Get
            Return M_RegPlak
        End Get
        Set(ByVal value As String)
            M_RegPlak = value
        End Set
    End Property

    Private M_BI_Region As Integer
    ''' <summary>
    ''' Its column is a hidden numeric foreign key, whereas BI_Province's column is visible and not
    ''' a key.
    ''' </summary>
    Public Property BI_Region() As Integer
        Get
            Return M_BI_Region
        End Get
        Set(ByVal value As Integer)
            M_BI_Region = value
        End Set
    End Property

    Private M_YearWork As Integer
    ''' <summary>
    ''' YearWork is an Integer with no calendar check. Any year value, in any calendar, is stored as
    ''' given.
    ''' </summary>
    Public Property YearWork() As Integer
        Get
            Return M_YearWork
        End Get
        Set(ByVal value As Integer)
            M_YearWork = value
        End Set
    End Property

    ''' <summary>
    ''' Modifier and Creator are integer user references. In ProjectNID only Creator is flagged as a
    ''' foreign key.
    ''' </summary>
    Private M_Modifier As Integer
    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As Integer)
            M_Modifier = value
        End Set
    End Property

    Private M_ModifiedDate As String
    ''' <summary>
    ''' Nothing here updates ModifiedDate or Modifier when another property changes. Callers must
    ''' set both themselves, and in the same step if they are meant to agree.
    ''' </summary>
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As String)
            M_ModifiedDate = value
        End Set
    End Property

    Private M_Creator As Integer
    ''' <summary>
    ''' Creator is assigned like any other property. This class does nothing to stop it being
    ''' overwritten after the row was first built.
    ''' </summary>
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(ByVal value As Integer)
            M_Creator = value
        End Set
    End Property

    Private M_CreatedDate As String
    ''' <summary>
    ''' The date is kept as text, like ModifiedDate, so comparing two values orders them as text and
    ''' not as dates. For example, "9/1" compares greater than "10/1" because '9' follows '1'.
    ''' </summary>
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As String)
            M_CreatedDate = value
        End Set
    End Property

    Private M_ProjectNIDHistory As Decimal
    ''' <summary>
    ''' ProjectNIDHistory is a Decimal, the same type as ID. Its column is a hidden numeric foreign
    ''' key, and an unset value reads as 0, like the Integer keys.
    ''' </summary>
    Public Property ProjectNIDHistory() As Decimal
        Get
            Return M_ProjectNIDHistory
        End Get
        Set(ByVal value As Decimal)
            M_ProjectNIDHistory = value
        End Set
    End Property

End Class
''' <summary>
''' Column metadata for dbo.ProjectNID, with one ClsColumn per database column. Every field is
''' created with New, so a getter returns a live object unless a setter has stored Nothing.
''' </summary>
Public Class ProjectNID
    Inherits BaseDataInfo
    ''' <summary>
    ''' This list includes PreNID, NationalCode and MW_Validation, which ProjectNIDEntity has no
    ''' property for.
    ''' </summary>
    Private M_ID As New ClsColumn
    Private M_PreNID As New ClsColumn
    Private M_NID As New ClsColumn
    Private M_OwnerFullName As New ClsColumn
    Private M_Description As New ClsColumn
    Private M_BI_Province As New ClsColumn
    Private M_BI_City As New ClsColumn
    Private M_MobileProject As New ClsColumn
    Private M_PhoneProject As New ClsColumn
    Private M_AddressProject As New ClsColumn
    Private M_ReqNo As New ClsColumn
    Private M_RefNo As New ClsColumn
    Private M_BI_ProjectReqType As New ClsColumn
    Private M_TotalMetraj As New ClsColumn
    Private M_PercentProject As New ClsColumn
    Private M_MainMetraj As New ClsColumn
    Private M_LevelJob As New ClsColumn
    Private M_NationalCode As New ClsColumn
    Private M_BI_ProjectLicType As New ClsColumn
    Private M_LiceNo As New ClsColumn
    Private M_LiceDate As New ClsColumn
    Private M_CountFloor As New ClsColumn
    Private M_RegPlak As New ClsColumn
    Private M_BI_Region As New ClsColumn
    Private M_YearWork As New ClsColumn
    Private M_Modifier As New ClsColumn
    Private M_ModifiedDate As New ClsColumn
    Private M_Creator As New ClsColumn
    Private M_CreatedDate As New ClsColumn
    Private M_MW_Validation As New ClsColumn
    Private M_ProjectNIDHistory As New ClsColumn
    ''' <summary>
    ''' Each getter returns the stored ClsColumn itself, and that is how the With blocks in New
    ''' configure it. A setter swaps in another object, which drops the labels and flags that New
    ''' gave the column unless the new object carries them.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            ' Once Nothing is stored here, reading ID.Visible or any other member through the
            ' getter throws NullReferenceException.
            M_ID = value
        End Set
    End Property

    Public Property PreNID() As ClsColumn
        Get
            Return M_PreNID
        End Get
        Set(ByVal value As ClsColumn)
            M_PreNID = value
        End Set
    End Property

    Public Property NID() As ClsColumn
        Get
            Return M_NID
        End Get
        Set(ByVal value As ClsColumn)
            M_NID = value
        End Set
    End Property

    Public Property OwnerFullName() As ClsColumn
        Get
            Return M_OwnerFullName
        End Get
        Set(ByVal value As ClsColumn)
            M_OwnerFullName = value
        End Set
    End Property

    Public Property Description() As ClsColumn
        Get
            Return M_Description
        End Get
        Set(ByVal value As ClsColumn)
            M_Description = value
        End Set
    End Property

    Public Property BI_Province() As ClsColumn
        Get
            Return M_BI_Province
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_Province = value
        End Set
    End Property

    Public Property BI_City() As ClsColumn
        Get
            Return M_BI_City
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_City = value
        End Set
    End Property

    Public Property MobileProject() As ClsColumn
        Get
            Return M_MobileProject
        End Get
        Set(ByVal value As ClsColumn)
            M_MobileProject = value
        End Set
    End Property

    Public Property PhoneProject() As ClsColumn
        Get
            Return M_PhoneProject
        End Get
        Set(ByVal value As ClsColumn)
            M_PhoneProject = value
        End Set
    End Property

    Public Property AddressProject() As ClsColumn
        Get
            Return M_AddressProject
        End Get
        Set(ByVal value As ClsColumn)
            M_AddressProject = value
        End Set
    End Property

    Public Property ReqNo() As ClsColumn
        Get
            Return M_ReqNo
        End Get
        Set(ByVal value As ClsColumn)
            M_ReqNo = value
        End Set
    End Property

    Public Property RefNo() As ClsColumn
        Get
            Return M_RefNo
        End Get
        Set(ByVal value As ClsColumn)
            M_RefNo = value
        End Set
    End Property

    Public Property BI_ProjectReqType() As ClsColumn
        Get
            Return M_BI_ProjectReqType
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_ProjectReqType = value
        End Set
    End Property

    Public Property TotalMetraj() As ClsColumn
        Get
            Return M_TotalMetraj
        End Get
        Set(ByVal value As ClsColumn)
            M_TotalMetraj = value
        End Set
    End Property

    Public Property PercentProject() As ClsColumn
        Get
            Return M_PercentProject
        End Get
        Set(ByVal value As ClsColumn)
            M_PercentProject = value
        End Set
    End Property

    Public Property MainMetraj() As ClsColumn
        Get
            Return M_MainMetraj
        End Get
        Set(ByVal value As ClsColumn)
            M_MainMetraj = value
        End Set
    End Property

    Public Property LevelJob() As ClsColumn
        Get
            Return M_LevelJob
        End Get
        Set(ByVal value As ClsColumn)
            M_LevelJob = value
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

    Public Property BI_ProjectLicType() As ClsColumn
        Get
            Return M_BI_ProjectLicType
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_ProjectLicType = value
        End Set
    End Property

    Public Property LiceNo() As ClsColumn
        Get
            Return M_LiceNo
        End Get
        Set(ByVal value As ClsColumn)
            M_LiceNo = value
        End Set
    End Property

    Public Property LiceDate() As ClsColumn
        Get
            Return M_LiceDate
        End Get
        Set(ByVal value As ClsColumn)
            M_LiceDate = value
        End Set
    End Property

    Public Property CountFloor() As ClsColumn
        Get
            Return M_CountFloor
        End Get
        Set(ByVal value As ClsColumn)
            M_CountFloor = value
        End Set
    End Property

    Public Property RegPlak() As ClsColumn
        Get
            Return M_RegPlak
        End Get
        Set(ByVal value As ClsColumn)
            M_RegPlak = value
        End Set
    End Property

    Public Property BI_Region() As ClsColumn
        Get
            Return M_BI_Region
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_Region = value
        End Set
    End Property

    Public Property YearWork() As ClsColumn
        Get
            Return M_YearWork
        End Get
        Set(ByVal value As ClsColumn)
            M_YearWork = value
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

    Public Property MW_Validation() As ClsColumn
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_Validation = value
        End Set
    End Property

    Public Property ProjectNIDHistory() As ClsColumn
        Get
            Return M_ProjectNIDHistory
        End Get
        Set(ByVal value As ClsColumn)
            M_ProjectNIDHistory = value
        End Set
    End Property

    ''' <summary>
    ''' Fills in every column definition. Blocks that omit ShowInGrid leave ClsColumn's default for
    ''' it: ID, BI_Province, AddressProject, ReqNo, RefNo, PercentProject, LevelJob,
    ''' BI_ProjectLicType, LiceNo, LiceDate, RegPlak, BI_Region, YearWork, Modifier, ModifiedDate
    ''' and ProjectNIDHistory.
    ''' </summary>
    Sub New()
        ' The Visible = False set here does not last; SetSetting at the end of the constructor
        ' sets ID.Visible back to True.
        With ID
            ' Every block sets the same five members: ColEngName, ColFrsName, Visible, DefineType
            ' and IsForignKey. Only some blocks also set ShowInGrid. In every block ColEngName
            ' equals the property name, and DefineType is either "numeric" or "string".
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With PreNID
            .ColEngName = "PreNID"
            .ColFrsName = "کدنوسازی قدیم"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With NID
            .ColEngName = "NID"
            .ColFrsName = "کدنوسازی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With OwnerFullName
            .ColEngName = "OwnerFullName"
            .ColFrsName = "مالک"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Hidden from both forms and grid, even though it has its own Persian label.
        With Description
            .ColEngName = "Description"
            .ColFrsName = "نام پروژه"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "string"
            .IsForignKey = False
        End With
        With BI_Province
            ' BI_Province is visible but has no ShowInGrid. Unlike BI_City, its presence in the
            ' grid therefore depends on ClsColumn's default.
            .ColEngName = "BI_Province"
            .ColFrsName = "استان"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' BI_City is flagged as a foreign key while BI_Province above is not.
        With BI_City
            .ColEngName = "BI_City"
            .ColFrsName = "شهر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MobileProject
            ' The "string" type here agrees with the String property on ProjectNIDEntity, and
            ' PhoneProject below does the same.
            .ColEngName = "MobileProject"
            .ColFrsName = "موبایل"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With PhoneProject
            .ColEngName = "PhoneProject"
            .ColFrsName = "تلفن"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With AddressProject
            .ColEngName = "AddressProject"
            .ColFrsName = "آدرس پروژه"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' ReqNo is hidden. RefNo, the next column, is the visible request number.
        With ReqNo
            .ColEngName = "ReqNo"
            .ColFrsName = "شماره ?"
            .Visible = False
            .DefineType = "string"
            .IsForignKey = False
        End With
        With RefNo
            .ColEngName = "RefNo"
            .ColFrsName = "شماره درخواست"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With BI_ProjectReqType
            ' BI_City, Creator and MW_Validation are the other foreign keys that set both Visible
            ' and ShowInGrid to True.
            .ColEngName = "BI_ProjectReqType"
            .ColFrsName = "درخواست اولیه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With TotalMetraj
            ' TotalMetraj is declared "numeric" like PercentProject and MainMetraj, yet the entity
            ' holds it as Integer and the other two as Double. The metadata does not tell whole
            ' numbers from fractional ones.
            .ColEngName = "TotalMetraj"
            .ColFrsName = "کل متراژ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With PercentProject
            .ColEngName = "PercentProject"
            .ColFrsName = "درصد متراژ"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With MainMetraj
            .ColEngName = "MainMetraj"
            .ColFrsName = "متراژاصلی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With LevelJob
            .ColEngName = "LevelJob"
            .ColFrsName = "سطح اشتغال"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With NationalCode
            .ColEngName = "NationalCode"
            .ColFrsName = "کد ملی مالک"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Hidden foreign key. Its grid flag is left at ClsColumn's default.
        With BI_ProjectLicType
            .ColEngName = "BI_ProjectLicType"
            .ColFrsName = "تسهیلات"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With LiceNo
            .ColEngName = "LiceNo"
            .ColFrsName = "شماره پروانه"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With LiceDate
            .ColEngName = "LiceDate"
            .ColFrsName = "تاریخ پروانه"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With CountFloor
            .ColEngName = "CountFloor"
            .ColFrsName = "تعدادسقف"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With RegPlak
            .ColEngName = "RegPlak"
            .ColFrsName = "شماره پلاک"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With BI_Region
            ' BI_Region is a hidden numeric foreign key with no grid flag, the same combination as
            ' BI_ProjectLicType and ProjectNIDHistory.
            .ColEngName = "BI_Region"
            .ColFrsName = "منطقه"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With YearWork
            .ColEngName = "YearWork"
            .ColFrsName = "سال کاری"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Modifier
            ' This block sets no ShowInGrid, while Creator's sets it to True, so the two user
            ' columns can differ in the grid.
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With ModifiedDate
            ' ModifiedDate is visible in forms with no grid flag. CreatedDate sets ShowInGrid =
            ' True, so only the creation date is certain to be a grid column.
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
        ' A foreign key typed as string, unlike the numeric foreign keys in this class.
        With MW_Validation
            ' MW_Validation is configured before CreatedDate, although its field is declared after
            ' it. Block order makes no difference, because each block configures a separate
            ' object. Only SetSetting has to come last.
            .ColEngName = "MW_Validation"
            .ColFrsName = "اعتبار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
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
        ' Hidden numeric foreign key. Its label is the raw column name because no Persian text is
        ' given.
        With ProjectNIDHistory
            .ColEngName = "ProjectNIDHistory"
            .ColFrsName = "ProjectNIDHistory"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' This call must stay after all the With blocks. It overrides ID's settings, and if it ran
        ' earlier the ID block's Visible = False would win.
        SetSetting()

    End Sub

    ''' <summary>
    ''' ID ends up with Visible = True and ShowInGrid = False. That means it is available to forms
    ''' but not shown as a grid column.
    ''' </summary>
    Private Sub SetSetting()
        ' The ID block in New sets no ShowInGrid, so this line is what makes ID's grid flag
        ' explicit rather than left at ClsColumn's default.
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

End Class
