''' <summary>
''' Pairs a record for the dbo.VwGasRequestCorePlan view with a descriptor class. The class's single
''' property is named ID, while the column it describes is named IDMix.
''' </summary>
Public Class VwGasRequestCorePlanEntity
    Public Property TbName() As String = "dbo.VwGasRequestCorePlan"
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
Public Class VwGasRequestCorePlan
    Inherits BaseDataInfo
    ''' <summary>
    ''' Anything that reads ColEngName or ColFrsName sees IDMix, not ID; SetSetting later makes the
    ''' column visible and keeps it out of the grid.
    ''' </summary>
    Public Property ID As New ClsColumn With {.ColEngName = "IDMix", .ColFrsName = "IDMix", .Visible = false, .DefineType = "numeric", .IsForignKey = false}
    Public Sub New()
        SetSetting()
    End Sub
    Private Sub SetSetting()
        ID.ShowInGrid = false
        ID.Visible = true
    End Sub
End Class
