''' <summary>
''' Models rows of dbo.OwnerProjectFileTemplate twice. The entity holds typed values: a Decimal ID,
''' a file type, a title and a row number. The BaseDataInfo subclass describes the same columns for
''' the form and grid, with only BI_ArchiveFileType flagged as a foreign key.
''' </summary>
Public Class OwnerProjectFileTemplateEntity
    Property TbName() As String = "dbo.OwnerProjectFileTemplate"

    Public Property ID() As Decimal
    Public Property BI_ArchiveFileType() As Short 'نوع سند
    Public Property Description() As String
    Public Property RowIndex() As Short
End Class

Public Class OwnerProjectFileTemplate
    Inherits BaseDataInfo

    Public Property ID() As New ClsColumn
    Public Property BI_ArchiveFileType() As New ClsColumn 'نوع سند
    Public Property Description() As New ClsColumn
    Public Property RowIndex() As New ClsColumn

    Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With BI_ArchiveFileType
            .ColEngName = "BI_ArchiveFileType"
            .ColFrsName = "نوع فایل"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' RowIndex is numeric and shown in the grid.
        With RowIndex
            .ColEngName = "RowIndex"
            .ColFrsName = "ردیف"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Runs after the ID block, leaving ID visible in the form but hidden from the grid.
        SetSetting()
    End Sub
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class
