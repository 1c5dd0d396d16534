''' <summary>
''' Row holder for the tariff group member table named by TbName, in which the three MW_ fields are
''' Int16 and ID, PriceValue, Modifier and Creator are Int32.
''' </summary>
Public Class BI_TariffGroupMemberEntity

    Public Property TbName As String = "dbo.BI_TariffGroupMember"
    Public Property ID As Int32
    Public Property MW_TariffGroupProjectType As Int16
    Public Property Description As String
    Public Property FromDate As String
    Public Property EndDate As String
    Public Property TariffYear As String
    Public Property MW_TariffGrouLicType As Int16
    Public Property MW_MemberCoreType As Int16
    Public Property PriceValue As Int32
    Public Property Modifier As Int32
    Public Property ModifiedDate As String
    Public Property Creator As Int32
    Public Property CreatedDate As String

End Class
