''' <summary>
''' Carries one row of the disjunction request table as plain typed properties with no behavior,
''' mirroring most of the columns described in DisjunctionCore. TbName defaults to the
''' schema-qualified name "disjunction.DisjunctionCore" and can be reassigned on any instance. ID
''' and the reference fields are Decimal, type and status codes are Short, and prices are Integer.
''' Most dates and times are kept as String; EngRegDate and EngMemberDate are the only Date
''' properties.
''' </summary>
Public Class DisjunctionCoreEntity

    Public Property TbName() As String = "disjunction.DisjunctionCore"
    Public Property ID() As Decimal
    Public Property DisjunctionProjectNID() As Decimal
    Public Property MW_DisjunctionType() As Short
    Public Property MW_DisjunctionStatuse() As Short
    Public Property MainMetrajOwner() As Double
    Public Property MainMetraj() As Double
    Public Property FloorCount() As Short
    Public Property DateTimeSmsToMember() As String
    Public Property DateTimeSmsToOwner() As String
    Public Property MemberCoreSupp() As Decimal
    Public Property DisjunctionMemberCoreCapcity() As Decimal
    Public Property Modifier() As Integer
    Public Property ModifiedDate() As String
    Public Property Creator() As Integer
    Public Property CreatedDate() As String
    Public Property BI_DisjunctionTarrif() As Integer
    Public Property TotalPriceValue() As Integer
    Public Property BasePriceValue() As Integer
    Public Property PriceValue() As Integer
    Public Property OwnerRegisterInfo() As Decimal
    Public Property UserConfirmFishOwner() As String
    Public Property DateConfirmFishOwner() As String
    Public Property ExpireDatePay() As String
    Public Property FishNO() As String
    Public Property FishPrintDate() As String
    Public Property PayNo() As String
    Public Property ConfirmMemberDateTime() As String
    Public Property EngRegDate() As Date
    Public Property EngMemberDate() As Date
    Public Property MemberCoreForm() As Decimal
    Public Property FollowCode() As String
    Public Property RegSubPlak() As String
    Public Property RegMainPlak() As String
End Class
