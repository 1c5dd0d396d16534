''' <summary>
''' Pairs a record for the dbo.VwGasSanadList view with a descriptor class for its ID column. The
''' record reuses the same field set as the request views even though it maps a different view.
''' </summary>
Public Class VwGasSanadListEntity
    Public Property TbName() As String = "dbo.VwGasSanadList"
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
Public Class VwGasSanadList
    Inherits BaseDataInfo
    Public Property ID As New ClsColumn With {.ColEngName = "ID", .ColFrsName = "ID", .Visible = false, .DefineType = "numeric", .IsForignKey = false}
    Public Sub New()
        SetSetting()
    End Sub
    Private Sub SetSetting()
        ' Visible true here replaces the false from the initializer, because the constructor body
        ' runs last.
        ID.ShowInGrid = false
        ID.Visible = true
    End Sub
End Class
