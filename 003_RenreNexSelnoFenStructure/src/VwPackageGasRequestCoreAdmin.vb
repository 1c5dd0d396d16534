''' <summary>
''' Holds request rows named by TbName dbo.VwPackageGasRequestCoreAdmin, with Agent, Mobile,
''' Address, CustomerAccount and timing fields. The matching column class describes only ID.
''' </summary>
Public Class VwPackageGasRequestCoreAdminEntity
    Public Property TbName As String = "dbo.VwPackageGasRequestCoreAdmin"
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
Public Class VwPackageGasRequestCoreAdmin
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

        ' Runs after the ID block, so its Visible = True replaces the False set just above. ID
        ' ends up visible but out of the grid.
        SetSetting()
    End Sub


    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub

End Class
