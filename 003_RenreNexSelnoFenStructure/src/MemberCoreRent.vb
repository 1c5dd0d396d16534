''' <summary>
''' Describes a member room-rent record in two forms. MemberCoreRentEntity carries the row values in
''' typed fields, with TbName defaulting to dbo.MemberCoreRent, while MemberCoreRent inherits
''' BaseDataInfo and builds a ClsColumn of metadata for each field. The metadata class holds more
''' columns than the entity: the national code, mobile and membership-number columns have dotted
''' ColEngName values that start with the name of one of its foreign-key columns, MemberCoreInfo or
''' MemberCore, and have no entity property. Sub New configures every column in one pass and ends
''' with SetSetting, which overrides the ID settings made at its start. Neither class computes
''' anything; amounts, dates and times are stored exactly as assigned.
''' </summary>
Public Class MemberCoreRentEntity
    ''' <summary>
    ''' This is an instance field, so the default table name is set per object, and reassigning
    ''' TbName affects only that entity.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreRent"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    ''' <summary>
    ''' ID is a Decimal and reads as 0 until assigned.
    ''' </summary>
    Private M_ID As Decimal
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property
    ''' <summary>
    ''' The text fields default to Nothing, not an empty string, until a caller sets them.
    ''' </summary>
    Private M_HotelName As String
    Public Property HotelName() As String
        Get
            Return M_HotelName
        End Get
        Set(ByVal value As String)
            M_HotelName = value
        End Set
    End Property
    Private M_UserComment As String
    Public Property UserComment() As String
        Get
            Return M_UserComment
        End Get
        Set(ByVal value As String)
            M_UserComment = value
        End Set
    End Property
    ''' <summary>
    ''' RoomNumber is an Integer here, matching the "numeric" tag its column receives in
    ''' MemberCoreRent.
    ''' </summary>
    Private M_RoomNumber As Integer
    Public Property RoomNumber() As Integer
        Get
            Return M_RoomNumber
        End Get
        Set(ByVal value As Integer)
            M_RoomNumber = value
        End Set
    End Property
    Private M_RoomType As String
    Public Property RoomType() As String
        Get
            Return M_RoomType
        End Get
        Set(ByVal value As String)
            M_RoomType = value
        End Set
    End Property
    ''' <summary>
    ''' MoneyValue is the per-night amount and TotalMoneyValue the total, as their column captions
    ''' say. Both are Integer, so each holds at most 2,147,483,647; converting a larger number such
    ''' as 3,000,000,000 into them raises OverflowException under Visual Basic's default checked
    ''' conversions. Nothing in these classes multiplies the nightly amount by a number of nights to
    ''' fill the total.
    ''' </summary>
    Private M_MoneyValue As Integer
    Public Property MoneyValue() As Integer
        Get
            Return M_MoneyValue
        End Get
        Set(ByVal value As Integer)
            M_MoneyValue = value
        End Set
    End Property
    Private M_TotalMoneyValue As Integer
    Public Property TotalMoneyValue() As Integer
        Get
            Return M_TotalMoneyValue
        End Get
        Set(ByVal value As Integer)
            M_TotalMoneyValue = value
        End Set
    End Property
    ''' <summary>
    ''' DateIn, DateOut, ActiveDate and ActiveTime are plain strings with no parsing or validation
    ''' here. Any format is accepted, and unset values are Nothing.
    ''' </summary>
    Private M_DateIn As String
    Public Property DateIn() As String
        Get
            Return M_DateIn
        End Get
        Set(ByVal value As String)
            M_DateIn = value
        End Set
    End Property
    Private M_DateOut As String
    Public Property DateOut() As String
        Get
            Return M_DateOut
        End Get
        Set(ByVal value As String)
            M_DateOut = value
        End Set
    End Property
    Private M_ActiveDate As String
    Public Property ActiveDate() As String
        Get
            Return M_ActiveDate
        End Get
        Set(ByVal value As String)
            M_ActiveDate = value
        End Set
    End Property
    Private M_ActiveTime As String
    Public Property ActiveTime() As String
        Get
            Return M_ActiveTime
        End Get
        Set(ByVal value As String)
            M_ActiveTime = value
        End Set
    End Property
    ''' <summary>
    ''' Capcity is a Short, with a range of -32,768 to 32,767. Converting 40,000 from an Integer
    ''' into it raises OverflowException, and an unset capacity reads as 0.
    ''' </summary>
    Private M_Capcity As Short
    Public Property Capcity() As Short
        Get
            Return M_Capcity
        End Get
        Set(ByVal value As Short)
            M_Capcity = value
        End Set
    End Property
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
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As String)
            M_ModifiedDate = value
        End Set
    End Property
    Private M_Creator As Integer
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(ByVal value As Integer)
            M_Creator = value
        End Set
    End Property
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
    ''' MW_MemberRentStatuse is a Short here, while its column in MemberCoreRent is a numeric
    ''' foreign key. The entity therefore stores only the status key number, defaulting to 0.
    ''' </summary>
    Private M_MW_MemberRentStatuse As Short
    Public Property MW_MemberRentStatuse() As Short
        Get
            Return M_MW_MemberRentStatuse
        End Get
        Set(ByVal value As Short)
            M_MW_MemberRentStatuse = value
        End Set
    End Property
    ''' <summary>
    ''' EngReseveDateTime is the only Date-typed field. When unset it holds Date.MinValue (midnight,
    ''' 1 January 0001) rather than Nothing, whereas SellDateTime beside it is a String that
    ''' defaults to Nothing.
    ''' </summary>
    Private M_EngReseveDateTime As Date

    Public Property EngReseveDateTime() As Date
        Get
            Return M_EngReseveDateTime
        End Get
        Set(ByVal value As Date)
            M_EngReseveDateTime = value
        End Set
    End Property

    Private M_SellDateTime As String
    Public Property SellDateTime() As String
        Get
            Return M_SellDateTime
        End Get
        Set(ByVal value As String)
            M_SellDateTime = value
        End Set
    End Property

    ''' <summary>
    ''' MemberCore is a Decimal key like ID. Within the entity, this number is the only field that
    ''' links a rent row to a member.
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

    ''' <summary>
    ''' RefNopay is stored as text, and its column caption marks it as the sale tracking number.
    ''' </summary>
    Private M_RefNopay As String
    Public Property RefNopay() As String
        Get
            Return M_RefNopay
        End Get
        Set(ByVal value As String)
            M_RefNopay = value
        End Set
    End Property
