''' <summary>
''' Column metadata for a record that ties a form template to a course and a task, with a validation
''' column and audit fields. The constructor creates nine ClsColumn objects and configures each
''' one's names, flags, type tag and foreign-key marker. It finishes with SetSetting, which
''' overrides ID. Here Modifier is a foreign key and a grid column with a translated label.
''' </summary>
Public Class BaseFormTemplateTaskCourse
    Inherits BaseDataInfo
    Public Property ID() As ClsColumn
    Public Property BaseFormTemplate() As ClsColumn
    Public Property MW_MemberCourse() As ClsColumn
    Public Property MW_MemberTask() As ClsColumn
    Public Property CreatedDate() As ClsColumn
    Public Property Creator() As ClsColumn
    Public Property MW_Validation() As ClsColumn
    Public Property Modifier() As ClsColumn
    Public Property ModifiedDate() As ClsColumn

    Public Sub New()
        ID = New ClsColumn

        BaseFormTemplate = New ClsColumn
        MW_MemberCourse = New ClsColumn
        MW_MemberTask = New ClsColumn
        CreatedDate = New ClsColumn
        Creator = New ClsColumn
        MW_Validation = New ClsColumn
        Modifier = New ClsColumn
        ModifiedDate = New ClsColumn


        With ID

            .ColEngName = "ID"

            .ColFrsName = "ID"

            .Visible = False

            .DefineType = "numeric"

            .IsForignKey = False

        End With


        ' A numeric foreign key, matching the Decimal ID of BaseFormTemplateEntity and the Decimal
        ' BaseFormTemplate in the task-course entity.
        With BaseFormTemplate

            .ColEngName = "BaseFormTemplate"

            .ColFrsName = "نوع نامه"

            .Visible = True

            .ShowInGrid = True

            .DefineType = "numeric"

            .IsForignKey = True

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


        ' CreatedDate and Creator never set ShowInGrid and keep English labels, while ModifiedDate
        ' and Modifier below are flagged for the grid.
        With CreatedDate

            .ColEngName = "CreatedDate"

            .ColFrsName = "CreatedDate"

            .Visible = True

            .DefineType = "string"

            .IsForignKey = False

        End With


        With Creator

            .ColEngName = "Creator"

            .ColFrsName = "Creator"

            .Visible = True

            .DefineType = "numeric"

            .IsForignKey = False

        End With


        With MW_Validation

            .ColEngName = "MW_Validation"

            .ColFrsName = "اعتبار"

            .Visible = True

            .ShowInGrid = True

            .DefineType = "numeric"

            .IsForignKey = True

        End With


        ' Modifier is visible in the grid with IsForignKey True and stays numeric, matching the
        ' Int32 Modifier in the entity.
        With Modifier

            .ColEngName = "Modifier"

            .ColFrsName = "ویرایشگر"

            .Visible = True

            .ShowInGrid = True

            .DefineType = "numeric"

            .IsForignKey = True

        End With


        With ModifiedDate

            .ColEngName = "ModifiedDate"

            .ColFrsName = "تاریخ ویرایش"

            .Visible = True

            .ShowInGrid = True

            .DefineType = "string"

            .IsForignKey = False

        End With

        ' The last step of construction; it turns ID.Visible from the False set above to True.
        SetSetting()

    End Sub
    ''' <summary>
    ''' Keeps ID out of the grid but leaves it visible.
    ''' </summary>
    Private Sub SetSetting()

        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class
