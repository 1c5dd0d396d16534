''' <summary>
''' Gives two views of one settings table. OwnerProjectDraftSettingEntity carries typed values for a
''' row of dbo.OwnerProjectDraftSetting. OwnerProjectDraftSetting describes the same five columns as
''' ClsColumn metadata for BaseDataInfo. Every column besides ID is a numeric foreign key shown in
''' the form and the grid, while ID gets its final flags from SetSetting.
''' </summary>
Public Class OwnerProjectDraftSettingEntity
    ''' <summary>
    ''' TbName is a writable property with a default, not a constant, so an instance can be pointed
    ''' at another table name.
    ''' </summary>
    Property TbName() As String = "dbo.OwnerProjectDraftSetting"

    Public Property ID() As Integer

    ''' <summary>
    ''' These four columns are Short while ID is Integer, so they only hold values from -32768 to
    ''' 32767.
    ''' </summary>
    Public Property MW_MemberTask() As Short
    Public Property MW_MemberCourse() As Short
    Public Property BI_ArchiveFileType() As Short
    Public Property MW_ActionOwnerProjectDraftSetting() As Short
End Class

Public Class OwnerProjectDraftSetting
    Inherits BaseDataInfo

    Public Property ID() As New ClsColumn
    Public Property MW_MemberTask() As New ClsColumn
    Public Property MW_MemberCourse() As New ClsColumn
    Public Property BI_ArchiveFileType() As New ClsColumn
    Public Property MW_ActionOwnerProjectDraftSetting() As New ClsColumn

    Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With MW_MemberTask
            .ColEngName = "MW_MemberTask"
            .ColFrsName = "صلاحیت"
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
        With BI_ArchiveFileType
            .ColEngName = "BI_ArchiveFileType"
            .ColFrsName = "نوع سند"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MW_ActionOwnerProjectDraftSetting
            .ColEngName = "MW_ActionOwnerProjectDraftSetting"
            .ColFrsName = "نوع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Runs last so ID ends up visible but out of the grid, overriding the Visible = False set
        ' above.
        SetSetting()
    End Sub
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class
