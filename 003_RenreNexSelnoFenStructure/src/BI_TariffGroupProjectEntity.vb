''' <summary>
''' Row holder for the tariff group project table named by TbName, holding the MinFloor/MaxFloor and
''' MinMetraj/MaxMetraj bounds, PricePerMeter, Modifier and Creator as Int32, and its dates as
''' strings.
''' </summary>
Public Class BI_TariffGroupProjectEntity

    Public Property TbName As String = "dbo.BI_TariffGroupProject"

    Public Property ID As Int32

    Public Property Description As String


    Public Property MinFloor As Int32


    Public Property MaxFloor As Int32

    Public Property MinMetraj As Int32

    Public Property MaxMetraj As Int32

    Public Property Modifier As Int32


    Public Property ModifiedDate As String


    Public Property Creator As Int32


    Public Property CreatedDate As String
    Public Property PricePerMeter As Int32

End Class
