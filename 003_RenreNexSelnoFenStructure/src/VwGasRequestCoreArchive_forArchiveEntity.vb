''' <summary>
''' Pairs a record for the dbo.VwGasRequestCoreArchive_forArchive view with a matching descriptor
''' class. The class is built like the archive view's, with one IDMix column that the constructor
''' marks visible but keeps out of the grid.
''' </summary>
Public Class VwGasRequestCoreArchive_forArchiveEntity
    Public Property TbName() As String = "dbo.VwGasRequestCoreArchive_forArchive"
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
Public Class VwGasRequestCoreArchive_forArchive
    Inherits BaseDataInfo
    Public Property IDMix As New ClsColumn With {.ColEngName = "IDMix", .ColFrsName = "IDMix", .Visible = false, .DefineType = "numeric", .IsForignKey = false}
    Public Sub New()
        SetSetting()
    End Sub
    Private Sub SetSetting()
        ' These run after the property initializer, so they decide the final ShowInGrid and
        ' Visible values.
        IDMix.ShowInGrid = false
        IDMix.Visible = true
    End Sub
End Class
