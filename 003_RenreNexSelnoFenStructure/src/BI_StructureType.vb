' Declares the column metadata for a structure-type table: a numeric key, a text title and code,
' plus Modifier, ModifiedDate, Creator and CreatedDate. Each ClsColumn is created and then
' configured with its name, a label in Persian script, visibility, value kind and foreign-key
' flag. SetSetting finally adjusts the key. No column here is flagged as a foreign key.
#Region "BI_StructureType Class"
Public Class BI_StructureType
    Inherits BaseDataInfo

#Region "Property"

    Public Property ID As ClsColumn

    Public Property Description As ClsColumn

    Public Property EntityCode As ClsColumn

    Public Property Modifier As ClsColumn

    Public Property ModifiedDate As ClsColumn

    Public Property Creator As ClsColumn

    Public Property CreatedDate As ClsColumn


#End Region

#Region "New"
    ''' <summary>
    ''' All seven ClsColumn instances are created before any With block configures them.
    ''' </summary>
    Public Sub New()
        ID = New ClsColumn
        Description = New ClsColumn
        EntityCode = New ClsColumn
        Modifier = New ClsColumn
        ModifiedDate = New ClsColumn
        Creator = New ClsColumn
        CreatedDate = New ClsColumn

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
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
        With EntityCode
            .ColEngName = "EntityCode"
            .ColFrsName = "کد"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Modifier, ModifiedDate, Creator and CreatedDate are visible but never set ShowInGrid, so
        ' their grid flag stays at the ClsColumn default, and both dates carry DefineType
        ' "string".
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        ' Called last so that ID ends up visible but kept out of the grid.
        SetSetting()
    End Sub
#End Region
    Private Sub SetSetting()
        ID.ShowInGrid = False

        ID.Visible = True
    End Sub
End Class

#End Region
