''' <summary>
''' Pairs a row type, whose TbName defaults to dbo.VwOwnerRequestAgentMemberCoreCollection, with a
''' column description that exposes only ID. The constructor marks ID hidden and numeric.
''' SetSetting, called last, makes ID visible again with ShowInGrid = False, so that is its final
''' state.
''' </summary>
Public Class VwOwnerRequestAgentMemberCoreCollectionEntity
    Public Property TbName As String = "dbo.VwOwnerRequestAgentMemberCoreCollection"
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
Public Class VwOwnerRequestAgentMemberCoreCollection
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

        SetSetting()
    End Sub


    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub

End Class
