''' <summary>
''' Describes one gas-request record in two matching shapes. GasRequestTwoPoundEntity carries the
''' row's values as typed fields, plus a table name that defaults to dbo.GasRequestTwoPound.
''' GasRequestTwoPound derives from BaseDataInfo and holds one ClsColumn under each of the same
''' property names. Its constructor gives every column an English name, a display label, a
''' visibility flag, a type tag of "numeric" or "string" and a foreign-key flag, and gives some
''' columns a grid flag; it then calls SetSetting, which overrides the ID column. The two classes
''' share no state and line up only through identical property names, and neither validates or
''' converts any value.
''' </summary>
Public Class GasRequestTwoPoundEntity

	''' <summary>
	''' Starts as the schema-qualified name dbo.GasRequestTwoPound from the field initializer below.
	''' The setter lets one instance carry a different table name, and nothing here checks the new
	''' value.
	''' </summary>
	Public Property TbName() As String
	    Get
	        Return M_TbName
	    End Get
	    Set(value As String)
	        M_TbName = Value
	    End Set
	End Property
	Private M_TbName As String = "dbo.GasRequestTwoPound"

	''' <summary>
	''' Decimal, which matches the descriptor's "numeric" tag for ID. It stays 0 until assigned,
	''' because no constructor sets it.
	''' </summary>
	Public Property ID() As Decimal
		Get
			Return M_ID
		End Get
		Set(value As Decimal)
			M_ID = value
		End Set
	End Property
	Private M_ID As Decimal
	Public Property FirstName() As String
		Get
			Return M_FirstName
		End Get
		Set(value As String)
			M_FirstName = value
		End Set
	End Property
	Private M_FirstName As String
	Public Property LastName() As String
		Get
			Return M_LastName
		End Get
		Set(value As String)
			M_LastName = value
		End Set
	End Property
	Private M_LastName As String
	Public Property NationalCode() As String
		Get
			Return M_NationalCode
		End Get
		Set(value As String)
			M_NationalCode = value
		End Set
	End Property
	Private M_NationalCode As String
	''' <summary>
	''' Held as a String, like every date field in this class, so no parsing or format check happens
	''' here. The text is kept exactly as given and is Nothing until set.
	''' </summary>
	Public Property BirthDate() As String
		Get
			Return M_BirthDate
		End Get
		Set(value As String)
			M_BirthDate = value
		End Set
	End Property
	Private M_BirthDate As String
	Public Property AddressProject() As String
		Get
			Return M_AddressProject
		End Get
		Set(value As String)
			M_AddressProject = value
		End Set
	End Property
	Private M_AddressProject As String
	''' <summary>
	''' Despite the ID suffix this is a String, and its descriptor column is tagged "string", so
	''' whatever text is assigned is kept as-is rather than converted to a number.
	''' </summary>
	Public Property StructureTypeID() As String
		Get
			Return M_StructureTypeID
		End Get
		Set(value As String)
			M_StructureTypeID = value
		End Set
	End Property
	Private M_StructureTypeID As String
	Public Property StructureTypeDescription() As String
		Get
			Return M_StructureTypeDescription
		End Get
		Set(value As String)
			M_StructureTypeDescription = value
		End Set
	End Property
	Private M_StructureTypeDescription As String
	''' <summary>
	''' Double rather than Decimal, so fractional values are allowed but are stored as binary
	''' floating point. The descriptor tags it "numeric" and shows it in the grid.
	''' </summary>
	Public Property MainMetraj() As Double
		Get
			Return M_MainMetraj
		End Get
		Set(value As Double)
			M_MainMetraj = value
		End Set
	End Property
	Private M_MainMetraj As Double
	Public Property ContractNO() As String
		Get
			Return M_ContractNO
		End Get
		Set(value As String)
			M_ContractNO = value
		End Set
	End Property
	Private M_ContractNO As String
	''' <summary>
	''' An Integer whose descriptor column stays hidden (Visible False) and never gets a grid flag.
	''' Values outside the Integer range of about ±2.1 billion throw OverflowException when
	''' converted into it.
	''' </summary>
	Public Property ReqValue() As Integer
		Get
			Return M_ReqValue
		End Get
		Set(value As Integer)
			M_ReqValue = value
		End Set
	End Property
	Private M_ReqValue As Integer
	''' <summary>
	''' A Short, so only -32768 to 32767 fit, and assigning a larger Integer through an implicit or
	''' CShort conversion throws OverflowException. The same range limit applies to every Short
	''' field below.
	''' </summary>
	Public Property MW_ModuleCapaCityTwoPound() As Short
		Get
			Return M_MW_ModuleCapaCityTwoPound
		End Get
		Set(value As Short)
			M_MW_ModuleCapaCityTwoPound = value
		End Set
	End Property
	Private M_MW_ModuleCapaCityTwoPound As Short
	Public Property BI_GasModuleTypeForTwoPound() As Short
		Get
			Return M_BI_GasModuleTypeForTwoPound
		End Get
		Set(value As Short)
			M_BI_GasModuleTypeForTwoPound = value
		End Set
	End Property
	Private M_BI_GasModuleTypeForTwoPound As Short
	Public Property UnitCount() As Short
		Get
			Return M_UnitCount
		End Get
		Set(value As Short)
			M_UnitCount = value
		End Set
	End Property
	Private M_UnitCount As Short
	''' <summary>
	''' Decimal, the same type as ID. The descriptor flags this as one of its five foreign-key
	''' columns.
	''' </summary>
	Public Property MemberCoreAgent() As Decimal
		Get
			Return M_MemberCoreAgent
		End Get
		Set(value As Decimal)
			M_MemberCoreAgent = value
		End Set
	End Property
	Private M_MemberCoreAgent As Decimal
	Public Property ReqComment() As String
		Get
			Return M_ReqComment
		End Get
		Set(value As String)
			M_ReqComment = value
		End Set
	End Property
	Private M_ReqComment As String
	''' <summary>
	''' Modifier and Creator are Integers, while their dates (ModifiedDate and CreatedDate) are
	''' Strings. Nothing in this class fills either pair, so a caller has to assign them.
	''' </summary>
	Public Property Modifier() As Integer
		Get
			Return M_Modifier
		End Get
		Set(value As Integer)
			M_Modifier = value
		End Set
	End Property
	Private M_Modifier As Integer
	Public Property ModifiedDate() As String
		Get
			Return M_ModifiedDate
		End Get
		Set(value As String)
			M_ModifiedDate = value
		End Set
	End Property
	Private M_ModifiedDate As String
	Public Property Creator() As Integer
		Get
			Return M_Creator
		End Get
		Set(value As Integer)
			M_Creator = value
		End Set
	End Property
	Private M_Creator As Integer
	Public Property CreatedDate() As String
		Get
			Return M_CreatedDate
		End Get
		Set(value As String)
			M_CreatedDate = value
		End Set
	End Property
	Private M_CreatedDate As String
	Public Property RequestDateTime() As String
		Get
			Return M_RequestDateTime
		End Get
		Set(value As String)
			M_RequestDateTime = value
		End Set
	End Property
	Private M_RequestDateTime As String
	Public Property BI_GasRegion() As Short
		Get
			Return M_BI_GasRegion
		End Get
		Set(value As Short)
			M_BI_GasRegion = value
		End Set
	End Property
	Private M_BI_GasRegion As Short
	Public Property BI_GasRegionDetail() As Short
		Get
			Return M_BI_GasRegionDetail
		End Get
		Set(value As Short)
			M_BI_GasRegionDetail = value
		End Set
	End Property
	Private M_BI_GasRegionDetail As Short
	''' <summary>
	''' An Integer, unlike the Short BI_GasRegion and BI_GasRegionDetail beside it, so values above
	''' 32767 still fit here.
	''' </summary>
	Public Property BI_City() As Integer
		Get
			Return M_BI_City
		End Get
		Set(value As Integer)
			M_BI_City = value
		End Set
	End Property
	Private M_BI_City As Integer
	Public Property Mobile() As String
		Get
			Return M_Mobile
		End Get
		Set(value As String)
			M_Mobile = value
		End Set
	End Property
	Private M_Mobile As String
	Public Property PhoneProject() As String
		Get
			Return M_PhoneProject
		End Get
		Set(value As String)
			M_PhoneProject = value
		End Set
	End Property
	Private M_PhoneProject As String
	Public Property IntroFileUrl() As String
		Get
			Return M_IntroFileUrl
		End Get
		Set(value As String)
			M_IntroFileUrl = value
		End Set
	End Property
	Private M_IntroFileUrl As String
	Public Property StatuseDescription() As String
		Get
			Return M_StatuseDescription
		End Get
		Set(value As String)
			M_StatuseDescription = value
		End Set
	End Property
	Private M_StatuseDescription As String
End Class
''' <summary>
''' Column descriptor for the same record, with one ClsColumn per entity field under the identical
''' name. All metadata is set in the constructor below.
''' </summary>
Public Class GasRequestTwoPound
	Inherits BaseDataInfo
	Public Property ID() As ClsColumn
		Get
			Return M_ID
		End Get
		Set(value As ClsColumn)
			M_ID = value
		End Set
	End Property
	''' <summary>
	''' Each backing field is created inline with New ClsColumn, so the constructor's With blocks
	''' always find an object. If Nothing is later assigned through a setter, any member access on
	''' that column throws NullReferenceException.
	''' </summary>
	Private M_ID As New ClsColumn
	Public Property FirstName() As ClsColumn
		Get
			Return M_FirstName
		End Get
		Set(value As ClsColumn)
			M_FirstName = value
		End Set
	End Property
	Private M_FirstName As New ClsColumn
	Public Property LastName() As ClsColumn
		Get
			Return M_LastName
		End Get
		Set(value As ClsColumn)
			M_LastName = value
		End Set
	End Property
	Private M_LastName As New ClsColumn
	Public Property NationalCode() As ClsColumn
		Get
			Return M_NationalCode
		End Get
		Set(value As ClsColumn)
			M_NationalCode = value
		End Set
	End Property
	Private M_NationalCode As New ClsColumn
	Public Property BirthDate() As ClsColumn
		Get
			Return M_BirthDate
		End Get
		Set(value As ClsColumn)
			M_BirthDate = value
		End Set
	End Property
	Private M_BirthDate As New ClsColumn
	Public Property AddressProject() As ClsColumn
		Get
			Return M_AddressProject
		End Get
		Set(value As ClsColumn)
			M_AddressProject = value
		End Set
	End Property
	Private M_AddressProject As New ClsColumn
	Public Property StructureTypeID() As ClsColumn
		Get
			Return M_StructureTypeID
		End Get
		Set(value As ClsColumn)
			M_StructureTypeID = value
		End Set
	End Property
	Private M_StructureTypeID As New ClsColumn
	Public Property StructureTypeDescription() As ClsColumn
		Get
			Return M_StructureTypeDescription
		End Get
		Set(value As ClsColumn)
			M_StructureTypeDescription = value
		End Set
	End Property
	Private M_StructureTypeDescription As New ClsColumn
	Public Property MainMetraj() As ClsColumn
		Get
			Return M_MainMetraj
		End Get
		Set(value As ClsColumn)
			M_MainMetraj = value
		End Set
	End Property
	Private M_MainMetraj As New ClsColumn
	Public Property ContractNO() As ClsColumn
		Get
			Return M_ContractNO
		End Get
		Set(value As ClsColumn)
			M_ContractNO = value
		End Set
	End Property
	Private M_ContractNO As New ClsColumn
	Public Property ReqValue() As ClsColumn
		Get
			Return M_ReqValue
		End Get
		Set(value As ClsColumn)
			M_ReqValue = value
		End Set
	End Property
	Private M_ReqValue As New ClsColumn
	Public Property MW_ModuleCapaCityTwoPound() As ClsColumn
		Get
			Return M_MW_ModuleCapaCityTwoPound
		End Get
		Set(value As ClsColumn)
			M_MW_ModuleCapaCityTwoPound = value
		End Set
	End Property
	Private M_MW_ModuleCapaCityTwoPound As New ClsColumn
	Public Property BI_GasModuleTypeForTwoPound() As ClsColumn
		Get
			Return M_BI_GasModuleTypeForTwoPound
		End Get
		Set(value As ClsColumn)
			M_BI_GasModuleTypeForTwoPound = value
		End Set
	End Property
	Private M_BI_GasModuleTypeForTwoPound As New ClsColumn
	Public Property UnitCount() As ClsColumn
		Get
			Return M_UnitCount
		End Get
		Set(value As ClsColumn)
			M_UnitCount = value
		End Set
	End Property
	Private M_UnitCount As New ClsColumn
	Public Property MemberCoreAgent() As ClsColumn
		Get
			Return M_MemberCoreAgent
		End Get
		Set(value As ClsColumn)
			M_MemberCoreAgent = value
		End Set
	End Property
	Private M_MemberCoreAgent As New ClsColumn
	Public Property ReqComment() As ClsColumn
		Get
			Return M_ReqComment
		End Get
		Set(value As ClsColumn)
			M_ReqComment = value
		End Set
	End Property
	Private M_ReqComment As New ClsColumn
	Public Property Modifier() As ClsColumn
		Get
			Return M_Modifier
		End Get
		Set(value As ClsColumn)
			M_Modifier = value
		End Set
	End Property
	Private M_Modifier As New ClsColumn
	Public Property ModifiedDate() As ClsColumn
		Get
			Return M_ModifiedDate
		End Get
		Set(value As ClsColumn)
			M_ModifiedDate = value
		End Set
	End Property
	Private M_ModifiedDate As New ClsColumn
	Public Property Creator() As ClsColumn
		Get
			Return M_Creator
		End Get
		Set(value As ClsColumn)
			M_Creator = value
		End Set
	End Property
	Private M_Creator As New ClsColumn
	Public Property CreatedDate() As ClsColumn
		Get
			Return M_CreatedDate
		End Get
		Set(value As ClsColumn)
			M_CreatedDate = value
		End Set
	End Property
	Private M_CreatedDate As New ClsColumn
	Public Property RequestDateTime() As ClsColumn
		Get
			Return M_RequestDateTime
		End Get
		Set(value As ClsColumn)
			M_RequestDateTime = value
		End Set
	End Property
	Private M_RequestDateTime As New ClsColumn
	Public Property BI_GasRegion() As ClsColumn
		Get
			Return M_BI_GasRegion
		End Get
		Set(value As ClsColumn)
			M_BI_GasRegion = value
		End Set
	End Property
	Private M_BI_GasRegion As New ClsColumn
	Public Property BI_GasRegionDetail() As ClsColumn
		Get
			Return M_BI_GasRegionDetail
		End Get
		Set(value As ClsColumn)
			M_BI_GasRegionDetail = value
		End Set
	End Property
	Private M_BI_GasRegionDetail As New ClsColumn
	Public Property BI_City() As ClsColumn
		Get
			Return M_BI_City
		End Get
		Set(value As ClsColumn)
			M_BI_City = value
		End Set
	End Property
	Private M_BI_City As New ClsColumn
	Public Property Mobile() As ClsColumn
		Get
			Return M_Mobile
		End Get
		Set(value As ClsColumn)
			M_Mobile = value
		End Set
	End Property
	Private M_Mobile As New ClsColumn
	Public Property PhoneProject() As ClsColumn
		Get
			Return M_PhoneProject
		End Get
		Set(value As ClsColumn)
			M_PhoneProject = value
		End Set
	End Property
	Private M_PhoneProject As New ClsColumn
	Public Property IntroFileUrl() As ClsColumn
		Get
			Return M_IntroFileUrl
		End Get
		Set(value As ClsColumn)
			M_IntroFileUrl = value
		End Set
	End Property
	Private M_IntroFileUrl As New ClsColumn
	Public Property StatuseDescription() As ClsColumn
		Get
			Return M_StatuseDescription
		End Get
		Set(value As ClsColumn)
			M_StatuseDescription = value
		End Set
	End Property
	Private M_StatuseDescription As New ClsColumn
	''' <summary>
	''' Runs the With blocks first and SetSetting last. Because SetSetting assigns ID's Visible and
	''' ShowInGrid after the ID block, ID always ends with Visible True and ShowInGrid False,
	''' whatever that block sets.
	''' </summary>
	Public Sub New()


		' ColFrsName repeats the English name here, as it also does for StructureTypeID,
		' BI_GasModuleTypeForTwoPound, RequestDateTime and IntroFileUrl. The other columns get a
		' label in Persian script.
		With ID
			.ColEngName = "ID"
			.ColFrsName = "ID"
			.Visible = False
			.DefineType = "numeric"
			.IsForignKey = False
		End With
		' In every block ColEngName is exactly the property name, so renaming a property also
		' means updating this string, or the name and the string drift apart.
		With FirstName
			.ColEngName = "FirstName"
			.ColFrsName = "نام"
			.Visible = True
			.ShowInGrid = True
			.DefineType = "string"
			.IsForignKey = False
		End With
		With LastName
			.ColEngName = "LastName"
			.ColFrsName = "نام خانوادگی"
			.Visible = True
			.ShowInGrid = True
			.DefineType = "string"
			.IsForignKey = False
		End With
		With NationalCode
			.ColEngName = "NationalCode"
			.ColFrsName = "کدملـی"
			.Visible = True
			.ShowInGrid = True
			.DefineType = "string"
			.IsForignKey = False
		End With
		' No ShowInGrid is assigned here, so this column keeps ClsColumn's initial value. The same
		' holds for AddressProject, StructureTypeID, ReqValue, BI_GasModuleTypeForTwoPound,
		' Modifier, ModifiedDate, Creator, CreatedDate, RequestDateTime and IntroFileUrl.
		With BirthDate
			.ColEngName = "BirthDate"
			.ColFrsName = "تاریخ تولد"
			.Visible = True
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
		With StructureTypeID
			.ColEngName = "StructureTypeID"
			.ColFrsName = "StructureTypeID"
			.Visible = True
			.DefineType = "string"
			.IsForignKey = False
		End With
		With StructureTypeDescription
			.ColEngName = "StructureTypeDescription"
			.ColFrsName = "کاربری"
			.Visible = True
			.ShowInGrid = True
			.DefineType = "string"
			.IsForignKey = False
		End With
		' Tagged "numeric" although the entity stores it as a Double, while the Decimal ID gets
		' the same tag. The tag marks numbers versus text, not the numeric width.
		With MainMetraj
			.ColEngName = "MainMetraj"
			.ColFrsName = "متراژاصلی"
			.Visible = True
			.ShowInGrid = True
			.DefineType = "numeric"
			.IsForignKey = False
		End With
		With ContractNO
			.ColEngName = "ContractNO"
			.ColFrsName = "شماره قرارداد"
			.Visible = True
			.ShowInGrid = True
			.DefineType = "string"
			.IsForignKey = False
		End With
		' One of two columns that stay hidden after construction; the other is
		' BI_GasModuleTypeForTwoPound. ID also starts hidden, but SetSetting makes it visible.
		With ReqValue
			.ColEngName = "ReqValue"
			.ColFrsName = "مبلغ"
			.Visible = False
			.DefineType = "numeric"
			.IsForignKey = False
		End With
		' The first of five foreign-key columns; the others are MemberCoreAgent, BI_GasRegion,
		' BI_GasRegionDetail and BI_City. All five are also visible and shown in the grid.
		With MW_ModuleCapaCityTwoPound
			.ColEngName = "MW_ModuleCapaCityTwoPound"
			.ColFrsName = "نوع ظرفیت"
			.Visible = True
			.ShowInGrid = True
			.DefineType = "numeric"
			.IsForignKey = True
		End With
		' Although it carries the BI_ prefix, this column is neither a foreign key nor visible,
		' unlike BI_GasRegion, BI_GasRegionDetail and BI_City.
		With BI_GasModuleTypeForTwoPound
			.ColEngName = "BI_GasModuleTypeForTwoPound"
			.ColFrsName = "BI_GasModuleTypeForTwoPound"
			.Visible = False
			.DefineType = "numeric"
			.IsForignKey = False
		End With
		With UnitCount
			.ColEngName = "UnitCount"
			.ColFrsName = "واحد"
			.Visible = True
			.ShowInGrid = True
			.DefineType = "numeric"
			.IsForignKey = False
		End With
		With MemberCoreAgent
			.ColEngName = "MemberCoreAgent"
			.ColFrsName = "مجری"
			.Visible = True
			.ShowInGrid = True
			.DefineType = "numeric"
			.IsForignKey = True
		End With
		With ReqComment
			.ColEngName = "ReqComment"
			.ColFrsName = "توضیح مجری"
			.Visible = True
			.ShowInGrid = True
			.DefineType = "string"
			.IsForignKey = False
		End With
		' The four audit columns are visible but get no grid flag. Their type tags mirror the
		' entity: "numeric" for Modifier and Creator, "string" for the two dates.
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
		' Tagged "string" to match the entity's String field, like the other date columns.
		With RequestDateTime
			.ColEngName = "RequestDateTime"
			.ColFrsName = "RequestDateTime"
			.Visible = True
			.DefineType = "string"
			.IsForignKey = False
		End With
		With BI_GasRegion
			.ColEngName = "BI_GasRegion"
			.ColFrsName = "ناحیه گاز"
			.Visible = True
			.ShowInGrid = True
			.DefineType = "numeric"
			.IsForignKey = True
		End With
		With BI_GasRegionDetail
			.ColEngName = "BI_GasRegionDetail"
			.ColFrsName = "ناحیه وابسته"
			.Visible = True
			.ShowInGrid = True
			.DefineType = "numeric"
			.IsForignKey = True
		End With
		With BI_City
			.ColEngName = "BI_City"
			.ColFrsName = "شهر"
			.Visible = True
			.ShowInGrid = True
			.DefineType = "numeric"
			.IsForignKey = True
		End With
		With Mobile
			.ColEngName = "Mobile"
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
		With IntroFileUrl
			.ColEngName = "IntroFileUrl"
			.ColFrsName = "IntroFileUrl"
			.Visible = True
			.DefineType = "string"
			.IsForignKey = False
		End With
		With StatuseDescription
			.ColEngName = "StatuseDescription"
			.ColFrsName = "وضعیت"
			.Visible = True
			.ShowInGrid = True
			.DefineType = "string"
			.IsForignKey = False
		End With
		' This must stay the last statement, because placing it before the ID block would let that
		' block's Visible False win.
		SetSetting()
	End Sub
	''' <summary>
	''' Holds only the assignments that override the With blocks. At present it changes ID's two
	''' flags and nothing else.
	''' </summary>
	Private Sub SetSetting()
		ID.ShowInGrid = False
		ID.Visible = True

	End Sub
End Class
