''' <summary>
''' Holds table records in memory and describes their columns for display. Most tables get a pair of
''' classes. The "Entity" class holds the raw typed values of one row, plus a TbName string that
''' defaults to the table's "dbo."-qualified name. The class that inherits BaseDataInfo holds one
''' ClsColumn per field. Its constructor sets each column's English name, Persian label, Visible
''' flag, grid flag, DefineType text and foreign-key flag. Every constructor ends by calling its
''' private SetSetting, which hides ID from the grid but leaves it Visible. That call must stay last
''' so its ID settings win.
''' </summary>
Public Class ElectionSerialRangeEntity

    '------------------

    Private M_TbName As String = "dbo.ElectionSerialRange"
    ''' <summary>
    ''' Returns "dbo.ElectionSerialRange" until a caller assigns another name. The value lives in
    ''' this instance only, so changing it affects no other ElectionSerialRangeEntity.
    ''' </summary>
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    '------------------

    Private M_ID As Decimal
    ''' <summary>
    ''' ID is a Decimal. On a fresh instance it reads 0 until assigned, so a 0 here means "not yet
    ''' set" only by the caller's convention.
    ''' </summary>
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property

    '------------------

    Private M_UserAgent As Integer
    ''' <summary>
    ''' Holds an Integer id. The ElectionSerialRange metadata marks this column as a foreign key. No
    ''' lookup or existence check happens in this class.
    ''' </summary>
    Public Property UserAgent() As Integer
        Get
            Return M_UserAgent
        End Get
        Set(ByVal value As Integer)
            M_UserAgent = value
        End Set
    End Property
    '------------------

    Private M_BI_ElectionCourse As Integer
    ''' <summary>
    ''' Same pattern as UserAgent: a plain Integer that the metadata class flags as a foreign key.
    ''' </summary>
    Public Property BI_ElectionCourse() As Integer
        Get
            Return M_BI_ElectionCourse
        End Get
        Set(ByVal value As Integer)
            M_BI_ElectionCourse = value
        End Set
    End Property

    '------------------

    Private M_FromSerial As Integer
    ''' <summary>
    ''' FromSerial and ToSerial bound a range of serials. Nothing here checks that FromSerial is not
    ''' greater than ToSerial, so a pair such as 500 and 100 is stored exactly as given.
    ''' </summary>
    Public Property FromSerial() As Integer
        Get
            Return M_FromSerial
        End Get
        Set(ByVal value As Integer)
            M_FromSerial = value
        End Set
    End Property

    '------------------

    Private M_ToSerial As Integer
    ''' <summary>
    ''' Integer upper end of the range. Values up to Integer.MaxValue fit; anything beyond overflows
    ''' when assigned from a wider type.
    ''' </summary>
    Public Property ToSerial() As Integer
        Get
            Return M_ToSerial
        End Get
        Set(ByVal value As Integer)
            M_ToSerial = value
        End Set
    End Property

    '------------------

End Class

