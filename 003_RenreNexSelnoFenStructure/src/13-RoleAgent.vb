''' <summary>
''' Follows the same two-part pattern for the RoleAgent table. RoleAgentEntity is a plain row with
''' TbName defaulting to "dbo.RoleAgent", and RoleAgent holds ClsColumn metadata for ID, Description
''' and EntityCode. The constructor fills those columns before SetSetting overrides ID.
''' </summary>
Public Class RoleAgentEntity
    Public Property TbName As String = "dbo.RoleAgent"
    Public Property ID() As Integer
    Public Property Description() As String
    Public Property EntityCode() As Integer
End Class

Public Class RoleAgent
    Inherits BaseDataInfo

    Private M_ID As New ClsColumn
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property


    Private M_Description As New ClsColumn
    Public Property Description() As ClsColumn
        Get
            Return M_Description
        End Get
        Set(ByVal value As ClsColumn)
            M_Description = value
        End Set
    End Property

    Private M_EntityCode As New ClsColumn
    Public Property EntityCode() As ClsColumn
        Get
            Return M_EntityCode
        End Get
        Set(ByVal value As ClsColumn)
            M_EntityCode = value
        End Set
    End Property

    Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Description and EntityCode both carry ColFrsName values distinct from their ColEngName,
        ' and neither sets ShowInGrid here.
        With Description
            .ColEngName = "Description"
            .ColFrsName = "نقش کاربری"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With EntityCode
            .ColEngName = "EntityCode"
            .ColFrsName = "کد نقش کاربری"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Called last so its ID settings, ShowInGrid False and Visible True, win over the False
        ' written in the ID With block.
        SetSetting()
    End Sub
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class
