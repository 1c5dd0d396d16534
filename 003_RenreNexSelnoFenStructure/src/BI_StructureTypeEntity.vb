' Row holder for the table named by TbName; its Integer fields match the numeric columns of
' BI_StructureType, and its dates are strings.
#Region "BI_StructureType Class"
Public Class BI_StructureTypeEntity
#Region "Property"

    Public Property TbName As String = "dbo.BI_StructureType"

    Public Property ID As Integer

    Public Property Description As String


    Public Property EntityCode As String


    Public Property Modifier As Integer


    Public Property ModifiedDate As String


    Public Property Creator As Integer


    Public Property CreatedDate As String

#End Region
End Class
#End Region
