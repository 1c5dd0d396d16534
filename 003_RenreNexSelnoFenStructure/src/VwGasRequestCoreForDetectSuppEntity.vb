''' <summary>
''' Pairs a record for the dbo.VwGasRequestCoreForDetectSupp view with a BaseDataInfo subclass
''' holding one ID column descriptor. The initializer creates that descriptor, and SetSetting
''' adjusts it from the constructor.
''' </summary>
Public Class VwGasRequestCoreForDetectSuppEntity
    Public Property TbName() As String = "dbo.VwGasRequestCoreForDetectSupp"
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
Public Class VwGasRequestCoreForDetectSupp
    Inherits BaseDataInfo
    Public Property ID As New ClsColumn With {.ColEngName = "ID", .ColFrsName = "ID", .Visible = false, .DefineType = "numeric", .IsForignKey = false}
    Public Sub New()
        SetSetting()
    End Sub
    Private Sub SetSetting()
        ' ShowInGrid is not given in the initializer, so it is set here, and Visible true replaces
        ' the initializer's false.
        ID.ShowInGrid = false
        ID.Visible = true
    End Sub
End Class
