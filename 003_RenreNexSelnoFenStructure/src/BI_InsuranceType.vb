''' <summary>
''' Holds an insurance type row, with ID, Description, EntityCode and TbName preset to the table
''' name. BI_InsuranceType carries the matching column metadata: both text columns are visible and
''' shown in the grid. ID ends up visible but kept out of the grid, because SetSetting runs after
''' its With block.
''' </summary>
Public Class BI_InsuranceTypeEntity
    Public Property TbName As String = "dbo.BI_InsuranceType"
    Public Property ID As Integer
    Public Property Description As String
    Public Property EntityCode As String

End Class
Public Class BI_InsuranceType
    Inherits BaseDataInfo

    Public Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' SetSetting replaces this, leaving ID with Visible True.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With EntityCode
            .ColEngName = "EntityCode"
            .ColFrsName = "کد"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        Me.SetSetting()
    End Sub

    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub


#Region "Attributes"

    Public Property ID As ClsColumn = New ClsColumn
    Public Property Description As ClsColumn = New ClsColumn
    Public Property EntityCode As ClsColumn = New ClsColumn

#End Region

End Class
