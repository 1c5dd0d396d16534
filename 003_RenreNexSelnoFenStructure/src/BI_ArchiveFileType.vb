''' <summary>
''' Describes the columns of an archive-file-type record as metadata, with one ClsColumn per field,
''' on top of the BaseDataInfo base class. The constructor first creates every column object. It
''' then fills each one in its own With block with an English name, a display label, visibility and
''' grid flags, a type tag and a foreign-key flag. SetSetting is called last, so its ID values
''' replace the ones set earlier in the constructor. Four columns are marked as foreign keys.
''' </summary>
Public Class BI_ArchiveFileType
    Inherits BaseDataInfo
    Public Property ID() As ClsColumn
    Public Property Description() As ClsColumn
    Public Property MW_FileGroupType() As ClsColumn
    Public Property MW_FilesType() As ClsColumn
    Public Property MW_BaseGroupProjectType() As ClsColumn
    Public Property EntityCode() As ClsColumn
    Public Property Modifier() As ClsColumn
    Public Property ModifiedDate() As ClsColumn
    Public Property Creator() As ClsColumn
    Public Property CreatedDate() As ClsColumn
    Public Property MW_SubSystemFile() As ClsColumn

    Public Sub New()
        ' Every property is given a new ClsColumn before any With block runs. A With block on a
        ' property that was still Nothing would throw a NullReferenceException.
        ID = New ClsColumn

        Description = New ClsColumn
        MW_FileGroupType = New ClsColumn
        MW_FilesType = New ClsColumn
        MW_BaseGroupProjectType = New ClsColumn
        EntityCode = New ClsColumn
        Modifier = New ClsColumn
        ModifiedDate = New ClsColumn
        Creator = New ClsColumn
        CreatedDate = New ClsColumn
        MW_SubSystemFile = New ClsColumn


        With ID

            ' ColEngName repeats the property name exactly in every block, so keep the two in step
            ' when renaming a field.
            .ColEngName = "ID"

            .ColFrsName = "ID"

            ' This False does not last: SetSetting later sets ID.Visible to True, so change
            ' visibility there instead.
            .Visible = False

            .DefineType = "numeric"

            .IsForignKey = False

        End With


        With Description

            .ColEngName = "Description"

            .ColFrsName = "عنوان"

            .ShowInGrid = True

            .Visible = True

            .DefineType = "string"

            .IsForignKey = False

        End With


        With MW_FilesType

            .ColEngName = "MW_FilesType"

            .ColFrsName = "نوع فایل"

            .ShowInGrid = True

            .Visible = True

            .DefineType = "numeric"

            .IsForignKey = True

        End With


        ' The With blocks follow a different order from the property list. Each block writes only
        ' its own column, so the order of the blocks does not matter.
        With MW_FileGroupType

            .ColEngName = "MW_FileGroupType"

            .ShowInGrid = True

            .ColFrsName = "گروه فایل"

            .Visible = True

            .DefineType = "numeric"

            .IsForignKey = True

        End With


        With MW_BaseGroupProjectType

            .ColEngName = "MW_BaseGroupProjectType"

            .ColFrsName = "گروه ساختمان"

            .ShowInGrid = True

            .Visible = True

            .DefineType = "numeric"

            .IsForignKey = True

        End With


        With EntityCode

            .ColEngName = "EntityCode"

            .ColFrsName = "کد"

            .ShowInGrid = True

            .Visible = True

            .DefineType = "string"

            .IsForignKey = False

        End With


        ' Modifier, ModifiedDate, Creator and CreatedDate never set ShowInGrid and keep English
        ' labels, unlike the grid columns above.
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

            .ColFrsName = "CreatedDate"

            .Visible = True

            .DefineType = "string"

            .IsForignKey = False

        End With


        With MW_SubSystemFile

            .ColEngName = "MW_SubSystemFile"

            .ColFrsName = "زیرسیستم"

            .Visible = True

            .ShowInGrid = True

            .DefineType = "string"

            .IsForignKey = True

        End With

        ' Must stay after every With block. Moved earlier, the ID block would reset Visible to
        ' False after it.
        SetSetting()

    End Sub
    ''' <summary>
    ''' Leaves the ID column visible but keeps it out of the grid.
    ''' </summary>
    Private Sub SetSetting()

        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class
