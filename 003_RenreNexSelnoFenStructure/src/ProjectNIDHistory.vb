''' <summary>
''' One row of the project history table, described column by column. Each ClsColumn holds the
''' database name (ColEngName), the caption (ColFrsName), a visibility flag, a type tag of "numeric"
''' or "string" and a foreign-key flag.
''' </summary>
Public Class ProjectNIDHistory
    Inherits BaseDataInfo
    ''' <summary>
    ''' Every field starts with its own ClsColumn, so the constructor can configure each one through
    ''' its getter without a null check. Replacing a column through its setter after construction
    ''' drops the settings made in New.
    ''' </summary>
    Private M_ID As New ClsColumn
    ''' <summary>
    ''' Thirty-one columns are declared, from M_ID to M_CreatedDate. New configures them in this
    ''' same order. A new column therefore needs a field here, a property below and a With block in
    ''' New; without that block it keeps only what ClsColumn sets on its own.
    ''' </summary>
    Private M_NID As New ClsColumn
    Private M_OwnerFullName As New ClsColumn
    Private M_Description As New ClsColumn
    Private M_BI_Province As New ClsColumn
    Private M_BI_City As New ClsColumn
    Private M_MobileProject As New ClsColumn
    Private M_PhoneProject As New ClsColumn
    Private M_AddressProject As New ClsColumn
    Private M_ReqNoP1 As New ClsColumn
    Private M_ReqNoP2 As New ClsColumn
    ''' <summary>
    ''' ReqNo is a separate column next to ReqNoP1 and ReqNoP2. Nothing in this class builds it from
    ''' the two parts or checks them against each other, so keeping them consistent is left to the
    ''' code that fills the row.
    ''' </summary>
    Private M_ReqNo As New ClsColumn
    Private M_RefNo As New ClsColumn
    Private M_BI_ProjectReqType As New ClsColumn
    Private M_TotalMetraj As New ClsColumn
    Private M_PercentProject As New ClsColumn
    Private M_MainMetraj As New ClsColumn
    Private M_LevelJob As New ClsColumn
    Private M_BI_ProjectLicType As New ClsColumn
    Private M_LiceNo As New ClsColumn
    Private M_LiceDate As New ClsColumn
    Private M_MaxFloor As New ClsColumn
    Private M_RegPlak As New ClsColumn
    Private M_BI_Region As New ClsColumn
    Private M_YearWork As New ClsColumn
    Private M_BI_StructureType As New ClsColumn
    Private M_MW_GroupProjectType As New ClsColumn
    ''' <summary>
    ''' The last four fields describe audit columns. This class sets no values for them; it only
    ''' tags the two user columns numeric and the two date columns string.
    ''' </summary>
    Private M_Modifier As New ClsColumn
    Private M_ModifiedDate As New ClsColumn
    Private M_Creator As New ClsColumn
    Private M_CreatedDate As New ClsColumn

    ''' <summary>
    ''' Replacing ID after construction also loses the Visible True and ShowInGrid False pair.
    ''' SetSetting is Private and runs only from New, so nothing reapplies those settings to the new
    ''' object.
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
    ''' Each getter returns the stored ClsColumn object itself. A caller that changes a flag on it,
    ''' for example NID.Visible = False, changes this instance's column definition directly. The
    ''' With blocks in New depend on the same behaviour to configure the columns through these
    ''' getters.
    ''' </summary>
    Public Property NID() As ClsColumn
        Get
            Return M_NID
        End Get
        Set(ByVal value As ClsColumn)
            ' Assigning Nothing here is accepted. Later reads of NID then return Nothing, and any
            ' access such as NID.Visible fails with a NullReferenceException.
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
    ''' <summary>
    ''' The BI_ and MW_ properties all hold numeric codes, but only the ones flagged IsForignKey in
    ''' New count as foreign keys. The prefix alone does not decide the flag, as BI_Province and
    ''' BI_City show.
    ''' </summary>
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
    Public Property ReqNoP1() As ClsColumn
        Get
            Return M_ReqNoP1
        End Get
        Set(ByVal value As ClsColumn)
            M_ReqNoP1 = value
        End Set
    End Property
    Public Property ReqNoP2() As ClsColumn
        Get
            Return M_ReqNoP2
        End Get
        Set(ByVal value As ClsColumn)
            M_ReqNoP2 = value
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
    ''' <summary>
    ''' TotalMetraj, PercentProject and MainMetraj only get a numeric tag in New. No bound is
    ''' applied at this level, so this class rejects neither a PercentProject of 150 or -5 nor a
    ''' MainMetraj larger than TotalMetraj.
    ''' </summary>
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
    Public Property MaxFloor() As ClsColumn
        Get
            Return M_MaxFloor
        End Get
        Set(ByVal value As ClsColumn)
            M_MaxFloor = value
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
    Public Property BI_StructureType() As ClsColumn
        Get
            Return M_BI_StructureType
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_StructureType = value
        End Set
    End Property
    Public Property MW_GroupProjectType() As ClsColumn
        Get
            Return M_MW_GroupProjectType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_GroupProjectType = value
        End Set
    End Property
    ''' <summary>
    ''' The four audit properties follow the same get/set pattern as the rest; only their captions,
    ''' set in New, differ in kind.
    ''' </summary>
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

    ''' <summary>
    ''' Fills in every column in declaration order and only then calls SetSetting, whose ID settings
    ''' override the ones made here.
    ''' </summary>
    Public Sub New()
        ' ID is hidden here, but SetSetting turns Visible back on. ID ends with Visible True and
        ' ShowInGrid False.
        With ID
            ' ID is the only column whose caption is just its name and whose visibility is changed
            ' twice during construction. Its DefineType of numeric and IsForignKey of False are
            ' not touched again afterwards.
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With NID
            ' NID is tagged "string", while ID is "numeric". Code that branches on DefineType
            ' therefore handles NID as text even when its values are all digits.
            .ColEngName = "NID"
            .ColFrsName = "NID"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With OwnerFullName
            .ColEngName = "OwnerFullName"
            .ColFrsName = "OwnerFullName"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Description is the only column in this class that sets ShowInGrid explicitly. All other
        ' columns keep whatever ClsColumn has by default.
        With Description
            .ColEngName = "Description"
            ' Most captions in this class repeat the English column name. Only Description and the
            ' four audit columns at the end have Persian captions.
            .ColFrsName = "عنوان"
            ' After New, ID and Description are the only two columns with a ShowInGrid value set
            ' by this class: True for Description here, and False for ID in SetSetting.
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Province and City are numeric codes, but they are visible and not flagged as foreign
        ' keys, unlike the other BI_ columns below.
        With BI_Province
            .ColEngName = "BI_Province"
            .ColFrsName = "BI_Province"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With BI_City
            .ColEngName = "BI_City"
            .ColFrsName = "BI_City"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Phone, request, reference, licence and plate identifiers are all tagged string here.
        ' Counts and measures such as MaxFloor, TotalMetraj and YearWork are tagged numeric.
        With MobileProject
            .ColEngName = "MobileProject"
            .ColFrsName = "MobileProject"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With PhoneProject
            .ColEngName = "PhoneProject"
            .ColFrsName = "PhoneProject"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With AddressProject
            .ColEngName = "AddressProject"
            .ColFrsName = "AddressProject"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' ReqNoP1, ReqNoP2 and ReqNo are three independent string columns. Each is visible and
        ' none is flagged as a foreign key.
        With ReqNoP1
            .ColEngName = "ReqNoP1"
            .ColFrsName = "ReqNoP1"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With ReqNoP2
            .ColEngName = "ReqNoP2"
            .ColFrsName = "ReqNoP2"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With ReqNo
            .ColEngName = "ReqNo"
            .ColFrsName = "ReqNo"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With RefNo
            .ColEngName = "RefNo"
            .ColFrsName = "RefNo"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' All five foreign-key columns in this class (BI_ProjectReqType, BI_ProjectLicType,
        ' BI_Region, BI_StructureType, MW_GroupProjectType) are set Visible False.
        With BI_ProjectReqType
            ' In total, fifteen of the thirty-one columns are tagged numeric and sixteen string.
            ' BI_ProjectReqType is the first numeric code column that is both hidden and a foreign
            ' key.
            .ColEngName = "BI_ProjectReqType"
            .ColFrsName = "BI_ProjectReqType"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With TotalMetraj
            .ColEngName = "TotalMetraj"
            .ColFrsName = "TotalMetraj"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With PercentProject
            .ColEngName = "PercentProject"
            .ColFrsName = "PercentProject"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With MainMetraj
            .ColEngName = "MainMetraj"
            .ColFrsName = "MainMetraj"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' LevelJob is the only string column in the run from TotalMetraj to MaxFloor. Every other
        ' column in that run is numeric apart from LiceNo and LiceDate.
        With LevelJob
            .ColEngName = "LevelJob"
            .ColFrsName = "LevelJob"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' BI_ProjectLicType has the same settings as BI_ProjectReqType: hidden, numeric and a
        ' foreign key. The two differ only in name and caption.
        With BI_ProjectLicType
            .ColEngName = "BI_ProjectLicType"
            .ColFrsName = "BI_ProjectLicType"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With LiceNo
            .ColEngName = "LiceNo"
            .ColFrsName = "LiceNo"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' LiceDate is typed string, as are ModifiedDate and CreatedDate. Dates therefore travel as
        ' text, and no date conversion or range check happens at this level.
        With LiceDate
            .ColEngName = "LiceDate"
            .ColFrsName = "LiceDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' MaxFloor and YearWork are tagged numeric, while LiceDate just above is a string. A bare
        ' year thus travels as a number, but a full date travels as text.
        With MaxFloor
            .ColEngName = "MaxFloor"
            .ColFrsName = "MaxFloor"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' RegPlak is a visible string column with no foreign-key flag, like the other free-text
        ' identifiers in this class.
        With RegPlak
            .ColEngName = "RegPlak"
            .ColFrsName = "RegPlak"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' BI_Region is hidden and flagged as a foreign key, while BI_Province and BI_City stay
        ' visible and unflagged. Moving a column from one group to the other means changing both
        ' Visible and IsForignKey, because each flag is set separately.
        With BI_Region
            .ColEngName = "BI_Region"
            .ColFrsName = "BI_Region"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With YearWork
            .ColEngName = "YearWork"
            .ColFrsName = "YearWork"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With BI_StructureType
            .ColEngName = "BI_StructureType"
            .ColFrsName = "BI_StructureType"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' MW_GroupProjectType is the only foreign key without a BI_ prefix. It still gets the same
        ' hidden, numeric, foreign-key settings as the BI_ ones.
        With MW_GroupProjectType
            .ColEngName = "MW_GroupProjectType"
            .ColFrsName = "MW_GroupProjectType"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Modifier and Creator are numeric user references. Here they are not flagged as foreign
        ' keys, whereas ProjectNIDReport flags Creator as one.
        With Modifier
            ' Modifier and Creator share every setting except name and caption: visible, numeric,
            ' no foreign-key flag.
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' ModifiedDate and CreatedDate mirror each other: visible, string-typed and not foreign
        ' keys. Only their names and captions tell them apart.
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
            .IsForignKey = False
        End With
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Must stay the last statement. It reapplies the ID settings after the With blocks; if it
        ' ran earlier, the ID block would leave ID hidden.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Keeps ID in the column set (Visible True) but out of the grid (ShowInGrid False), whatever
    ''' the constructor set before.
    ''' </summary>
    Private Sub SetSetting()
        ' Worked through: the ID block in New leaves Visible False and sets no ShowInGrid. These
        ' two lines then give Visible True and ShowInGrid False. After construction, the only
        ' hidden columns are the five foreign keys, so 26 of the 31 columns are visible.
        ID.ShowInGrid = False 'حتما غیرفعال باشد
        ' SetSetting is Private and called only from New, so these values are applied once per
        ' instance. A caller who later changes ID.Visible or ID.ShowInGrid is not overridden.
        ID.Visible = True 'حتما فعال باشد
    End Sub
End Class
