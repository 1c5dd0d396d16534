''' <summary>
''' Holds one OwnerPlanRequest row in memory. TbName gives the qualified table name, and every other
''' property wraps a private field with no logic in the getter or setter. Field types follow the SQL
''' types in the column notes: numeric(18, 0) becomes Decimal, smallint Int16, int Int32, float
''' Double, and nvarchar or nchar String. Many columns are marked Checked (nullable) yet map to
''' value types, so code moving rows in and out has to settle how NULL and 0 are told apart.
''' </summary>
Public Class OwnerPlanRequestEntity

    ''' <summary>
    ''' The public setter lets a caller retarget the same shape at another table name; the default
    ''' is schema-qualified with dbo.
    ''' </summary>
    Private M_TbName As String = "dbo.OwnerPlanRequest"
    Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal Value As String)
            M_TbName = Value
        End Set
    End Property

    'ID                        numeric(18, 0)   Unchecked
    'OwnerRegisterInfo         numeric(18, 0)   Unchecked
    'ProjectNID                numeric(18, 0)   Unchecked
    'NID                       nvarchar(10)     Unchecked
    'PreNID                    nvarchar(50)     Checked
    'StructureType             nvarchar(50)     Unchecked
    'RequestDate               nvarchar(50)     Unchecked
    'RequestTime               nvarchar(50)     Unchecked
    'GasRequestCoreDateTime    nvarchar(50)     Checked
    'MW_PlanOwnerProjectType   smallint         Checked
    'OwnerCount                smallint         Checked
    'RegMainPlak               nvarchar(50)     Checked
    'RegSubPlak                nvarchar(50)     Checked
    'Plak                      nvarchar(50)     Checked
    'OrganNO                   nchar(10)        Checked
    'CountOfUnitExtra          int              Checked
    'ParkingFloorCount         int              Checked
    'StoreCount                int              Checked
    'RefNO                     nvarchar(50)     Checked
    'BI_City                   int              Checked
    'SMetraj                   float            Checked
    'PhoneProject              nvarchar(50)     Checked
    'AddressProject            nvarchar(50)     Checked
    'MainMetraj                float            Checked
    'CountFloor                int              Checked
    'UnitCount                 int              Checked
    'MobileProjectSecond       nvarchar(50)     Checked
    'Modifier                  int              Checked
    'ModifiedDate              nvarchar(50)     Checked
    'Creator                   int              Checked
    'CreatedDate               nvarchar(50)     Checked
    'MW_ProjectOwnerType       smallint         Checked
    'PostalCode                nvarchar(50)     Checked

    Private M_ID As Decimal
    ''' <summary>
    ''' Decimal matches what ADO.NET returns for numeric(18, 0), as do OwnerRegisterInfo and
    ''' ProjectNID below.
    ''' </summary>
    Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal Value As Decimal)
            M_ID = Value
        End Set
    End Property

    Private M_OwnerRegisterInfo As Decimal
    Property OwnerRegisterInfo() As Decimal
        Get
            Return M_OwnerRegisterInfo
        End Get
        Set(ByVal Value As Decimal)
            M_OwnerRegisterInfo = Value
        End Set
    End Property

    Private M_ProjectNID As Decimal
    Property ProjectNID() As Decimal
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal Value As Decimal)
            M_ProjectNID = Value
        End Set
    End Property

    Private M_NID As String
    ''' <summary>
    ''' The notes declare this column nvarchar(10), but String enforces no length. A value over 10
    ''' characters is only caught, if at all, when it is written to the database.
    ''' </summary>
    Property NID() As String
        Get
            Return M_NID
        End Get
        Set(ByVal Value As String)
            M_NID = Value
        End Set
    End Property

    Private M_PreNID As String
    ''' <summary>
    ''' This column is nullable in the notes and held as a String, so Nothing can stand for NULL
    ''' here, unlike in the value-type properties.
    ''' </summary>
    Property PreNID() As String
        Get
            Return M_PreNID
        End Get
        Set(ByVal Value As String)
            M_PreNID = Value
        End Set
    End Property

    Private M_StructureType As String
    Property StructureType() As String
        Get
            Return M_StructureType
        End Get
        Set(ByVal Value As String)
            M_StructureType = Value
        End Set
    End Property


    ''' <summary>
    ''' Date and time are two separate strings here, while GasRequestCoreDateTime keeps both in one.
    ''' None of them is parsed, so their format is whatever the caller stores.
    ''' </summary>
    Private M_RequestDate As String
    Property RequestDate() As String
        Get
            Return M_RequestDate
        End Get
        Set(ByVal Value As String)
            M_RequestDate = Value
        End Set
    End Property

    Private M_RequestTime As String
    Property RequestTime() As String
        Get
            Return M_RequestTime
        End Get
        Set(ByVal Value As String)
            M_RequestTime = Value
        End Set
    End Property

    Private M_GasRequestCoreDateTime As String
    Property GasRequestCoreDateTime() As String
        Get
            Return M_GasRequestCoreDateTime
        End Get
        Set(ByVal Value As String)
            M_GasRequestCoreDateTime = Value
        End Set
    End Property

    ''' <summary>
    ''' Int16 mirrors smallint, whose range is -32768 to 32767. Converting a larger value into this
    ''' property overflows.
    ''' </summary>
    Private M_MW_PlanOwnerProjectType As Int16
    Property MW_PlanOwnerProjectType() As Int16
        Get
            Return M_MW_PlanOwnerProjectType
        End Get
        Set(ByVal Value As Int16)
            M_MW_PlanOwnerProjectType = Value
        End Set
    End Property

    ''' <summary>
    ''' A nullable smallint held in an Int16: an unset instance reads 0, so zero owners and "not
    ''' filled in" look the same.
    ''' </summary>
    Private M_OwnerCount As Int16
    Property OwnerCount() As Int16
        Get
            Return M_OwnerCount
        End Get
        Set(ByVal Value As Int16)
            M_OwnerCount = Value
        End Set
    End Property

    ''' <summary>
    ''' RegMainPlak, RegSubPlak and Plak are nvarchar(50) strings, so any leading zeros or
    ''' separators they contain survive unchanged.
    ''' </summary>
    Private M_RegMainPlak As String
    Property RegMainPlak() As String
        Get
            Return M_RegMainPlak
        End Get
        Set(ByVal Value As String)
            M_RegMainPlak = Value
        End Set
    End Property


    Private M_RegSubPlak As String
    Property RegSubPlak() As String
        Get
            Return M_RegSubPlak
        End Get
        Set(ByVal Value As String)
            M_RegSubPlak = Value
        End Set
    End Property

    Private M_Plak As String
    Property Plak() As String
        Get
            Return M_Plak
        End Get
        Set(ByVal Value As String)
            M_Plak = Value
        End Set
    End Property


    ''' <summary>
    ''' nchar(10) is fixed width, so values read back from SQL Server are padded with trailing
    ''' spaces to 10 characters. Compare them after trimming.
    ''' </summary>
    Private M_OrganNO As String
    Property OrganNO() As String
        Get
            Return M_OrganNO
        End Get
        Set(ByVal Value As String)
            M_OrganNO = Value
        End Set
    End Property

    ''' <summary>
    ''' CountOfUnitExtra, ParkingFloorCount and StoreCount are nullable int columns held as Int32.
    ''' Each reads 0 until set, and nothing here distinguishes a real zero.
    ''' </summary>
    Private M_CountOfUnitExtra As Int32
    Property CountOfUnitExtra() As Int32
        Get
            Return M_CountOfUnitExtra
        End Get
        Set(ByVal Value As Int32)
            M_CountOfUnitExtra = Value
        End Set
    End Property

    Private M_ParkingFloorCount As Int32
    Property ParkingFloorCount() As Int32
        Get
            Return M_ParkingFloorCount
        End Get
        Set(ByVal Value As Int32)
            M_ParkingFloorCount = Value
        End Set
    End Property

    Private M_StoreCount As Int32
    Property StoreCount() As Int32
        Get
            Return M_StoreCount
        End Get
        Set(ByVal Value As Int32)
            M_StoreCount = Value
        End Set
    End Property

    Private M_RefNO As String
    Property RefNO() As String
        Get
            Return M_RefNO
        End Get
        Set(ByVal Value As String)
            M_RefNO = Value
        End Set
    End Property


    ''' <summary>
    ''' BI_City is stored as a bare Int32 with no lookup or range check in this class.
    ''' </summary>
    Private M_BI_City As Int32
    Property BI_City() As Int32
        Get
            Return M_BI_City
        End Get
        Set(ByVal Value As Int32)
            M_BI_City = Value
        End Set
    End Property

    ''' <summary>
    ''' SMetraj and MainMetraj are float columns held as Double, so a value such as 0.1 is a binary
    ''' approximation. Compare them with a tolerance rather than with =.
    ''' </summary>
    Private M_SMetraj As Double
    Property SMetraj() As Double
        Get
            Return M_SMetraj
        End Get
        Set(ByVal Value As Double)
            M_SMetraj = Value
        End Set
    End Property


    ''' <summary>
    ''' PhoneProject and MobileProjectSecond stay strings, so leading zeros and symbols such as +
    ''' are kept as typed.
    ''' </summary>
    Private M_PhoneProject As String
    Property PhoneProject() As String
        Get
            Return M_PhoneProject
        End Get
        Set(ByVal Value As String)
            M_PhoneProject = Value
        End Set
    End Property


    ''' <summary>
    ''' The notes declare AddressProject as nvarchar(50). A longer string fits in this property but
    ''' would not fit the column.
    ''' </summary>
    Private M_AddressProject As String
    Property AddressProject() As String
        Get
            Return M_AddressProject
        End Get
        Set(ByVal Value As String)
            M_AddressProject = Value
        End Set
    End Property

    Private M_MainMetraj As Double
    Property MainMetraj() As Double
        Get
            Return M_MainMetraj
        End Get
        Set(ByVal Value As Double)
            M_MainMetraj = Value
        End Set
    End Property

    ''' <summary>
    ''' CountFloor and UnitCount are independent Int32 values; nothing here checks them against each
    ''' other or against ParkingFloorCount.
    ''' </summary>
    Private M_CountFloor As Int32
    Property CountFloor() As Int32
        Get
            Return M_CountFloor
        End Get
        Set(ByVal Value As Int32)
            M_CountFloor = Value
        End Set
    End Property


    Private M_UnitCount As Int32
    Property UnitCount() As Int32
        Get
            Return M_UnitCount
        End Get
        Set(ByVal Value As Int32)
            M_UnitCount = Value
        End Set
    End Property

    Private M_MobileProjectSecond As String
    Property MobileProjectSecond() As String
        Get
            Return M_MobileProjectSecond
        End Get
        Set(ByVal Value As String)
            M_MobileProjectSecond = Value
        End Set
    End Property

    ''' <summary>
    ''' Modifier and Creator follow the notes' int type as Int32. Their companions ModifiedDate and
    ''' CreatedDate are plain strings with no format enforced.
    ''' </summary>
    Private M_Modifier As Int32
    Property Modifier() As Int32
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As Int32)
            M_Modifier = Value
        End Set
    End Property


    Private M_ModifiedDate As String
    Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As String)
            M_ModifiedDate = Value
        End Set
    End Property

    Private M_Creator As Int32
    Property Creator() As Int32
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As Int32)
            M_Creator = Value
        End Set
    End Property


    Private M_CreatedDate As String
    Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As String)
            M_CreatedDate = Value
        End Set
    End Property

    ''' <summary>
    ''' MW_ProjectOwnerType and MW_PlanOwnerProjectType are both smallint codes in Int16 fields, and
    ''' the class does not limit which codes are allowed.
    ''' </summary>
    Private M_MW_ProjectOwnerType As Int16
    Property MW_ProjectOwnerType() As Int16
        Get
            Return M_MW_ProjectOwnerType
        End Get
        Set(ByVal Value As Int16)
            M_MW_ProjectOwnerType = Value
        End Set
    End Property

    ''' <summary>
    ''' PostalCode is text, so leading zeros survive; no format or length check is made here.
    ''' </summary>
    Private M_PostalCode As String
    Property PostalCode() As String
        Get
            Return M_PostalCode
        End Get
        Set(ByVal Value As String)
            M_PostalCode = Value
        End Set
    End Property

End Class
