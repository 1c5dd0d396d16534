''' <summary>
''' Holds rows of dbo.VwPlanRequestCoreAdmin, named by the default TbName. A single-column
''' description exposes only the numeric ID.
''' </summary>
Public Class VwPlanRequestCoreAdminEntity
    Public Property TbName As String = "dbo.VwPlanRequestCoreAdmin"
    Public Property ID As Integer
    Public Property Description As String
    Public Property Agent As Integer
    Public Property Mobile As String
    Public Property Address As String
    Public Property ManagmentName As String
    Public Property CustomerAccount As Decimal
    Public Property FollowOrderDay As Integer
    Public Property TimerForLive As Integer

End Class
Public Class VwPlanRequestCoreAdmin
    Inherits BaseDataInfo


    Public Property ID As New ClsColumn

    Public Sub New()
        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = ("ID")
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Because this call follows the ID block, its Visible = True replaces the earlier False.
        ' It also sets ShowInGrid = False.
        SetSetting()
    End Sub


    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub

End Class
