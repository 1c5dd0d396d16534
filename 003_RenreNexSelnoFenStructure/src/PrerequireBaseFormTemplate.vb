''' <summary>
''' Defines column metadata for a row that pairs two form templates, BaseFormTemplate and
''' PreBaseFormTemplate, with no audit columns. The constructor sets up each ClsColumn, and
''' SetSetting then leaves ID visible but out of the grid.
''' </summary>
Public Class PrerequireBaseFormTemplate
    Inherits BaseDataInfo
    Public Property ID As ClsColumn = New ClsColumn()
    Public Property BaseFormTemplate As ClsColumn = New ClsColumn()
    Public Property PreBaseFormTemplate As ClsColumn = New ClsColumn()

    Public Sub New()
        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.BaseFormTemplate
            .ColEngName = "BaseFormTemplate"
            .ColFrsName = "قالب نامه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.PreBaseFormTemplate
            .ColEngName = "PreBaseFormTemplate"
            .ColFrsName = "نامه پیش نیاز"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            ' This is the second numeric foreign key, so together with BaseFormTemplate each row
            ' holds a pair of template references.
            .IsForignKey = True
        End With
        SetSetting()
    End Sub

    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub
End Class
