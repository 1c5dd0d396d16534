''' <summary>
''' Holds one row of the dbo.MemberCore table as plain auto-properties, with TbName defaulting to
''' that table name and no methods. Identifiers and counts are numeric. All dates, including the
''' FromDateValidation/EndDateValidation pair, are kept as strings.
''' </summary>
Public Class MemberCoreEntity
    Public Property TbName As String = "dbo.MemberCore"
    Public Property ID As Decimal
    Public Property Description As String
    Public Property MemberShipNumber As Decimal
    Public Property MemberShipESNo As String
    Public Property MW_MemberCoreType As Short
    Public Property TaskCount As Integer
    Public Property LeftTaskCount As Integer
    Public Property EsRegion As String
    Public Property PercentCapacity As Decimal
    Public Property MW_Validation As Short
    Public Property BI_ValidationComment As Integer
    Public Property CommentVaidation As String
    ''' <summary>
    ''' These validation dates are strings, so any ordering or range check on them depends on their
    ''' text format rather than on date arithmetic.
    ''' </summary>
    Public Property EndDateValidation As String
    Public Property FromDateValidation As String
    Public Property MW_MemberFreez As Short
    Public Property EffectCoff As Decimal
    Public Property MW_MemberCompanyGroup As Short
    Public Property MemberDate As String
    Public Property Modifier As Integer
    Public Property ModifiedDate As String
    Public Property Creator As Integer
    Public Property CreatedDate As String
    Public Property PortalUserName As String
    Public Property PortalPassword As String
    Public Property MemberCoreParent As Decimal
    Public Property ParentDescription As String
End Class