''' <summary>
''' Column metadata matching ElectionSerialRangeEntity's five value fields. Callers read the
''' ClsColumn properties to learn names, labels and display flags. They do not get row values from
''' here.
''' </summary>
Public Class ElectionSerialRange
    Inherits BaseDataInfo

    ''' <summary>
    ''' By the time this body runs, the field initializers have already created every ClsColumn, so
    ''' each With block edits an existing instance rather than a Nothing reference.
    ''' </summary>
    Public Sub New()

        ' ID starts with Visible False, but SetSetting at the end of the constructor flips it to
        ' True. The final state is Visible True with ShowInGrid False.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False

        End With


        ' UserAgent and BI_ElectionCourse are the two columns of this class flagged IsForignKey
        ' True. Both are numeric and shown in the grid.
        With Me.UserAgent
            .ColEngName = "UserAgent"
            .ColFrsName = "کاربر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True

        End With

        With Me.BI_ElectionCourse
            .ColEngName = "BI_ElectionCourse"
            .ColFrsName = "دوره انتخابات"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True

        End With

        ' FromSerial and ToSerial are plain numeric columns, shown both on the form and in the
        ' grid, and not foreign keys.
        With FromSerial
            .ColEngName = "FromSerial"
            .ColFrsName = "از شماره"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False

        End With

        With ToSerial
            .ColEngName = "ToSerial"
            .ColFrsName = "تا شماره"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False

        End With
        ' Must run after the With blocks. If it moved to the top, the later ID block would reset
        ' Visible to False and leave ShowInGrid untouched.
        Call SetSetting()
    End Sub

    ''' <summary>
    ''' Forces ID's final display state: kept out of the grid (ShowInGrid False) but Visible True,
    ''' overriding the Visible False set in the constructor.
    ''' </summary>
    Private Sub SetSetting()

        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

    '------------------

    Private M_ID As New ClsColumn
    ''' <summary>
    ''' The setter swaps in a whole ClsColumn. A replacement object carries none of the names,
    ''' labels or flags the constructor set unless the caller fills them in.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property

    '------------------

    Private M_UserAgent As New ClsColumn
    Public Property UserAgent() As ClsColumn
        Get
            Return M_UserAgent
        End Get
        Set(ByVal value As ClsColumn)
            M_UserAgent = value
        End Set
    End Property
    '------------------

    Private M_BI_ElectionCourse As New ClsColumn
    Public Property BI_ElectionCourse() As ClsColumn
        Get
            Return M_BI_ElectionCourse
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_ElectionCourse = value
        End Set
    End Property

    '------------------

    Private M_FromSerial As New ClsColumn
    Public Property FromSerial() As ClsColumn
        Get
            Return M_FromSerial
        End Get
        Set(ByVal value As ClsColumn)
            M_FromSerial = value
        End Set
    End Property

    '------------------


    Private M_ToSerial As New ClsColumn
    Public Property ToSerial() As ClsColumn
        Get
            Return M_ToSerial
        End Get
        Set(ByVal value As ClsColumn)
            M_ToSerial = value
        End Set
    End Property

    '------------------
End Class


