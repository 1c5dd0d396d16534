''' <summary>
''' Column map for province records: the constructor labels ID, Description, EntityCode and
''' BI_Country, and SetSetting then overrides the visibility of ID.
''' </summary>
Public Class BI_Province
    Inherits BaseDataInfo
    Property ID As New ClsColumn
    Property Description As New ClsColumn
    Property EntityCode As New ClsColumn
    Property BI_Country As New ClsColumn

    Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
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

        ' BI_Country is a hidden foreign key whose label is its English name. It sets no
        ' ShowInGrid, so it keeps ClsColumn's default.
        With BI_Country
            .ColEngName = "BI_Country"
            .ColFrsName = "BI_Country"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' This must run after the With blocks so that ID ends up Visible but off the grid.
        SetSetting()
    End Sub
    Private Sub SetSetting()
        With ID
            .ShowInGrid = False
            .Visible = True
        End With
    End Sub
End Class
