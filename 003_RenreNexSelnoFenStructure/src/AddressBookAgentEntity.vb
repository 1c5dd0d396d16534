''' <summary>
''' Holds one dbo.AddressBookAgent row as plain values. ID and MemberCore are Decimal,
''' MW_AddressBookType is Int16, and dates are strings.
''' </summary>
Public Class AddressBookAgentEntity

    Public Property TbName As String = "dbo.AddressBookAgent"

    Public Property ID As Decimal
    Public Property Description As String
    Public Property MW_AddressBookType As Int16
    Public Property MemberCore As Decimal
    Public Property Modifier As Int32
    Public Property ModifiedDate As String
    Public Property Creator As Int32
    Public Property CreatedDate As String

End Class
