''' <summary>
''' Plain property bag for a dbo.BI_ProjectLicType row, with TbName carrying the table name; it has
''' fewer fields than the BI_ProjectLicType column map.
''' </summary>
Public Class BI_ProjectLicTypeEntity
    Property TbName() As String = "dbo.BI_ProjectLicType"
    Public Property ID As Integer
    Public Property Description As String
    Public Property EntityCode As String
    ''' <summary>
    ''' This is Short, while the other numeric fields are Integer.
    ''' </summary>
    Public Property MW_ProjectLicCalcType As Short
    Public Property PercentProject As Integer
    Public Property MW_ProjectCalcGroupType As Integer
    Public Property Modifier As Integer
    Public Property ModifiedDate As String
    Public Property Creator As Integer
    Public Property CreatedDate As String
    Public Property MaxES As Integer
    Public Property MaxED As Integer
    Public Property MaxOwner As Integer

End Class
