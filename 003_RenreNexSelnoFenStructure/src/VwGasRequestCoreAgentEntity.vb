''' <summary>
''' Follows the same record and single-column descriptor pattern for the dbo.VwGasRequestCoreAgent
''' view; the record's fields match the other request views, and only the TbName default differs.
''' </summary>
Public Class VwGasRequestCoreAgentEntity
    Public Property TbName() As String = "dbo.VwGasRequestCoreAgent"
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
Public Class VwGasRequestCoreAgent
    Inherits BaseDataInfo
    Public Property ID As New ClsColumn With {.ColEngName = "ID", .ColFrsName = "ID", .Visible = false, .DefineType = "numeric", .IsForignKey = false}
    Public Sub New()
        SetSetting()
    End Sub
    Private Sub SetSetting()
        ' Replaces the initializer's Visible false with true, because the constructor body runs
        ' after property initializers; ShowInGrid is set false here.
        ID.ShowInGrid = false
        ID.Visible = true
    End Sub
End Class
