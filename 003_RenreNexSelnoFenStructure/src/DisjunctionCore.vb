''' <summary>
''' Describes each column of a disjunction request record as a ClsColumn metadata object, one
''' property per column, on a class that inherits from BaseDataInfo. Every property has its own New
''' ClsColumn initializer, so each instance gets fresh column objects before the constructor body
''' runs. The constructor then fills in each column's key name (ColEngName), a display label
''' (ColFrsName), the Visible and ShowInGrid flags, a type tag and a foreign-key flag. DefineType is
''' always either "numeric" or "string". SetSetting runs after every column is configured, so its
''' flags for ID are the ones that stand.
''' </summary>
Public Class DisjunctionCore
    Inherits BaseDataInfo

    ''' <summary>
    ''' Because every column property carries its own New ClsColumn initializer, no two
    ''' DisjunctionCore instances share a column object, and the With blocks in New never act on
    ''' Nothing.
    ''' </summary>
    Public Property ID() As ClsColumn = New ClsColumn()
    Public Property DisjunctionProjectNID() As ClsColumn = New ClsColumn()
    Public Property RegSubPlak() As ClsColumn = New ClsColumn()
    Public Property RegMainPlak() As ClsColumn = New ClsColumn()
    ''' <summary>
    ''' Type and status are both configured below as numeric foreign keys shown in the grid;
    ''' DisjunctionCoreEntity holds the same two fields as Short.
    ''' </summary>
    Public Property MW_DisjunctionType() As ClsColumn = New ClsColumn()
    Public Property MW_DisjunctionStatuse() As ClsColumn = New ClsColumn()
    Public Property MainMetrajOwner() As ClsColumn = New ClsColumn()
    Public Property MainMetraj() As ClsColumn = New ClsColumn()
    Public Property FloorCount() As ClsColumn = New ClsColumn()
    ''' <summary>
    ''' Date and time columns such as the SMS send times are tagged "string", and the entity class
    ''' also stores them as String, so any ordering or comparison of these values works on text.
    ''' </summary>
    Public Property DateTimeSmsToMember() As ClsColumn = New ClsColumn()
    Public Property DateTimeSmsToOwner() As ClsColumn = New ClsColumn()
    Public Property MemberCoreSupp() As ClsColumn = New ClsColumn()
    Public Property MemberCoreHelper() As ClsColumn = New ClsColumn()
    Public Property HelperDateTime() As ClsColumn = New ClsColumn()
    Public Property DisjunctionMemberCoreCapcity() As ClsColumn = New ClsColumn()
    ''' <summary>
    ''' Audit columns: Modifier and ModifiedDate are configured hidden, while Creator and
    ''' CreatedDate are Visible but kept out of the grid.
    ''' </summary>
    Public Property Modifier() As ClsColumn = New ClsColumn()
    Public Property ModifiedDate() As ClsColumn = New ClsColumn()
    Public Property Creator() As ClsColumn = New ClsColumn()
    Public Property CreatedDate() As ClsColumn = New ClsColumn()
    ''' <summary>
    ''' Of the four pricing columns, only TotalPriceValue is configured to show in the grid; the
    ''' tariff, base price and plain price columns are all set Visible = False.
    ''' </summary>
    Public Property BI_DisjunctionTarrif() As ClsColumn = New ClsColumn()
    Public Property TotalPriceValue() As ClsColumn = New ClsColumn()
    Public Property BasePriceValue() As ClsColumn = New ClsColumn()
    Public Property PriceValue() As ClsColumn = New ClsColumn()
    Public Property OwnerRegisterInfo() As ClsColumn = New ClsColumn()
    ''' <summary>
    ''' The six columns from UserConfirmFishOwner through PayNo are all configured Visible, shown in
    ''' the grid and tagged "string", including FishNO and PayNo.
    ''' </summary>
    Public Property UserConfirmFishOwner() As ClsColumn = New ClsColumn()
    Public Property DateConfirmFishOwner() As ClsColumn = New ClsColumn()
    Public Property ExpireDatePay() As ClsColumn = New ClsColumn()
    Public Property FishNO() As ClsColumn = New ClsColumn()
    Public Property FishPrintDate() As ClsColumn = New ClsColumn()
    Public Property PayNo() As ClsColumn = New ClsColumn()
    Public Property ConfirmMemberDateTime() As ClsColumn = New ClsColumn()
    Public Property EngRegDate() As ClsColumn = New ClsColumn()
    Public Property EngMemberDate() As ClsColumn = New ClsColumn()
    Public Property MemberCoreForm() As ClsColumn = New ClsColumn()
    Public Property FollowCode() As ClsColumn = New ClsColumn()

    ''' <summary>
    ''' Each With block touches only its own column, so the blocks do not depend on one another and
    ''' can be reordered, which is why HelperDateTime is set near the end rather than in property
    ''' order; only the SetSetting call has to stay last.
    ''' </summary>
    Public Sub New()

        ' The ID block sets Visible but never assigns ShowInGrid, so the grid flag for ID comes
        ' solely from SetSetting at the end of the constructor.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' This is the only column whose ColEngName is a dotted path instead of the bare property
        ' name, so a string match on "DisjunctionProjectNID" alone does not equal this column's
        ' key name.
        With Me.DisjunctionProjectNID
            .ColEngName = "DisjunctionProjectNID.NID"
            .ColFrsName = "بنا"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With RegSubPlak
            .ColEngName = "RegSubPlak"
            .ColFrsName = "پلاک فرعی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With RegMainPlak
            .ColEngName = "RegMainPlak"
            .ColFrsName = "پلاک اصلی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With MW_DisjunctionType
            .ColEngName = "MW_DisjunctionType"
            .ColFrsName = "نوع درخواست"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With MW_DisjunctionStatuse
            .ColEngName = "MW_DisjunctionStatuse"
            .ColFrsName = "وضعیت درخواست"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' The owner-declared area is fully hidden, with both Visible and ShowInGrid False, while
        ' MainMetraj below is shown in the grid.
        With MainMetrajOwner
            .ColEngName = "MainMetrajOwner"
            .ColFrsName = "متراژبه اظهارمالک"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        With MainMetraj
            .ColEngName = "MainMetraj"
            .ColFrsName = "متراژکل"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With FloorCount
            .ColEngName = "FloorCount"
            .ColFrsName = "تعداد طبقات"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With DateTimeSmsToMember
            .ColEngName = "DateTimeSmsToMember"
            .ColFrsName = "ارسال پیامک به مهندس"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        With DateTimeSmsToOwner
            .ColEngName = "DateTimeSmsToOwner"
            .ColFrsName = "ارسال پیامک به مالک"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' MemberCoreSupp and MemberCoreHelper are both numeric foreign keys that are Visible and
        ' shown in the grid.
        With MemberCoreSupp
            .ColEngName = "MemberCoreSupp"
            .ColFrsName = "مجری"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With MemberCoreHelper
            .ColEngName = "MemberCoreHelper"
            .ColFrsName = "ناظر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' Blocks that set Visible = False without assigning ShowInGrid leave that flag at whatever
        ' ClsColumn starts with. That covers this column and Modifier, ModifiedDate,
        ' BI_DisjunctionTarrif, PriceValue, OwnerRegisterInfo, EngRegDate, EngMemberDate and
        ' MemberCoreForm.
        With Me.DisjunctionMemberCoreCapcity
            .ColEngName = "DisjunctionMemberCoreCapcity"
            .ColFrsName = "DisjunctionMemberCoreCapcity"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = False
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Creator is one of the six columns flagged IsForignKey = True, alongside the project,
        ' type, status and two member columns; every other column here is False.
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = False
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Me.BI_DisjunctionTarrif
            .ColEngName = "BI_DisjunctionTarrif"
            .ColFrsName = "تعرفه"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With TotalPriceValue
            .ColEngName = "TotalPriceValue"
            .ColFrsName = "مبلغ کل"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With BasePriceValue
            .ColEngName = "BasePriceValue"
            .ColFrsName = "مبلغ پایه"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With PriceValue
            .ColEngName = "PriceValue"
            .ColFrsName = "PriceValue"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' OwnerRegisterInfo is a numeric column but is not flagged as a foreign key, unlike the
        ' project and member reference columns above.
        With Me.OwnerRegisterInfo
            .ColEngName = "OwnerRegisterInfo"
            .ColFrsName = "مالک"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With UserConfirmFishOwner
            .ColEngName = "UserConfirmFishOwner"
            .ColFrsName = "کاربرتاییدواریزی مالک"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With DateConfirmFishOwner
            .ColEngName = "DateConfirmFishOwner"
            .ColFrsName = "تاریخ تایید واریزی مالک"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With ExpireDatePay
            .ColEngName = "ExpireDatePay"
            .ColFrsName = "تاریخ انقضا فیش"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With FishNO
            .ColEngName = "FishNO"
            .ColFrsName = "شناسه فیش واریزی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With FishPrintDate
            .ColEngName = "FishPrintDate"
            .ColFrsName = "تاریخ چاپ فیش"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With PayNo
            .ColEngName = "PayNo"
            .ColFrsName = "شناسه پرداخت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With ConfirmMemberDateTime
            .ColEngName = "ConfirmMemberDateTime"
            .ColFrsName = "تاریخ و ساعت تاییدمهندس"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        With HelperDateTime
            .ColEngName = "HelperDateTime"
            .ColFrsName = "تاریخ و ساعت ناظر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' EngRegDate, EngMemberDate and MemberCoreForm reuse their English name as the display
        ' label and are hidden. ID, DisjunctionMemberCoreCapcity and PriceValue do the same.
        With EngRegDate
            .ColEngName = "EngRegDate"
            .ColFrsName = "EngRegDate"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With EngMemberDate
            .ColEngName = "EngMemberDate"
            .ColFrsName = "EngMemberDate"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Me.MemberCoreForm
            .ColEngName = "MemberCoreForm"
            .ColFrsName = "MemberCoreForm"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With FollowCode
            .ColEngName = "FollowCode"
            .ColFrsName = "ش.در خواست"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' SetSetting runs after every With block, so anything it assigns to ID is final and cannot
        ' be overwritten by the column configuration above.
        SetSetting()
    End Sub

    ''' <summary>
    ''' Holds flag overrides applied after all columns are configured. At present it only covers the
    ''' ID column, which stays Visible but is kept out of the grid.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class
