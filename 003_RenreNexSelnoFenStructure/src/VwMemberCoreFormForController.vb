''' <summary>
''' Pairs a row type, whose TbName defaults to dbo.VwMemberCoreFormForController, with a one-column
''' description. Its ID column is hidden, then made visible again by SetSetting but kept out of the
''' grid.
''' </summary>
Public Class VwMemberCoreFormForControllerEntity
    Public Property TbName As String = "dbo.VwMemberCoreFormForController"
    Public Property ID As Integer

End Class
Public Class VwMemberCoreFormForController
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
