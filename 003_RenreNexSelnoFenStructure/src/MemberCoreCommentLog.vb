''' <summary>
''' Describes the five columns of the member comment log for the RenreNex.BaseDataInfo base. Each
''' public ClsColumn is created by its initializer, and the constructor then fills it with an
''' English name, a display caption, a type tag, visibility flags and a foreign-key flag. The
''' constructor ends by calling SetSetting, which changes the ID column after the ID block has run.
''' </summary>
Public Class MemberCoreCommentLog
    Inherits RenreNex.BaseDataInfo
#Region "Properties"
    Public Property ID As New ClsColumn
    Public Property MemberCore As New ClsColumn
    Public Property UserComment As New ClsColumn
    Public Property DateAndTime As New ClsColumn
    Public Property UserFullName As New ClsColumn

#End Region

    Public Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False

        End With
        With Me.MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "عضو"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True

        End With
        With Me.UserComment
            .ColEngName = "UserComment"
            .ColFrsName = "توضیحات"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False

        End With
        With Me.DateAndTime
            .ColEngName = "DateAndTime"
            .ColFrsName = "تاریخ و ساعت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False

        End With


        With Me.UserFullName
            .ColEngName = "UserFullName"
            .ColFrsName = "کاربر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False

        End With
        ' This call must stay after the ID block. SetSetting turns ID.Visible back to True, so
        ' calling it earlier would let that block reset the flag to False.
        SetSetting()

    End Sub
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class
