''' <summary>
''' Column metadata for a parameter of a form template. The constructor creates five ClsColumn
''' objects and sets each one's names, visibility, type tag and foreign-key flag. It then calls
''' SetSetting, which overrides the ID flags. BaseFormTemplate and MW_ParamType are the two
''' foreign-key columns, and both start hidden.
''' </summary>
Public Class BaseFormParamTemplate
    Inherits BaseDataInfo
    Public Property ID() As ClsColumn
    Public Property BaseFormTemplate() As ClsColumn
    Public Property Description() As ClsColumn
    Public Property MW_ParamType() As ClsColumn
    Public Property ParamOption() As ClsColumn

    Public Sub New()
        ID = New ClsColumn

        BaseFormTemplate = New ClsColumn
        Description = New ClsColumn
        MW_ParamType = New ClsColumn
        ParamOption = New ClsColumn


        With ID

            .ColEngName = "ID"

            .ColFrsName = "ID"

            .Visible = False

            .DefineType = "numeric"

            .IsForignKey = False

        End With


        ' Its ColFrsName repeats the English name, as it does for every column in this class, so
        ' nothing here has a translated label.
        With BaseFormTemplate

            .ColEngName = "BaseFormTemplate"

            .ColFrsName = "BaseFormTemplate"

            .Visible = False

            .DefineType = "numeric"

            .IsForignKey = True

        End With


        With Description

            .ColEngName = "Description"

            .ColFrsName = "Description"

            .Visible = True

            .DefineType = "string"

            .IsForignKey = False

        End With


        With MW_ParamType

            .ColEngName = "MW_ParamType"

            .ColFrsName = "MW_ParamType"

            .Visible = False

            .DefineType = "numeric"

            .IsForignKey = True

        End With


        With ParamOption

            .ColEngName = "ParamOption"

            .ColFrsName = "ParamOption"

            .Visible = True

            .DefineType = "string"

            .IsForignKey = False

        End With

        SetSetting()

    End Sub
    ''' <summary>
    ''' Sets ID.Visible to True and ShowInGrid to False, undoing the Visible False from the
    ''' constructor's ID block.
    ''' </summary>
    Private Sub SetSetting()

        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class
