''' <summary>
''' Pairs a plain entity, whose typed properties carry one row of dbo.TemplateOfficeRequestFile,
''' with a BaseDataInfo subclass that describes the columns as ClsColumn metadata. The entity holds
''' values, while the column class holds names, captions, visibility, type tags and foreign-key
''' flags. The column class's constructor fills these in and calls SetSetting last. The two classes
''' share property names, but the column class also describes MW_MemberCourse and MW_MemberTask,
''' which the entity has no properties for.
''' </summary>
Public Class TemplateOfficeRequestFileEntity

    ''' <summary>
    ''' Holds a schema-qualified table name as its default value. It is an ordinary read-write
    ''' property, so a caller can change it on each instance.
    ''' </summary>
    Property TbName As String = "dbo.TemplateOfficeRequestFile"
    Property ID As Integer
    Property BI_ProjectReqType As Integer
    ''' <summary>
    ''' This property is Short, unlike the Integer ID and BI_ProjectReqType, so its values are
    ''' limited to the Int16 range.
    ''' </summary>
    Property MW_BaseGroupProjectType As Short
    Property Description As String
    Property Comment As String
    Property MW_TaskTemplateNecessary As Short
    Property TemplateOfficeRequestFileHistory As Integer

End Class


Public Class TemplateOfficeRequestFile
    Inherits BaseDataInfo

    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub

    Property ID As New ClsColumn
    Property BI_ProjectReqType As New ClsColumn
    Property MW_BaseGroupProjectType As New ClsColumn
    Property Description As New ClsColumn
    Property Comment As New ClsColumn
    Property MW_MemberCourse As New ClsColumn
    Property MW_MemberTask As New ClsColumn
    Property MW_TaskTemplateNecessary As New ClsColumn
    Property TemplateOfficeRequestFileHistory As New ClsColumn

    ''' <summary>
    ''' Every column with an MW_ or BI_ prefix is marked numeric and as a foreign key. Description
    ''' and Comment are the only string columns, and TemplateOfficeRequestFileHistory is the only
    ''' column besides ID that is hidden.
    ''' </summary>
    Sub New()

        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.BI_ProjectReqType
            .ColEngName = "BI_ProjectReqType"
            .ColFrsName = "نوع درخواست"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With
        With Me.MW_BaseGroupProjectType
            .ColEngName = "MW_BaseGroupProjectType"
            .ColFrsName = "گروه ساختمان"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With
        With Me.Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInGrid = True
        End With
        With Me.Comment
            .ColEngName = "Comment"
            .ColFrsName = "توضیح"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInGrid = True
        End With
        With Me.MW_TaskTemplateNecessary
            .ColEngName = "MW_TaskTemplateNecessary"
            .ColFrsName = "الزام"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With
        With Me.MW_MemberCourse
            .ColEngName = "MW_MemberCourse"
            .ColFrsName = "رشته"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With
        With Me.MW_MemberTask
            .ColEngName = "MW_MemberTask"
            .ColFrsName = "صلاحیت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With
        With Me.TemplateOfficeRequestFileHistory
            .ColEngName = "TemplateOfficeRequestFileHistory"
            .ColFrsName = "TemplateOfficeRequestFileHistory"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Applied after all the blocks, so ID ends with Visible True and ShowInGrid False despite
        ' the Visible False set at the top of the constructor.
        SetSetting()
    End Sub

End Class
