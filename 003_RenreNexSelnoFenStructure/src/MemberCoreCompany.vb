''' <summary>
''' Describes the thirteen columns of the member company link for the RenreNex.BaseDataInfo base.
''' The constructor fills each ClsColumn with an English name, a display caption, a type tag, and
''' flags for form visibility, grid display, report visibility and foreign key. It then calls
''' SetSetting last, so the ID settings there override the ID block. The column names match the
''' property names of MemberCoreCompanyEntity, except that the entity also carries TbName and two
''' history values.
''' </summary>
Public Class MemberCoreCompany
    Inherits RenreNex.BaseDataInfo
#Region "Properties"
    Public Property ID As New ClsColumn
    Public Property MemberCore As New ClsColumn
    Public Property MemberCorePersonel As New ClsColumn
    Public Property MW_MemberTask As New ClsColumn
    Public Property MW_MemberCourse As New ClsColumn
    Public Property MW_MemberDegree As New ClsColumn
    Public Property RegisterCapacity As New ClsColumn
    Public Property EffectCoff As New ClsColumn
    Public Property FinalCapacity As New ClsColumn
    Public Property AssignDate As New ClsColumn
    Public Property UnAssignDate As New ClsColumn
    Public Property MW_MemberCompanyActive As New ClsColumn
    Public Property BI_MemberCompanyType As New ClsColumn
#End Region

    Public Sub New()

        ' ID sets no ShowInGrid and no ReportVisible here. Its grid and visibility flags come from
        ' SetSetting, which runs after this block.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False

        End With
        ' MemberCore and MemberCorePersonel are both numeric foreign keys, shown on the form, in
        ' the grid and in reports. They match the Decimal properties of the same names in
        ' MemberCoreCompanyEntity.
        With Me.MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "شرکت"
            .Visible = True
            .ShowInGrid = True
            .ReportVisible = True
            .DefineType = "numeric"
            .IsForignKey = True


        End With

        With MemberCorePersonel
            .ColEngName = "MemberCorePersonel"
            .ColFrsName = "عضو حقیقی"
            .Visible = True
            .ShowInGrid = True
            .ReportVisible = True
            .DefineType = "numeric"
            .IsForignKey = True

        End With




        ' MW_MemberTask, MW_MemberCourse and MW_MemberDegree are hidden from the form and the grid
        ' but kept in reports. Unlike MW_MemberCompanyActive, they are not flagged as foreign
        ' keys.
        With Me.MW_MemberTask
            .ColEngName = "MW_MemberTask"
            .ColFrsName = "صلاحیت"
            .Visible = False
            .ShowInGrid = False
            .ReportVisible = True
            .DefineType = "numeric"
            .IsForignKey = False


        End With
        With Me.MW_MemberCourse
            .ColEngName = "MW_MemberCourse"
            .ColFrsName = "رشته"
            .Visible = False
            .ShowInGrid = False
            .ReportVisible = True
            .DefineType = "numeric"
            .IsForignKey = False

        End With
        With Me.MW_MemberDegree
            .ColEngName = "MW_MemberDegree"
            .ColFrsName = "پایه"
            .Visible = False
            .ShowInGrid = False
            .ReportVisible = True
            .DefineType = "numeric"
            .IsForignKey = False

        End With



        ' RegisterCapacity, EffectCoff and FinalCapacity follow the same report-only pattern. The
        ' entity holds RegisterCapacity as Integer and the other two as Decimal, so only the
        ' latter two can keep a fractional value.
        With RegisterCapacity
            .ColEngName = "RegisterCapacity"
            .ColFrsName = "ظرفیت بعد از درصد"
            .Visible = False
            .ShowInGrid = False
            .ReportVisible = True
            .DefineType = "numeric"
            .IsForignKey = False

        End With
        With EffectCoff
            .ColEngName = "EffectCoff"
            .ColFrsName = "ضریب موثر"
            .Visible = False
            .ShowInGrid = False
            .ReportVisible = True
            .DefineType = "numeric"
            .IsForignKey = False

        End With

        With FinalCapacity
            .ColEngName = "FinalCapacity"
            .ColFrsName = "ظرفیت خالص"
            .Visible = False
            .ShowInGrid = False
            .ReportVisible = True
            .DefineType = "numeric"
            .IsForignKey = False

        End With

        ' AssignDate and UnAssignDate are tagged "string" rather than a date type, which matches
        ' their String properties in MemberCoreCompanyEntity.
        With AssignDate
            .ColEngName = "AssignDate"
            .ColFrsName = "تاریخ ورود"
            .Visible = True
            .ShowInGrid = True
            .ReportVisible = True
            .DefineType = "string"
            .IsForignKey = False

        End With
        With UnAssignDate
            .ColEngName = "UnAssignDate"
            .ColFrsName = "تاریخ خروج"
            .Visible = True
            .ReportVisible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False

        End With
        With Me.MW_MemberCompanyActive
            .ColEngName = "MW_MemberCompanyActive"
            .ColFrsName = "وضعیت عضویت"
            .Visible = True
            .ShowInGrid = True
            .ReportVisible = True
            .DefineType = "numeric"
            .IsForignKey = True

        End With

        ' This is the only foreign key in the class tagged "string". MemberCoreCompanyEntity also
        ' holds it as String, so its key values are text rather than numbers.
        With Me.BI_MemberCompanyType
            .ColEngName = "BI_MemberCompanyType"
            .ColFrsName = "سمت"
            .Visible = True
            .ShowInGrid = True
            .ReportVisible = True
            .DefineType = "string"
            .IsForignKey = True

        End With


        ' This call runs last so that its ID.Visible = True is not undone by the Visible = False
        ' in the ID block.
        SetSetting()

    End Sub

    Private Sub SetSetting()

        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class
