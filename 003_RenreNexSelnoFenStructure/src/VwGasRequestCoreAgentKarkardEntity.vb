''' <summary>
''' Pairs a record for the dbo.VwGasRequestCoreAgentKarkard view with a column descriptor class. The
''' record's TbName default carries the view name with its dbo schema, and the descriptor class
''' exposes just ID.
''' </summary>
Public Class VwGasRequestCoreAgentKarkardEntity
    Public Property TbName() As String = "dbo.VwGasRequestCoreAgentKarkard"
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
Public Class VwGasRequestCoreAgentKarkard
    Inherits BaseDataInfo
    Public Property ID As New ClsColumn With {.ColEngName = "ID", .ColFrsName = "ID", .Visible = false, .DefineType = "numeric", .IsForignKey = false}
    Public Sub New()
        SetSetting()
    End Sub
    Private Sub SetSetting()
        ' After construction the ID descriptor stands at Visible true, ShowInGrid false,
        ' DefineType numeric and IsForignKey false.
        ID.ShowInGrid = false
        ID.Visible = true
    End Sub
End Class