End Class
''' <summary>
''' This is the column metadata for the rent record. Unlike the entity, it also declares CityName,
''' CourseNumber, MemberShipESNo, NationalCode, Mobile and MemberCoreInfo, and it has no TbName.
''' </summary>
Public Class MemberCoreRent : Inherits BaseDataInfo
    Private M_ID As New ClsColumn

    ''' <summary>
    ''' CityName is declared before CourseNumber but configured after it in New. That order has no
    ''' effect, because each With block touches only its own column.
    ''' </summary>
    Private M_CityName As New ClsColumn
    Private M_CourseNumber As New ClsColumn
    Private M_HotelName As New ClsColumn
    Private M_RoomNumber As New ClsColumn
    Private M_RoomType As New ClsColumn
    Private M_MoneyValue As New ClsColumn
    Private M_TotalMoneyValue As New ClsColumn
    Private M_DateIn As New ClsColumn
    Private M_DateOut As New ClsColumn
    Private M_ActiveDate As New ClsColumn
    Private M_ActiveTime As New ClsColumn
    Private M_Capcity As New ClsColumn
    Private M_Modifier As New ClsColumn
    Private M_ModifiedDate As New ClsColumn
    Private M_Creator As New ClsColumn
    Private M_CreatedDate As New ClsColumn
    Private M_MW_MemberRentStatuse As New ClsColumn
    Private M_EngReseveDateTime As New ClsColumn
    Private M_SellDateTime As New ClsColumn

    ''' <summary>
    ''' These three columns have no field in MemberCoreRentEntity. New gives them dotted ColEngName
    ''' values that go through MemberCore or MemberCoreInfo.
    ''' </summary>
    Private M_MemberShipESNo As New ClsColumn
    Private M_NationalCode As New ClsColumn
    Private M_Mobile As New ClsColumn

    ''' <summary>
    ''' MemberCore is a visible foreign-key column shown in the grid. MemberCoreInfo is a foreign
    ''' key with both Visible and ShowInGrid set to False. The dotted NationalCode and Mobile names
    ''' use MemberCoreInfo as their prefix.
    ''' </summary>
    Private M_MemberCore As New ClsColumn
    Private M_MemberCoreInfo As New ClsColumn
    Private M_RefNopay As New ClsColumn
    Private M_UserComment As New ClsColumn

    ''' <summary>
    ''' The getter returns the stored instance, so edits through it change this object's column.
    ''' Assigning a new ClsColumn discards the settings New and SetSetting made.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property

    Public Property CityName() As ClsColumn
        Get
            Return M_CityName
        End Get
        Set(ByVal value As ClsColumn)
            M_CityName = value
        End Set
    End Property
    Public Property CourseNumber() As ClsColumn
        Get
            Return M_CourseNumber
        End Get
        Set(ByVal value As ClsColumn)
            M_CourseNumber = value
        End Set
    End Property
    Public Property HotelName() As ClsColumn
        Get
            Return M_HotelName
        End Get
        Set(ByVal value As ClsColumn)
            M_HotelName = value
        End Set
    End Property
    Public Property RoomNumber() As ClsColumn
        Get
            Return M_RoomNumber
        End Get
        Set(ByVal value As ClsColumn)
            M_RoomNumber = value
        End Set
    End Property
    Public Property RoomType() As ClsColumn
        Get
            Return M_RoomType
        End Get
        Set(ByVal value As ClsColumn)
            M_RoomType = value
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
    Public Property TotalMoneyValue() As ClsColumn
        Get
            Return M_TotalMoneyValue
        End Get
        Set(ByVal value As ClsColumn)
            M_TotalMoneyValue = value
        End Set
    End Property
    Public Property DateIn() As ClsColumn
        Get
            Return M_DateIn
        End Get
        Set(ByVal value As ClsColumn)
            M_DateIn = value
        End Set
    End Property
    Public Property DateOut() As ClsColumn
        Get
            Return M_DateOut
        End Get
        Set(ByVal value As ClsColumn)
            M_DateOut = value
        End Set
    End Property
    Public Property ActiveDate() As ClsColumn
        Get
            Return M_ActiveDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ActiveDate = value
        End Set
    End Property
    Public Property ActiveTime() As ClsColumn
        Get
            Return M_ActiveTime
        End Get
        Set(ByVal value As ClsColumn)
            M_ActiveTime = value
        End Set
    End Property
    Public Property Capcity() As ClsColumn
        Get
            Return M_Capcity
        End Get
        Set(ByVal value As ClsColumn)
            M_Capcity = value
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
    Public Property MW_MemberRentStatuse() As ClsColumn
        Get
            Return M_MW_MemberRentStatuse
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberRentStatuse = value
        End Set
    End Property
    Public Property EngReseveDateTime() As ClsColumn
        Get
            Return M_EngReseveDateTime
        End Get
        Set(ByVal value As ClsColumn)
            M_EngReseveDateTime = value
        End Set
    End Property
    Public Property SellDateTime() As ClsColumn
        Get
            Return M_SellDateTime
        End Get
        Set(ByVal value As ClsColumn)
            M_SellDateTime = value
        End Set
    End Property
    Public Property MemberShipESNo() As ClsColumn
        Get
            Return M_MemberShipESNo
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberShipESNo = value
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
    Public Property Mobile() As ClsColumn
        Get
            Return M_Mobile
        End Get
        Set(ByVal value As ClsColumn)
            M_Mobile = value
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
    Public Property MemberCoreInfo() As ClsColumn
        Get
            Return M_MemberCoreInfo
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCoreInfo = value
        End Set
    End Property
    Public Property RefNopay() As ClsColumn
        Get
            Return M_RefNopay
        End Get
        Set(ByVal value As ClsColumn)
            M_RefNopay = value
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
    ''' Every With block writes to the instance its field already holds. ID before SetSetting, the
    ''' four audit columns and EngReseveDateTime never set ShowInGrid, so those keep ClsColumn's
    ''' default.
    ''' </summary>
    Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With CourseNumber
            .ColEngName = "CourseNumber"
            .ColFrsName = "دوره"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With CityName
            .ColEngName = "CityName"
            .ColFrsName = "شهر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With HotelName
            .ColEngName = "HotelName"
            .ColFrsName = "مجتمع اقامتی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' ColEngName here is "MemberCoreInfo.NationalCode" rather than the bare field name. The
        ' part before the dot equals the ColEngName of the MemberCoreInfo column configured
        ' further down. Mobile follows the same pattern, and so does MemberShipESNo with the
        ' MemberCore column.
        With NationalCode
            .ColEngName = "MemberCoreInfo.NationalCode"
            .ColFrsName = "کدملی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Mobile
            .ColEngName = "MemberCoreInfo.Mobile"
            .ColFrsName = "موبایل"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With MemberShipESNo
            .ColEngName = "MemberCore.MemberShipESNo"
            .ColFrsName = "عضویت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With UserComment
            .ColEngName = "UserComment"
            .ColFrsName = "توضیحات"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' RoomNumber is tagged "numeric", while RoomType, next to it, is tagged "string", so a
        ' room type is held as free text rather than as a key.
        With RoomNumber
            .ColEngName = "RoomNumber"
            .ColFrsName = "شماره اتاق"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With RoomType
            .ColEngName = "RoomType"
            .ColFrsName = "نوع اتاق"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' The captions tell the two amounts apart: MoneyValue is per night and TotalMoneyValue is
        ' the total. Both are numeric, visible and shown in the grid.
        With MoneyValue
            .ColEngName = "MoneyValue"
            .ColFrsName = "مبلغ هرشب"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With TotalMoneyValue
            .ColEngName = "TotalMoneyValue"
            .ColFrsName = "مبلغ کل"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With DateIn
            .ColEngName = "DateIn"
            .ColFrsName = "تاریخ ورود"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With DateOut
            .ColEngName = "DateOut"
            .ColFrsName = "تاریخ خروج"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' ActiveDate and ActiveTime are separate string columns, captioned as the sale start date
        ' and the sale hour, so this class never combines that date and time in one value.
        With ActiveDate
            .ColEngName = "ActiveDate"
            .ColFrsName = "تاریخ شروع فروش"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With ActiveTime
            .ColEngName = "ActiveTime"
            .ColFrsName = "ساعت فروش"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Capcity
            .ColEngName = "Capcity"
            .ColFrsName = "ظرفیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' The audit columns keep their English names as captions and are visible. Unlike the rent
        ' columns above, they never set ShowInGrid.
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "Modifier"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "ModifiedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "Creator"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "CreatedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' This is one of the three foreign-key columns in the class, together with MemberCore and
        ' MemberCoreInfo. Its caption marks it as the status.
        With MW_MemberRentStatuse
            .ColEngName = "MW_MemberRentStatuse"
            .ColFrsName = "وضعیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' EngReseveDateTime is hidden, keeps its English name as its caption, and has no
        ' ShowInGrid setting.
        With EngReseveDateTime
            .ColEngName = "EngReseveDateTime"
            .ColFrsName = "EngReseveDateTime"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' SellDateTime is a single string column captioned as the sale date and time, whereas the
        ' sale start is split across ActiveDate and ActiveTime.
        With SellDateTime
            .ColEngName = "SellDateTime"
            .ColFrsName = "تاریخ و زمان فروش"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "عضو"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' MemberCoreInfo is configured after the NationalCode and Mobile columns whose dotted
        ' names refer to it. That order is harmless, because no block reads another column's
        ' settings.
        With MemberCoreInfo
            .ColEngName = "MemberCoreInfo"
            .ColFrsName = "MemberCoreInfo"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' RefNopay is a visible string column in the grid, captioned as the sale tracking number,
        ' and it is not a foreign key.
        With RefNopay
            .ColEngName = "RefNopay"
            .ColFrsName = "ش.پیگیری فروش"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' This call must stay after the With ID block. It sets ID.Visible back to True, undoing
        ' the False set there, and sets ShowInGrid to False.
        Call SetSetting()
    End Sub
    ''' <summary>
    ''' After New, ID is Visible = True, ShowInGrid = False, typed "numeric", and not a foreign key,
    ''' the same end state as in the other metadata classes.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class
