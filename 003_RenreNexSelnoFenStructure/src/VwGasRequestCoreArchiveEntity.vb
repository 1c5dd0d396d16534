''' <summary>
''' Pairs a record for the dbo.VwGasRequestCoreArchive view with a descriptor class. The record has
''' an ID field, but the descriptor names its single column IDMix.
''' </summary>
Public Class VwGasRequestCoreArchiveEntity
    Public Property TbName() As String = "dbo.VwGasRequestCoreArchive"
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
Public Class VwGasRequestCoreArchive
    Inherits BaseDataInfo
    ''' <summary>
    ''' The property name and both descriptor names agree on IDMix; the constructor later sets
    ''' Visible to true and keeps the column out of the grid.
    ''' </summary>
    Public Property IDMix As New ClsColumn With {.ColEngName = "IDMix", .ColFrsName = "IDMix", .Visible = false, .DefineType = "numeric", .IsForignKey = false}
    Public Sub New()
        SetSetting()
    End Sub
    Private Sub SetSetting()
        IDMix.ShowInGrid = false
        IDMix.Visible = true
    End Sub
End Class
