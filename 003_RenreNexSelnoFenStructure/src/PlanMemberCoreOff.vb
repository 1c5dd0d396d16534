''' <summary>
''' Defines column metadata for an off period of a MemberCore within a BI_PlanRefStartDate period,
''' with from and end dates and a created date, and no modifier or creator fields. The constructor
''' configures each ClsColumn in turn, and SetSetting then adjusts ID last. The MemberShipESNo
''' column is the one entry that does not name a plain column of this table.
''' </summary>
Public Class PlanMemberCoreOff
    Inherits BaseDataInfo
    Public Property ID As ClsColumn = New ClsColumn()
    Public Property BI_PlanRefStartDate As ClsColumn = New ClsColumn()
    Public Property MemberCore As ClsColumn = New ClsColumn()
    Public Property MemberShipESNo As ClsColumn = New ClsColumn()
    Public Property FromOffDate As ClsColumn = New ClsColumn()
    Public Property EndOffDate As ClsColumn = New ClsColumn()
    Public Property CreatedDate As ClsColumn = New ClsColumn()
    Public Sub New()
        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.BI_PlanRefStartDate
            .ColEngName = "BI_PlanRefStartDate"
            .ColFrsName = "دوره"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            ' BI_PlanRefStartDate and MemberCore are both flagged as foreign keys.
            .IsForignKey = True
        End With
        With Me.MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "عضو"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.MemberShipESNo
            ' This is a dotted path through MemberCore rather than a plain column name.
            ' PlanMemberCoreOffEntity has no matching property, so the column exists only in this
            ' metadata class.
            .ColEngName = "MemberCore.MemberShipESNo"
            .ColFrsName = "شماره عضویت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            ' MemberShipESNo is not flagged as a foreign key, even though its name follows a
            ' reference path.
            .IsForignKey = False
        End With
        With Me.FromOffDate
            .ColEngName = "FromOffDate"
            .ColFrsName = "از تاریخ"
            .Visible = True
            .ShowInGrid = True
            ' FromOffDate and EndOffDate are typed as string, so any date ordering or range check
            ' has to happen outside this class.
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.EndOffDate
            .ColEngName = "EndOffDate"
            .ColFrsName = "تاتاریخ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' This call runs last so that the ID overrides win.
        SetSetting()
    End Sub

    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub
End Class
