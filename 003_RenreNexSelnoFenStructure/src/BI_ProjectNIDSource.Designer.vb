Public Class BI_ProjectNIDSource
    Inherits BaseDataInfo
    Property ID As New ClsColumn
    Property Description As New ClsColumn
    Property EntityCode As New ClsColumn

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

        SetSetting()
    End Sub
    Private Sub SetSetting()
        With ID
            .ShowInGrid = False
            .Visible = True
        End With
    End Sub
End Class
