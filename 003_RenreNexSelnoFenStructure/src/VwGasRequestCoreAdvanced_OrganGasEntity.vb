''' <summary>
''' Holds one row of the dbo.VwGasRequestCoreAdvanced_OrganGas view as a plain record. It pairs that
''' record with a BaseDataInfo subclass that describes only its ID column, and that class's
''' constructor calls SetSetting to adjust the descriptor.
''' </summary>
Public Class VwGasRequestCoreAdvanced_OrganGasEntity
    Public Property TbName() As String = "dbo.VwGasRequestCoreAdvanced_OrganGas"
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
Public Class VwGasRequestCoreAdvanced_OrganGas
    Inherits BaseDataInfo
    Public Property ID As New ClsColumn With {.ColEngName = "ID", .ColFrsName = "ID", .Visible = false, .DefineType = "numeric", .IsForignKey = false}
    Public Sub New()
        SetSetting()
    End Sub
    Private Sub SetSetting()
        ' Property initializers run before the constructor body, so these assignments win: ID ends
        ' with Visible true and ShowInGrid false.
        ID.ShowInGrid = false
        ID.Visible = true
    End Sub
End Class
