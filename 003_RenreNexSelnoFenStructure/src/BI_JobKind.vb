''' <summary>
''' Holds a job kind row, with TbName preset to the table name, an Integer ID and two text fields.
''' BI_JobKind carries the matching column metadata: Description and EntityCode are visible grid
''' columns typed string. ID ends visible but outside the grid, because SetSetting runs after every
''' With block.
''' </summary>
Public Class BI_JobKindEntity
    Public Property TbName As String = "dbo.BI_JobKind"
    Public Property ID As Integer
    Public Property Description As String
    Public Property EntityCode As String

End Class
Public Class BI_JobKind
    Inherits BaseDataInfo

    Public Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' This hidden flag is temporary, since SetSetting sets ID to Visible True at the end
            ' of New.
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