''' <summary>
''' Value holder for one dbo.ElectricRequest row. Dates are kept as Strings and the class neither
''' parses nor checks their format.
''' </summary>
Public Class ElectricRequestEntity

    '------------------

    Private M_TbName As String = "dbo.ElectricRequest"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    '------------------

    Private M_ID As Decimal
    ''' <summary>
    ''' Decimal ID, 0 on a new instance until assigned.
    ''' </summary>
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property

    '------------------
    Private M_NID As String
    ''' <summary>
    ''' NID is held as a String. The metadata class ends up describing its column as "string" as
    ''' well.
    ''' </summary>
    Public Property NID() As String
        Get
            Return M_NID
        End Get
        Set(ByVal value As String)
            M_NID = value
        End Set
    End Property
    '---------------------------------------

    Private M_ActivityDate As String
    ''' <summary>
    ''' Stored as text exactly as supplied. Ordering or comparing these values works on characters,
    ''' not on calendar dates.
    ''' </summary>
    Public Property ActivityDate() As String
        Get
            Return M_ActivityDate
        End Get
        Set(ByVal value As String)
            M_ActivityDate = value
        End Set
    End Property
    '---------------------------------------

    Private M_MainMetraj As Double
    ''' <summary>
    ''' Double, so fractional areas such as 120.5 keep their fraction.
    ''' </summary>
    Public Property MainMetraj() As Double
        Get
            Return M_MainMetraj
        End Get
        Set(ByVal value As Double)
            M_MainMetraj = value
        End Set
    End Property
    '---------------------------------------

    Private M_MW_RequestStatuse As Short
    ''' <summary>
    ''' Short status code in the range -32768 to 32767. Its metadata column is flagged as a foreign
    ''' key.
    ''' </summary>
    Public Property MW_RequestStatuse() As Short
        Get
            Return M_MW_RequestStatuse
        End Get
        Set(ByVal value As Short)
            M_MW_RequestStatuse = value
        End Set
    End Property
    '------------------

    Private M_OwnerFullName As String
    Public Property OwnerFullName() As String
        Get
            Return M_OwnerFullName
        End Get
        Set(ByVal value As String)
            M_OwnerFullName = value
        End Set
    End Property
    '------------------

    Private M_CountFloor As Integer
    Public Property CountFloor() As Integer
        Get
            Return M_CountFloor
        End Get
        Set(ByVal value As Integer)
            M_CountFloor = value
        End Set
    End Property
    '------------------

    Private M_OwnerNationalCode As String
    ''' <summary>
    ''' Kept as a String, so leading zeros in the code survive, which a numeric type would drop.
    ''' </summary>
    Public Property OwnerNationalCode() As String
        Get
            Return M_OwnerNationalCode
        End Get
        Set(ByVal value As String)
            M_OwnerNationalCode = value
        End Set
    End Property
    '------------------

    Private M_OwnerMobile As String
    ''' <summary>
    ''' String, for the same reason as the national code: leading zeros and any formatting
    ''' characters are kept as entered.
    ''' </summary>
    Public Property OwnerMobile() As String
        Get
            Return M_OwnerMobile
        End Get
        Set(ByVal value As String)
            M_OwnerMobile = value
        End Set
    End Property
    '------------------

    Private M_RequestDate As String
    Public Property RequestDate() As String
        Get
            Return M_RequestDate
        End Get
        Set(ByVal value As String)
            M_RequestDate = value
        End Set
    End Property
    '------------------

    Private M_Modifier As Integer
    ''' <summary>
    ''' Modifier and Creator are Integer ids. ModifiedDate and CreatedDate are Strings, so no date
    ''' arithmetic happens here.
    ''' </summary>
    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As Integer)
            M_Modifier = value
        End Set
    End Property
    '------------------

    Private M_ModifiedDate As String
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As String)
            M_ModifiedDate = value
        End Set
    End Property
    '------------------

    Private M_Creator As Integer
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(ByVal value As Integer)
            M_Creator = value
        End Set
    End Property
    '------------------

    Private M_CreatedDate As String
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As String)
            M_CreatedDate = value
        End Set
    End Property
    '------------------

End Class

''' <summary>
''' Column metadata for electric requests. NumSeq, AddressProject and SendDateTime have columns here
''' but no matching property in ElectricRequestEntity, so their values must be carried some other
''' way.
''' </summary>
Public Class ElectricRequest
    Inherits BaseDataInfo

    Private M_ID As New ClsColumn
    ''' <summary>
    ''' As in the other metadata classes, assigning a new ClsColumn discards the constructor's
    ''' settings for that column.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property

    '------------------

    Private M_NID As New ClsColumn
    Public Property NID() As ClsColumn
        Get
            Return M_NID
        End Get
        Set(ByVal value As ClsColumn)
            M_NID = value
        End Set
    End Property

    '-------------------

    Private M_NumSeq As New ClsColumn
    ''' <summary>
    ''' NumSeq's column is set up at the end of the constructor as a numeric, grid-visible,
    ''' non-foreign-key column.
    ''' </summary>
    Public Property NumSeq() As ClsColumn
        Get
            Return M_NumSeq
        End Get
        Set(ByVal value As ClsColumn)
            M_NumSeq = value
        End Set
    End Property

    '------------------

    Private M_AddressProject As New ClsColumn
    Public Property AddressProject() As ClsColumn
        Get
            Return M_AddressProject
        End Get
        Set(ByVal value As ClsColumn)
            M_AddressProject = value
        End Set
    End Property

    '------------------


    Private M_ActivityDate As New ClsColumn
    Public Property ActivityDate() As ClsColumn
        Get
            Return M_ActivityDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ActivityDate = value
        End Set
    End Property

    '------------------

    Private M_SendDateTime As New ClsColumn
    Public Property SendDateTime() As ClsColumn
        Get
            Return M_SendDateTime
        End Get
        Set(ByVal value As ClsColumn)
            M_SendDateTime = value
        End Set
    End Property

    '------------------

    Private M_MainMetraj As New ClsColumn
    Public Property MainMetraj() As ClsColumn
        Get
            Return M_MainMetraj
        End Get
        Set(ByVal value As ClsColumn)
            M_MainMetraj = value
        End Set
    End Property

    '------------------
    Private M_MW_RequestStatuse As New ClsColumn
    Public Property MW_RequestStatuse() As ClsColumn
        Get
            Return M_MW_RequestStatuse
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_RequestStatuse = value
        End Set
    End Property
    '------------------

    Private M_OwnerFullName As New ClsColumn
    Public Property OwnerFullName() As ClsColumn
        Get
            Return M_OwnerFullName
        End Get
        Set(ByVal value As ClsColumn)
            M_OwnerFullName = value
        End Set
    End Property

    '------------------

    Private M_CountFloor As New ClsColumn
    Public Property CountFloor() As ClsColumn
        Get
            Return M_CountFloor
        End Get
        Set(ByVal value As ClsColumn)
            M_CountFloor = value
        End Set
    End Property

    '------------------

    Private M_OwnerNationalCode As New ClsColumn
    Public Property OwnerNationalCode() As ClsColumn
        Get
            Return M_OwnerNationalCode
        End Get
        Set(ByVal value As ClsColumn)
            M_OwnerNationalCode = value
        End Set
    End Property

    '------------------

    Private M_OwnerMobile As New ClsColumn
    Public Property OwnerMobile() As ClsColumn
        Get
            Return M_OwnerMobile
        End Get
        Set(ByVal value As ClsColumn)
            M_OwnerMobile = value
        End Set
    End Property

    '------------------

    Private M_RequestDate As New ClsColumn
    Public Property RequestDate() As ClsColumn
        Get
            Return M_RequestDate
        End Get
        Set(ByVal value As ClsColumn)
            M_RequestDate = value
        End Set
    End Property

    '------------------

    Private M_Modifier As New ClsColumn
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property

    '------------------

    Private M_ModifiedDate As New ClsColumn
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property

    '------------------

    Private M_Creator As New ClsColumn
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property

    '------------------

    Private M_CreatedDate As New ClsColumn
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property

    '------------------

    Public Sub New()
        ' ID follows the same pattern as elsewhere: Visible False here, then overridden to Visible
        ' True with ShowInGrid False by SetSetting.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' NID is configured twice. The block below runs later and overwrites every property set
        ' here. NID therefore ends as a Visible, grid-shown "string" column that is not a foreign
        ' key, with the second label.
        With NID
            .ColEngName = "NID"
            .ColFrsName = "NID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' These are the NID values that stick, because they are assigned after the first NID
        ' block.
        With NID
            .ColEngName = "NID"
            .ColFrsName = "کدنوسازی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' ActivityDate and SendDateTime are both numeric, shown on the form and in the grid, and
        ' not foreign keys.
        With ActivityDate
            .ColEngName = "ActivityDate"
            .ColFrsName = "تاریخ کارکرد"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With SendDateTime
            .ColEngName = "SendDateTime"
            .ColFrsName = "تاریخ ارسال"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' MainMetraj is flagged IsForignKey True here, but the repeated MainMetraj block further
        ' down runs later and sets it to False. The final column is not a foreign key.
        With MainMetraj
            .ColEngName = "MainMetraj"
            .ColFrsName = "متراژ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' MW_RequestStatuse stays a foreign key. No later block touches it.
        With MW_RequestStatuse
            .ColEngName = "MW_RequestStatuse"
            .ColFrsName = "وضعیت درخواست"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' OwnerFullName is the one owner column typed "string" from the start and never
        ' reconfigured.
        With OwnerFullName
            .ColEngName = "OwnerFullName"
            .ColFrsName = "نام مالک"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' OwnerMobile gets DefineType "numeric" here. The later OwnerMobile block replaces it with
        ' "string", and that is the type callers will see.
        With OwnerMobile
            .ColEngName = "OwnerMobile"
            .ColFrsName = "موبایل مالک"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' OwnerNationalCode is configured again further down with identical values, so the second
        ' block changes nothing.
        With OwnerNationalCode
            .ColEngName = "OwnerNationalCode"
            .ColFrsName = "کدملی مالک"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' AddressProject is numeric and shown in the grid. Its label ends with a trailing space,
        ' which is part of the displayed text.
        With AddressProject
            .ColEngName = "AddressProject"
            .ColFrsName = "آدرس "
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Repeats the earlier OwnerNationalCode settings verbatim. The column's final state equals
        ' the first block's.
        With OwnerNationalCode
            .ColEngName = "OwnerNationalCode"
            .ColFrsName = "کدملی مالک"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Runs after the first MainMetraj block, so its IsForignKey False is the final value. The
        ' other properties match the earlier ones.
        With MainMetraj
            .ColEngName = "MainMetraj"
            .ColFrsName = "متراژ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Final OwnerMobile settings: DefineType "string" replaces the earlier "numeric".
        With OwnerMobile
            .ColEngName = "OwnerMobile"
            .ColFrsName = "موبایل مالک"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Modifier, ModifiedDate, Creator and CreatedDate set Visible but never ShowInGrid. Their
        ' grid flag keeps whatever value ClsColumn starts with.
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

        ' NumSeq is configured last. Order among the With blocks matters only for columns set more
        ' than once, where the later block wins.
        With NumSeq
            .ColEngName = "NumSeq"
            .ColFrsName = "شماره رهگیری"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Called last so ID's ShowInGrid False and Visible True are its final values.
        Call SetSetting()
    End Sub

    ''' <summary>
    ''' Same ID override as in the other metadata classes. Any change to ID's display must be made
    ''' here, or it will be overwritten.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class

