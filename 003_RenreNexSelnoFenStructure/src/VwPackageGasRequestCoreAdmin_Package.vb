''' <summary>
''' Holds rows of dbo.VwPackageGasRequestCoreAdmin_Package, the default TbName, with the same
''' request fields as the non-package entity. Its column class describes ID alone.
''' </summary>
Public Class VwPackageGasRequestCoreAdmin_PackageEntity
    Public Property TbName As String = "dbo.VwPackageGasRequestCoreAdmin_Package"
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
Public Class VwPackageGasRequestCoreAdmin_Package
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

        ' Called last on purpose. It turns the Visible = False set above into True and sets
        ' ShowInGrid = False, so ID is visible but never a grid column.
        SetSetting()
    End Sub


    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub

End Class
