''' <summary>
''' Defines column metadata for a record that links a PersonelAgent to a BI_BaseFormTemplateGroup, a
''' BaseFormTemplate, a District and an MW_MemberCourse, along with the creator and modifier audit
''' fields. The constructor fills one ClsColumn per property with its database name, a Persian
''' caption, visibility, grid flag, type tag and foreign-key flag. It then calls SetSetting, which
''' must run last because its ID settings replace the ones made in the ID block.
''' </summary>
Public Class PersonelAgentBaseFormTemplateGroup
    Inherits BaseDataInfo
    Public Property ID As ClsColumn = New ClsColumn()
    Public Property PersonelAgent As ClsColumn = New ClsColumn()
    Public Property BI_BaseFormTemplateGroup As ClsColumn = New ClsColumn()
    Public Property BaseFormTemplate As ClsColumn = New ClsColumn()
    Public Property District As ClsColumn = New ClsColumn()
    ''' <summary>
    ''' Without an access modifier a VB property is Public, so this column is exposed like the
    ''' others, and As New gives it a fresh ClsColumn just as the explicit assignments do.
    ''' </summary>
    Property MW_MemberCourse As New ClsColumn
    Public Property CreatedDate As ClsColumn = New ClsColumn()
    Public Property Modifier As ClsColumn = New ClsColumn()
    Public Property ModifiedDate As ClsColumn = New ClsColumn()
    Public Property Creator As ClsColumn = New ClsColumn()
    Public Sub New()
        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' ID starts hidden here, but SetSetting runs at the end of the constructor and sets
            ' Visible back to True while keeping ID out of the grid.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.PersonelAgent
            .ColEngName = "PersonelAgent"
            .ColFrsName = "پرسنل"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            ' PersonelAgent is flagged as a foreign key. District below is also numeric but is not
            ' flagged.
            .IsForignKey = True
        End With
        With Me.BI_BaseFormTemplateGroup
            .ColEngName = "BI_BaseFormTemplateGroup"
            .ColFrsName = "گروه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.BaseFormTemplate
            .ColEngName = "BaseFormTemplate"
            .ColFrsName = "قالب نامه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.District
            .ColEngName = "District"
            .ColFrsName = "منطقه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.MW_MemberCourse
            .ColEngName = "MW_MemberCourse"
            .ColFrsName = "رشته"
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
            ' Date columns are typed as string, which matches the String date properties in the
            ' entity class.
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "Modifier"
            ' Modifier and ModifiedDate set Visible but never ShowInGrid, so whether they appear
            ' in the grid depends on ClsColumn's default.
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
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' This call must stay the last statement, because a With block placed after it would
        ' overwrite whatever SetSetting changes.
        SetSetting()
    End Sub

    ''' <summary>
    ''' SetSetting applies overrides after the per-column setup, so ID ends with Visible True and
    ''' ShowInGrid False.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True

    End Sub
End Class