''' <summary>
''' Value holder for a dbo.ESICourseDate row: an Integer ID, text FromDate and EndDate, and a Short
''' MW_Validation.
''' </summary>
Public Class ESICourseDateEntity

    '------------------

    Private M_TbName As String = "dbo.ESICourseDate"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    '------------------

    Private M_ID As Integer
    Public Property ID() As Integer
        Get
            Return M_ID
        End Get
        Set(ByVal value As Integer)
            M_ID = value
        End Set
    End Property

    '------------------

    Private M_FromDate As String
    ''' <summary>
    ''' FromDate and EndDate are Strings. Nothing here checks that EndDate falls after FromDate or
    ''' that either is a valid date.
    ''' </summary>
    Public Property FromDate() As String
        Get
            Return M_FromDate
        End Get
        Set(ByVal value As String)
            M_FromDate = value
        End Set
    End Property

    '---------------------------------------

    Private M_EndDate As String
    Public Property EndDate() As String
        Get
            Return M_EndDate
        End Get
        Set(ByVal value As String)
            M_EndDate = value
        End Set
    End Property

    '---------------------------------------

    Private M_MW_Validation As Short
    ''' <summary>
    ''' Short code whose metadata column is flagged as a foreign key.
    ''' </summary>
    Public Property MW_Validation() As Short
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal value As Short)
            M_MW_Validation = value
        End Set
    End Property
    '------------------

End Class

''' <summary>
''' Column metadata for course dates. Its Description column has no matching property in
''' ESICourseDateEntity.
''' </summary>
Public Class ESICourseDate
    Inherits BaseDataInfo

    Private M_ID As New ClsColumn
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property


    '------------------

    Private M_Description As New ClsColumn
    ''' <summary>
    ''' Description's column is configured in the constructor as a string type shown in the grid.
    ''' </summary>
    Public Property Description() As ClsColumn
        Get
            Return M_Description
        End Get
        Set(ByVal value As ClsColumn)
            M_Description = value
        End Set
    End Property

    '-------------------

    Private M_FromDate As New ClsColumn
    Public Property FromDate() As ClsColumn
        Get
            Return M_FromDate
        End Get
        Set(ByVal value As ClsColumn)
            M_FromDate = value
        End Set
    End Property

    '------------------

    Private M_EndDate As New ClsColumn
    Public Property EndDate() As ClsColumn
        Get
            Return M_EndDate
        End Get
        Set(ByVal value As ClsColumn)
            M_EndDate = value
        End Set
    End Property

    '------------------

    Private M_MW_Validation As New ClsColumn
    Public Property MW_Validation() As ClsColumn
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_Validation = value
        End Set
    End Property


    '------------------

    Public Sub New()
        ' Hidden at first, then made Visible but kept out of the grid by SetSetting.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        With FromDate
            .ColEngName = "FromDate"
            .ColFrsName = "ازتاریخ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Description is configured between FromDate and EndDate. Only the property values matter
        ' here, since no column is set twice.
        With Description
            .ColEngName = "Description"
            .ColFrsName = "سال"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With EndDate
            .ColEngName = "EndDate"
            .ColFrsName = "تاتاریخ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' MW_Validation is the only column of this class flagged as a foreign key.
        With MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "وضعیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' Runs last so its ID settings are not overwritten by the ID block above.
        Call SetSetting()
    End Sub

    ''' <summary>
    ''' Final ID state: Visible True, ShowInGrid False.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class

