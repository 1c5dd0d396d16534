''' <summary>
''' Holds a row of dbo.TemplateRuleForced in a typed entity and, separately, the ClsColumn metadata
''' that describes the same nine columns for BaseDataInfo. The metadata class's constructor sets
''' each column's names, visibility, grid flag, type tag and foreign-key flag, then calls
''' SetSetting. Because SetSetting runs last, its values for ID take precedence.
''' </summary>
Public Class TemplateRuleForcedEntity

    Property TbName As String = "dbo.TemplateRuleForced"
    ''' <summary>
    ''' ID is Decimal here, while the other entity classes in these files use Integer, so it can
    ''' hold values beyond the Int32 range.
    ''' </summary>
    Property ID As Decimal
    Property MaxMetraj As Integer
    Property MW_MemberCourse As Short
    Property UserComment As String
    Property MW_Validation As Short
    Property Modifier As Integer
    ''' <summary>
    ''' Dates are kept as String, matching the "string" DefineType given to ModifiedDate and
    ''' CreatedDate in the column class.
    ''' </summary>
    Property ModifiedDate As String
    Property Creator As Integer
    Property CreatedDate As String

End Class
Public Class TemplateRuleForced
    Inherits BaseDataInfo

    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub

    Property ID As New ClsColumn
    Property MaxMetraj As New ClsColumn
    Property MW_MemberCourse As New ClsColumn
    Property UserComment As New ClsColumn
    Property MW_Validation As New ClsColumn
    Property Modifier As New ClsColumn
    Property ModifiedDate As New ClsColumn
    Property Creator As New ClsColumn
    Property CreatedDate As New ClsColumn

    Sub New()

        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.MaxMetraj
            .ColEngName = "MaxMetraj"
            .ColFrsName = "حداکثرمتراژ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Me.MW_MemberCourse
            .ColEngName = "MW_MemberCourse"
            .ColFrsName = "رشته"
            .Visible = True
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.UserComment
            .ColEngName = "UserComment"
            .ColFrsName = "شرح"
            .Visible = True
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "اعتبار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Modifier gets no ShowInGrid value and keeps its English caption. Creator, below, is
        ' shown in the grid and flagged as a foreign key, so the two user columns are not treated
        ' alike.
        With Me.Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "Modifier"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ اصلاح"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Runs last so that ID ends with Visible True and ShowInGrid False, overriding the Visible
        ' False set in the ID block.
        SetSetting()
    End Sub

End Class
