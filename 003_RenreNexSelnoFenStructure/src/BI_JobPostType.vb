''' <summary>
''' Holds a job post type row and its column metadata, built the same way as the job kind pair. The
''' entity has TbName, an Integer ID, Description and EntityCode. The constructor configures three
''' ClsColumn objects created by their initializers, then SetSetting leaves ID visible and out of
''' the grid.
''' </summary>
Public Class BI_JobPostTypeEntity
    Public Property TbName As String = "dbo.BI_JobPostType"
    Public Property ID As Integer
    Public Property Description As String
    Public Property EntityCode As String

End Class
Public Class BI_JobPostType
    Inherits BaseDataInfo


    Public Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' SetSetting later turns this to True, so ID does not stay hidden.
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