''' <summary>
''' Value holder for a dbo.ESIGasLimitionPackage row: a date range, Integer MaxCap and MaxTask
''' limits, a Short MW_MemberDegree, audit fields and a Decimal MemberCore.
''' </summary>
Public Class ESIGasLimitionPackageEntity

    '------------------

    Private M_TbName As String = "dbo.ESIGasLimitionPackage"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    '------------------

    Private M_ID As Integer
    Public Property ID() As Integer
        Get
            Return M_ID
        End Get
        Set(ByVal value As Integer)
            M_ID = value
        End Set
    End Property

    '------------------

    Private M_FromDate As String
    Public Property FromDate() As String
        Get
            Return M_FromDate
        End Get
        Set(ByVal value As String)
            M_FromDate = value
        End Set
    End Property

    '---------------------------------------

    Private M_EndDate As String
    Public Property EndDate() As String
        Get
            Return M_EndDate
        End Get
        Set(ByVal value As String)
            M_EndDate = value
        End Set
    End Property

    '---------------------------------------

    Private M_MaxCap As Integer
    ''' <summary>
    ''' MaxCap and MaxTask are plain Integers with no range check, so 0 or negative values are
    ''' stored as given.
    ''' </summary>
    Public Property MaxCap() As Integer
        Get
            Return M_MaxCap
        End Get
        Set(ByVal value As Integer)
            M_MaxCap = value
        End Set
    End Property

    '---------------------------------------

    Private M_MaxTask As Integer
    Public Property MaxTask() As Integer
        Get
            Return M_MaxTask
        End Get
        Set(ByVal value As Integer)
            M_MaxTask = value
        End Set
    End Property

    '---------------------------------------

    Private M_MW_MemberDegree As Short
    ''' <summary>
    ''' Short code, flagged as a foreign key in the metadata class.
    ''' </summary>
    Public Property MW_MemberDegree() As Short
        Get
            Return M_MW_MemberDegree
        End Get
        Set(ByVal value As Short)
            M_MW_MemberDegree = value
        End Set
    End Property

    '------------------

    Private M_Modifier As Integer
    ''' <summary>
    ''' Audit fields: Integer user ids and String dates, filled in by callers. Nothing in this class
    ''' sets them automatically.
    ''' </summary>
    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As Integer)
            M_Modifier = value
        End Set
    End Property

    '------------------

    Private M_ModifiedDate As String
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As String)
            M_ModifiedDate = value
        End Set
    End Property

    '------------------

    Private M_Creator As Integer
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(ByVal value As Integer)
            M_Creator = value
        End Set
    End Property

    '------------------

    Private M_CreatedDate As String
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As String)
            M_CreatedDate = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal, so it reads 0 until assigned. Its column in ESIGasLimitionPackage is flagged as a
    ''' foreign key.
    ''' </summary>
    Private M_MemberCore As Decimal

    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As Decimal)
            M_MemberCore = value
        End Set
    End Property

    '------------------

End Class

''' <summary>
''' Column metadata for the package table. It covers every value field of
''' ESIGasLimitionPackageEntity, each with its own ClsColumn.
''' </summary>
Public Class ESIGasLimitionPackage
    Inherits BaseDataInfo

    Private M_ID As New ClsColumn
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property

    '------------------

    Private M_FromDate As New ClsColumn
    Public Property FromDate() As ClsColumn
        Get
            Return M_FromDate
        End Get
        Set(ByVal value As ClsColumn)
            M_FromDate = value
        End Set
    End Property

    '-------------------

    Private M_EndDate As New ClsColumn
    Public Property EndDate() As ClsColumn
        Get
            Return M_EndDate
        End Get
        Set(ByVal value As ClsColumn)
            M_EndDate = value
        End Set
    End Property

    '------------------

    Private M_MaxCap As New ClsColumn
    Public Property MaxCap() As ClsColumn
        Get
            Return M_MaxCap
        End Get
        Set(ByVal value As ClsColumn)
            M_MaxCap = value
        End Set
    End Property

    '------------------

    Private M_MaxTask As New ClsColumn
    Public Property MaxTask() As ClsColumn
        Get
            Return M_MaxTask
        End Get
        Set(ByVal value As ClsColumn)
            M_MaxTask = value
        End Set
    End Property

    '------------------

    Private M_MW_MemberDegree As New ClsColumn
    Public Property MW_MemberDegree() As ClsColumn
        Get
            Return M_MW_MemberDegree
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberDegree = value
        End Set
    End Property
    '------------------

    Private M_Modifier As New ClsColumn
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property

    '------------------

    Private M_ModifiedDate As New ClsColumn
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property

    '------------------

    Private M_Creator As New ClsColumn
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property

    '------------------

    Private M_CreatedDate As New ClsColumn
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property

    Private M_MemberCore As New ClsColumn

    ''' <summary>
    ''' As with the other columns, replacing this ClsColumn after construction drops the MemberCore
    ''' settings made in the constructor.
    ''' </summary>
    Public Property MemberCore() As ClsColumn
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCore = value
        End Set
    End Property

    '------------------

    Public Sub New()
        ' ID starts hidden. SetSetting later leaves it Visible but out of the grid.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        ' FromDate and EndDate are string columns, shown on the form and in the grid.
        With FromDate
            .ColEngName = "FromDate"
            .ColFrsName = "ازتاریخ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With EndDate
            .ColEngName = "EndDate"
            .ColFrsName = "تاتاریخ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' MaxCap and MaxTask are numeric, grid-visible columns, not foreign keys.
        With MaxCap
            .ColEngName = "MaxCap"
            .ColFrsName = "حداکثرظرفیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MaxTask
            .ColEngName = "MaxTask"
            .ColFrsName = "حداکثرکار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' MW_MemberDegree is flagged as a foreign key.
        With MW_MemberDegree
            .ColEngName = "MW_MemberDegree"
            .ColFrsName = "پایه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' Unlike ElectricRequest, this class flags Modifier and Creator as foreign keys and sets
        ' ShowInGrid True on all four audit columns.
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = True
            .ShowInGrid = True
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
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' MemberCore is a numeric foreign-key column shown in the grid.
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "عضوخاص"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' Runs last so ID's final flags come from SetSetting.
        Call SetSetting()
    End Sub

    ''' <summary>
    ''' Sets ID to Visible True and ShowInGrid False, the same final state as in every other
    ''' metadata class here.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class

