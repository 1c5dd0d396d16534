''' <summary>
''' Holds one row of dbo.OwnerRegisterInfo as typed values: personal details, contact numbers, city,
''' and creation and modification data, with dates kept as strings.
''' </summary>
Public Class OwnerRegisterInfoEntity
    Property TbName() As String = "dbo.OwnerRegisterInfo"

    Public Property ID() As Decimal
    ''' <summary>
    ''' RegisterMobile is a Decimal, whereas Mobile is a String.
    ''' </summary>
    Public Property RegisterMobile() As Decimal
    Public Property MainBusinessPhoneNumber() As String
    Public Property FirstName() As String
    Public Property LastName() As String
    Public Property FullName() As String
    Public Property FatherName() As String
    Public Property NationalCode() As String
    Public Property Mobile() As String
    Public Property BI_City() As Integer
    Public Property Modifier() As Integer
    Public Property ModifiedDate() As String
    Public Property Creator() As Integer
    Public Property CreatedDate() As String
    Public Property PhoneNumber() As String

    Public Property MW_Gender() As Short 'جنسیت
    Public Property BirthDate() As String

End Class
