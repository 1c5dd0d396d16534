''' <summary>
''' Holds one dbo.AccountNumberCity row as plain values, named like AccountNumberCity's columns,
''' with Int32 numbers and string dates.
''' </summary>
Public Class AccountNumberCityEntity

    Public Property TbName As String = "dbo.AccountNumberCity"

    Public Property ID As Int32
    Public Property BI_City As Int32
    Public Property AccountNumber As String
    Public Property ShebaCode As String
    Public Property Modifier As Int32
    Public Property ModifiedDate As String
    Public Property Creator As Int32
    Public Property CreatedDate As String

End Class