''' <summary>
''' Value holder for a dbo.ESIGasLimitionPackageCoff row: a date range, BI_City, two Double factors,
''' audit fields, BI_GasPipeType and MW_MemberDegree.
''' </summary>
Public Class ESIGasLimitionPackageCoffEntity

    '------------------

    Private M_TbName As String = "dbo.ESIGasLimitionPackageCoff"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    '------------------

    Private M_ID As Integer
    Public Property ID() As Integer
        Get
            Return M_ID
        End Get
        Set(ByVal value As Integer)
            M_ID = value
        End Set
    End Property

    '------------------

    Private M_FromDate As String
    ''' <summary>
    ''' FromDate and EndDate are Strings, not validated or compared here.
    ''' </summary>
    Public Property FromDate() As String
        Get
            Return M_FromDate
        End Get
        Set(ByVal value As String)
            M_FromDate = value
        End Set
    End Property

    '---------------------------------------

    Private M_EndDate As String
    Public Property EndDate() As String
        Get
            Return M_EndDate
        End Get
        Set(ByVal value As String)
            M_EndDate = value
        End Set
    End Property
    '---------------------------------------

    Private M_BI_City As Integer
    ''' <summary>
    ''' Integer city id. BI_GasPipeType below is a Short, so the two ids have different ranges.
    ''' </summary>
    Public Property BI_City() As Integer
        Get
            Return M_BI_City
        End Get
        Set(ByVal value As Integer)
            M_BI_City = value
        End Set
    End Property

    '------------------

    Private M_CoffTask As Double
    ''' <summary>
    ''' CoffTask and CoffCap are Doubles, so fractional values such as 0.75 keep their fraction,
    ''' unlike the Integer MaxTask and MaxCap of the package entity.
    ''' </summary>
    Public Property CoffTask() As Double
        Get
            Return M_CoffTask
        End Get
        Set(ByVal value As Double)
            M_CoffTask = value
        End Set
    End Property

    '------------------

    Private M_CoffCap As Double
    Public Property CoffCap() As Double
        Get
            Return M_CoffCap
        End Get
        Set(ByVal value As Double)
            M_CoffCap = value
        End Set
    End Property

    '------------------

    Private M_Modifier As Integer
    ''' <summary>
    ''' Audit fields: Integer Modifier and Creator ids, String ModifiedDate and CreatedDate, all set
    ''' by callers.
    ''' </summary>
    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As Integer)
            M_Modifier = value
        End Set
    End Property

    '------------------

    Private M_ModifiedDate As String
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As String)
            M_ModifiedDate = value
        End Set
    End Property

    '------------------

    Private M_Creator As Integer
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(ByVal value As Integer)
            M_Creator = value
        End Set
    End Property

    '------------------

    Private M_CreatedDate As String
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As String)
            M_CreatedDate = value
        End Set
    End Property

    '------------------

    Private M_BI_GasPipeType As Short
    ''' <summary>
    ''' Short id, limited to -32768 through 32767.
    ''' </summary>
    Public Property BI_GasPipeType() As Short
        Get
            Return M_BI_GasPipeType
        End Get
        Set(ByVal value As Short)
            M_BI_GasPipeType = value
        End Set
    End Property

    '------------------

    Private M_MW_MemberDegree As Short
    ''' <summary>
    ''' A Short, the same type as MW_MemberDegree in ESIGasLimitionPackageEntity, so values move
    ''' between the two without conversion.
    ''' </summary>
    Public Property MW_MemberDegree() As Short
        Get
            Return M_MW_MemberDegree
        End Get
        Set(ByVal value As Short)
            M_MW_MemberDegree = value
        End Set
    End Property

    '------------------

End Class
