''' <summary>
''' Column metadata for a form-template record, with sixteen fields held as ClsColumn objects. The
''' constructor creates all columns, then configures each with an English name, a display label,
''' visibility and grid flags, a type tag and a foreign-key flag. SetSetting runs last and replaces
''' the ID column's flags. Six columns are marked as foreign keys, and each is tagged numeric except
''' BaseFormTemplateResponse.
''' </summary>
Public Class BaseFormTemplate
    Inherits BaseDataInfo
    Public Property ID() As ClsColumn
    Public Property Description() As ClsColumn
    Public Property EntityCode() As ClsColumn
    Public Property MW_BaseFormType() As ClsColumn
    Public Property BaseBookTechTemplateGroup() As ClsColumn
    Public Property HTMLForm() As ClsColumn
    Public Property Modifier() As ClsColumn
    Public Property ModifiedDate() As ClsColumn
    Public Property Creator() As ClsColumn
    Public Property CreatedDate() As ClsColumn
    Public Property BI_BaseFormTemplateGroup() As ClsColumn
    Public Property MW_BaseFormUploadTemplate() As ClsColumn
    Public Property MW_Validation() As ClsColumn
    Public Property FileUrl() As ClsColumn
    Public Property MaxSizInM() As ClsColumn
    Public Property BaseFormTemplateResponse() As ClsColumn

    Public Sub New()
        ' All sixteen columns are created before any is configured, so the With blocks below can
        ' run in any order.
        ID = New ClsColumn

        Description = New ClsColumn
        EntityCode = New ClsColumn
        MW_BaseFormType = New ClsColumn
        BaseBookTechTemplateGroup = New ClsColumn
        HTMLForm = New ClsColumn
        Modifier = New ClsColumn
        ModifiedDate = New ClsColumn
        Creator = New ClsColumn
        CreatedDate = New ClsColumn
        BI_BaseFormTemplateGroup = New ClsColumn
        MW_BaseFormUploadTemplate = New ClsColumn
        MW_Validation = New ClsColumn
        FileUrl = New ClsColumn
        MaxSizInM = New ClsColumn
        BaseFormTemplateResponse = New ClsColumn


        ' ID is tagged numeric and is not a foreign key. Its visibility here is provisional
        ' because SetSetting overrides it.
        With ID

            .ColEngName = "ID"

            .ColFrsName = "ID"

            .Visible = False

            .DefineType = "numeric"

            .IsForignKey = False

        End With


        ' Every column that sets ShowInGrid True also carries a translated label. The five columns
        ' that keep English labels never set it to True.
        With Description

            .ColEngName = "Description"

            .ColFrsName = "عنوان"

            .Visible = True

            .ShowInGrid = True

            .DefineType = "string"

            .IsForignKey = False

        End With


        With EntityCode

            .ColEngName = "EntityCode"

            .ColFrsName = "کد"

            .Visible = True

            .ShowInGrid = True

            .DefineType = "string"

            .IsForignKey = False

        End With


        With MW_BaseFormType

            .ColEngName = "MW_BaseFormType"

            .ColFrsName = "نوع"

            .Visible = True

            .ShowInGrid = True

            .DefineType = "numeric"

            .IsForignKey = True

        End With


        With BaseBookTechTemplateGroup

            .ColEngName = "BaseBookTechTemplateGroup"

            .ColFrsName = "گروه فرم خدمات مهندسی"

            .Visible = True

            .ShowInGrid = True

            .DefineType = "numeric"

            .IsForignKey = True

        End With


        ' HTMLForm is the only hidden column besides ID, and it sets no ShowInGrid value.
        With HTMLForm

            .ColEngName = "HTMLForm"

            .ColFrsName = "HTMLForm"

            .Visible = False

            .DefineType = "string"

            .IsForignKey = False

        End With


        ' Modifier, ModifiedDate and Creator are visible but never set ShowInGrid. CreatedDate, by
        ' contrast, gets a translated label and ShowInGrid True.
        With Modifier

            .ColEngName = "Modifier"

            .ColFrsName = "Modifier"

            .Visible = True

            .DefineType = "numeric"

            .IsForignKey = False

        End With


        With ModifiedDate

            .ColEngName = "ModifiedDate"

            .ColFrsName = "ModifiedDate"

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


        With CreatedDate

            .ColEngName = "CreatedDate"

            .ColFrsName = "تاریخ ایجاد"

            .Visible = True

            .ShowInGrid = True

            .DefineType = "string"

            .IsForignKey = False

        End With


        ' This block and the next give the same label, so only ColEngName tells these two columns
        ' apart.
        With BI_BaseFormTemplateGroup

            .ColEngName = "BI_BaseFormTemplateGroup"

            .ColFrsName = "نوع قالب"

            .Visible = True

            .ShowInGrid = True

            .DefineType = "numeric"

            .IsForignKey = True

        End With


        With MW_BaseFormUploadTemplate

            .ColEngName = "MW_BaseFormUploadTemplate"

            .ColFrsName = "نوع قالب"

            .Visible = True

            .ShowInGrid = True

            .DefineType = "numeric"

            .IsForignKey = True

        End With


        With MW_Validation

            .ColEngName = "MW_Validation"

            .ColFrsName = "اعتبار"

            .Visible = True

            .ShowInGrid = True

            .DefineType = "numeric"

            .IsForignKey = True

        End With


        With FileUrl

            .ColEngName = "FileUrl"

            .ColFrsName = "فایل"

            .Visible = True

            .ShowInGrid = True

            .DefineType = "string"

            .IsForignKey = False

        End With


        With MaxSizInM

            .ColEngName = "MaxSizInM"

            .ColFrsName = "حداکثرسایز"

            .Visible = True

            .ShowInGrid = True

            .DefineType = "string"

            .IsForignKey = False

        End With


        With BaseFormTemplateResponse

            .ColEngName = "BaseFormTemplateResponse"

            .ColFrsName = "نامه پاسخ"

            .Visible = True

            .ShowInGrid = True

            .DefineType = "string"

            .IsForignKey = True

        End With

        ' Runs after every With block: the ID block has already set Visible to False, and
        ' SetSetting turns it back to True.
        SetSetting()

    End Sub
    ''' <summary>
    ''' Keeps ID out of the grid while leaving the column itself visible.
    ''' </summary>
    Private Sub SetSetting()

        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class
