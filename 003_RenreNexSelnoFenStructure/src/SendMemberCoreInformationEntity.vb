''' <summary>
''' Plain typed row for the SendMemberCoreInformation table; TbName defaults to
''' "dbo.SendMemberCoreInformation", and ID, MemberCore and MemberCoreInfo are held as Decimal
''' rather than Integer.
''' </summary>
Public Class SendMemberCoreInformationEntity
    Public Property TbName As String = "dbo.SendMemberCoreInformation"
    Public Property ID() As Decimal
    Public Property MemberCore() As Decimal
    Public Property MemberCoreInfo() As Decimal
    Public Property NationalCode() As String
    Public Property MemberShipESNo() As String
    Public Property FullName() As String
    Public Property CreatedDate() As String
    Public Property Creator() As Integer
    Public Property ModifiedDate() As String
    Public Property Modifier() As Integer
End Class
