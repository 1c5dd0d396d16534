' Describes the columns of a member education record for BaseDataInfo-based code, one ClsColumn
' per field. The constructor gives each column its English name, caption, visibility, value kind
' ("numeric" or "string") and foreign-key flag. SetSetting then runs last and overrides ID so it
' ends up visible but not in the grid. Each ColEngName repeats its property name, so renaming a
' property means renaming its string too.
#Region "MemberCoreEducationLog'"
Public Class MemberCoreEducationLog
    Inherits BaseDataInfo

    ''' <summary>
    ''' Every ClsColumn is created by its property initializer before the constructor body runs, so
    ''' the With blocks below need no null checks.
    ''' </summary>
    Public Property ID As New ClsColumn
    Public Property Description As New ClsColumn
    Public Property MemberCore As New ClsColumn
    Public Property BI_Country As New ClsColumn
    Public Property BI_City As New ClsColumn
    Public Property BI_Province As New ClsColumn
    Public Property BI_UniversityType As New ClsColumn
    Public Property BI_EducationDegree As New ClsColumn
    Public Property BI_EducationField As New ClsColumn
    Public Property EnterDate As New ClsColumn
    Public Property ExitDate As New ClsColumn
    Public Property EngExitDate As New ClsColumn
    Public Property UniversityName As New ClsColumn
    Public Property ConfirmEduDate As New ClsColumn
    Public Property Modifier As New ClsColumn
    Public Property ModifiedDate As New ClsColumn
    Public Property Creator As New ClsColumn
    Public Property CreatedDate As New ClsColumn

    Public Sub New()
        ' The Visible False set here does not last: SetSetting sets ID to Visible True and
        ' ShowInGrid False at the end of the constructor.
        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Description is the only column given ShowInGrid True and a non-Latin caption. The other
        ' columns, apart from ID, keep ClsColumn's starting ShowInGrid value.
        With Me.Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' In this class, every column flagged as a foreign key is also hidden. MemberCore,
        ' BI_City, BI_UniversityType, BI_EducationDegree and BI_EducationField all follow that
        ' pattern.
        With Me.MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "MemberCore"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' BI_Country and BI_Province are visible and not flagged as foreign keys, so they are
        ' treated differently from the neighbouring BI_ columns.
        With Me.BI_Country
            .ColEngName = "BI_Country"
            .ColFrsName = "BI_Country"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.BI_City
            .ColEngName = "BI_City"
            .ColFrsName = "BI_City"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.BI_Province
            .ColEngName = "BI_Province"
            .ColFrsName = "BI_Province"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.BI_UniversityType
            .ColEngName = "BI_UniversityType"
            .ColFrsName = "BI_UniversityType"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.BI_EducationDegree
            .ColEngName = "BI_EducationDegree"
            .ColFrsName = "BI_EducationDegree"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.BI_EducationField
            .ColEngName = "BI_EducationField"
            .ColFrsName = "BI_EducationField"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' EnterDate, ExitDate and ConfirmEduDate are typed "string", so their values are handled
        ' as text rather than as dates.
        With Me.EnterDate
            .ColEngName = "EnterDate"
            .ColFrsName = "EnterDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.ExitDate
            .ColEngName = "ExitDate"
            .ColFrsName = "ExitDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.EngExitDate
            .ColEngName = "EngExitDate"
            .ColFrsName = "EngExitDate"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.UniversityName
            .ColEngName = "UniversityName"
            .ColFrsName = "UniversityName"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.ConfirmEduDate
            .ColEngName = "ConfirmEduDate"
            .ColFrsName = "ConfirmEduDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "Modifier"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "ModifiedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.Creator
            .ColEngName = "Creator"
            .ColFrsName = "Creator"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "CreatedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Must remain the final statement, since a With block after it would overwrite the ID
        ' settings.
        SetSetting()
    End Sub

    ''' <summary>
    ''' Sets ID's ShowInGrid to False and Visible to True, replacing what the constructor set
    ''' earlier.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True

    End Sub

End Class

#End Region
