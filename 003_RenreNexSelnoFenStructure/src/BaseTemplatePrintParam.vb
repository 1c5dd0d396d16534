''' <summary>
''' Column metadata for a print-parameter record with course, task and request-type foreign keys.
''' The constructor creates five ClsColumn objects and gives each an English name, a label,
''' visibility and grid flags, a type tag and a foreign-key flag. It then calls SetSetting, so the
''' ID column ends up visible but out of the grid.
''' </summary>
Public Class BaseTemplatePrintParam
    Inherits BaseDataInfo
    Public Property ID() As ClsColumn
    Public Property MW_MemberCourse() As ClsColumn
    Public Property MW_MemberTask() As ClsColumn
    Public Property BI_ProjectReqType() As ClsColumn
    Public Property Description() As ClsColumn

    Public Sub New()
        ID = New ClsColumn

        MW_MemberCourse = New ClsColumn
        MW_MemberTask = New ClsColumn
        BI_ProjectReqType = New ClsColumn
        Description = New ClsColumn


        ' Visible is set to False here, but SetSetting resets it to True once all blocks have run.
        With ID

            .ColEngName = "ID"

            .ColFrsName = "ID"

            .Visible = False

            .DefineType = "numeric"

            .IsForignKey = False

        End With


        With MW_MemberCourse

            .ColEngName = "MW_MemberCourse"

            .ColFrsName = "رشته"

            .Visible = True

            .ShowInGrid = True

            .DefineType = "numeric"

            .IsForignKey = True

        End With


        With MW_MemberTask

            .ColEngName = "MW_MemberTask"

            .ColFrsName = "صلاحیت"

            .Visible = True

            .ShowInGrid = True

            .DefineType = "numeric"

            .IsForignKey = True

        End With


        With BI_ProjectReqType

            .ColEngName = "BI_ProjectReqType"

            .ColFrsName = "نوع درخواست"

            .Visible = True

            .ShowInGrid = True

            .DefineType = "numeric"

            .IsForignKey = True

        End With


        With Description

            .ColEngName = "Description"

            .ColFrsName = "عنوان"

            .Visible = True

            .DefineType = "string"

            .ShowInGrid = True

            .IsForignKey = False

        End With

        SetSetting()

    End Sub
    ''' <summary>
    ''' Runs once at the end of New, so changing Visible only in the ID With block has no lasting
    ''' effect.
    ''' </summary>
    Private Sub SetSetting()

        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class
