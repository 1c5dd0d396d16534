''' <summary>
''' Describes the dbo.OwnerRequestAgentMemberCoreCollection table twice.
''' OwnerRequestAgentMemberCoreCollectionEntity carries one row's typed values, and
''' OwnerRequestAgentMemberCoreCollection carries a ClsColumn of metadata for each of the same
''' property names. Decimal, Int16 and Int32 properties map to the "numeric" tag and strings to
''' "string", so the two classes must change together. The constructor fills every column and then
''' calls SetSetting, the only place ShowInGrid is touched.
''' </summary>
Public Class OwnerRequestAgentMemberCoreCollectionEntity
    Public Property TbName As String = "dbo.OwnerRequestAgentMemberCoreCollection"
    Public Property ID As Decimal
    Public Property OwnerRequestAgentMemberCore As Decimal
    ''' <summary>
    ''' MW_MemberCourse and MW_OwnerRequestAgentMemberCoreType are Int16, while
    ''' OwnerRequestAgentMemberCore and MemberCore are Decimal. All four are hidden numeric
    ''' foreign-key columns in the metadata class.
    ''' </summary>
    Public Property MW_MemberCourse As Int16
    Public Property MemberCore As Decimal
    Public Property ReportDateTime As String
    Public Property MW_OwnerRequestAgentMemberCoreType As Int16
    Public Property ReportComment As String
    Public Property AdminComment As String
    ''' <summary>
    ''' CostReport is Int32, so it holds whole numbers up to 2,147,483,647 and no fractions.
    ''' </summary>
    Public Property CostReport As Int32
    Public Property FileUrl As String
    ''' <summary>
    ''' ReportDateTime and AssignDateTime are each a single string, tagged "string", with no parsing
    ''' or validation in this class.
    ''' </summary>
    Public Property AssignDateTime As String
End Class
Public Class OwnerRequestAgentMemberCoreCollection
    Inherits BaseDataInfo

    Public Property ID As New ClsColumn
    Public Property OwnerRequestAgentMemberCore As New ClsColumn
    Public Property MW_MemberCourse As New ClsColumn
    Public Property MemberCore As New ClsColumn
    Public Property ReportDateTime As New ClsColumn
    Public Property MW_OwnerRequestAgentMemberCoreType As New ClsColumn
    Public Property ReportComment As New ClsColumn
    Public Property AdminComment As New ClsColumn
    Public Property CostReport As New ClsColumn
    Public Property FileUrl As New ClsColumn
    Public Property AssignDateTime As New ClsColumn
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With OwnerRequestAgentMemberCore
            .ColEngName = "OwnerRequestAgentMemberCore"
            .ColFrsName = "OwnerRequestAgentMemberCore"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MW_MemberCourse
            .ColEngName = "MW_MemberCourse"
            .ColFrsName = "MW_MemberCourse"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "MemberCore"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With ReportDateTime
            .ColEngName = "ReportDateTime"
            .ColFrsName = "ReportDateTime"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With MW_OwnerRequestAgentMemberCoreType
            .ColEngName = "MW_OwnerRequestAgentMemberCoreType"
            .ColFrsName = "MW_OwnerRequestAgentMemberCoreType"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With ReportComment
            .ColEngName = "ReportComment"
            .ColFrsName = "ReportComment"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With AdminComment
            .ColEngName = "AdminComment"
            .ColFrsName = "AdminComment"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With CostReport
            .ColEngName = "CostReport"
            .ColFrsName = "CostReport"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With FileUrl
            .ColEngName = "FileUrl"
            .ColFrsName = "FileUrl"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With AssignDateTime
            .ColEngName = "AssignDateTime"
            .ColFrsName = "AssignDateTime"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' SetSetting runs after the ID block, which set Visible to False, so ID finishes with
        ' Visible True and ShowInGrid False.
        SetSetting()
    End Sub
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub
End Class
