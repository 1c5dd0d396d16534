''' <summary>
''' Pairs an entity with a column description. The entity's TbName defaults to
''' dbo.VwMemberCoreRequestFromComplainantForMember, and it carries fields such as Agent, Mobile and
''' CustomerAccount. The description declares only ID. The constructor first sets ID.Visible =
''' False; SetSetting then runs last, restoring Visible = True and setting ShowInGrid = False.
''' </summary>
Public Class VwMemberCoreRequestFromComplainantForMemberEntity
    Public Property TbName As String = "dbo.VwMemberCoreRequestFromComplainantForMember"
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
Public Class VwMemberCoreRequestFromComplainantForMember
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
