''' <summary>
''' Pairs a record for the dbo.VwGasRequestCoreSupp view, which has the same nine data fields as the
''' other request views, with a descriptor class. That class holds one ID column, adjusted in its
''' constructor.
''' </summary>
Public Class VwGasRequestCoreSuppEntity
    Public Property TbName() As String = "dbo.VwGasRequestCoreSupp"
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
Public Class VwGasRequestCoreSupp
    Inherits BaseDataInfo
    Public Property ID As New ClsColumn With {.ColEngName = "ID", .ColFrsName = "ID", .Visible = false, .DefineType = "numeric", .IsForignKey = false}
    Public Sub New()
        SetSetting()
    End Sub
    Private Sub SetSetting()
        ' Because the constructor body runs after the initializer, these values are final: ID is
        ' visible but not shown in the grid.
        ID.ShowInGrid = false
        ID.Visible = true
    End Sub
End Class
