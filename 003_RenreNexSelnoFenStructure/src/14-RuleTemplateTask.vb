''' <summary>
''' Row class for dbo.RuleTemplateTask. ID and BaseFormTemplate are Decimal and the MW_ columns are
''' Short, so any value read into them must fit those types.
''' </summary>
Public Class RuleTemplateTaskEntity
    ''' <summary>
    ''' TbName is a settable instance property given its value per object, so a caller can overwrite
    ''' it; the metadata class below has no column entry for it.
    ''' </summary>
    Public Property TbName As String = "dbo.RuleTemplateTask"
    ''' <summary>
    ''' Each property that has a column in the metadata class is declared there with DefineType
    ''' "numeric", which fits these Decimal, Integer and Short types.
    ''' </summary>
    Public Property ID() As Decimal
    Public Property MinMetraj() As Integer
    Public Property MinFloor() As Integer
    ''' <summary>
    ''' RegisterNIDDate is held as an Integer, not a Date, so whatever date it records must be
    ''' supplied already encoded as a whole number.
    ''' </summary>
    Public Property RegisterNIDDate() As Integer
    Public Property MW_MemberTask() As Short
    Public Property BaseFormTemplate As Decimal
    Public Property MW_MemberCourseParam() As Short
    Public Property MW_MemberTaskParam() As Short
    Public Property MW_IsFromCompany() As Short
End Class
''' <summary>
''' Column metadata for rule templates. Every column except ID sets ShowInGrid True explicitly, so
''' none of them depends on ClsColumn's default.
''' </summary>
Public Class RuleTemplateTask
    Inherits BaseDataInfo

    ''' <summary>
    ''' Each backing field starts as a New ClsColumn, so the constructor's With blocks can set
    ''' members without a null check. A setter replaces the whole object, and a ClsColumn assigned
    ''' after construction keeps none of the settings made in Sub New.
    ''' </summary>
    Private M_ID As New ClsColumn
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property


    Private M_MinMetraj As New ClsColumn
    Public Property MinMetraj() As ClsColumn
        Get
            Return M_MinMetraj
        End Get
        Set(ByVal value As ClsColumn)
            M_MinMetraj = value
        End Set
    End Property


    Private M_MinFloor As New ClsColumn
    Public Property MinFloor() As ClsColumn
        Get
            Return M_MinFloor
        End Get
        Set(ByVal value As ClsColumn)
            M_MinFloor = value
        End Set
    End Property


    Private M_RegisterNIDDate As New ClsColumn
    Public Property RegisterNIDDate() As ClsColumn
        Get
            Return M_RegisterNIDDate
        End Get
        Set(ByVal value As ClsColumn)
            M_RegisterNIDDate = value
        End Set
    End Property


    Private M_MW_MemberTask As New ClsColumn
    Public Property MW_MemberTask() As ClsColumn
        Get
            Return M_MW_MemberTask
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberTask = value
        End Set
    End Property

    Private M_BaseFormTemplate As New ClsColumn
    Public Property BaseFormTemplate() As ClsColumn
        Get
            Return M_BaseFormTemplate
        End Get
        Set(value As ClsColumn)
            M_BaseFormTemplate = value
        End Set
    End Property


    Private M_MW_MemberCourseParam As New ClsColumn
    Public Property MW_MemberCourseParam() As ClsColumn
        Get
            Return M_MW_MemberCourseParam
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberCourseParam = value
        End Set
    End Property


    Private M_MW_MemberTaskParam As New ClsColumn
    Public Property MW_MemberTaskParam() As ClsColumn
        Get
            Return M_MW_MemberTaskParam
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberTaskParam = value
        End Set
    End Property


    Private M_MW_IsFromCompany As New ClsColumn
    Public Property MW_IsFromCompany() As ClsColumn
        Get
            Return M_MW_IsFromCompany
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_IsFromCompany = value
        End Set
    End Property

    ''' <summary>
    ''' The nine With blocks set up every column first, and SetSetting runs last so that its values
    ''' for ID win over anything set earlier.
    ''' </summary>
    Sub New()

        ' The ID block never sets ShowInGrid, so ID's grid setting comes only from SetSetting.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Me.MinMetraj
            ' ColEngName repeats the property name exactly, as it does in every block here,
            ' matching the property names of RuleTemplateTaskEntity. Renaming one side means
            ' updating the string too.
            .ColEngName = "MinMetraj"
            .ColFrsName = "حداقل متراژ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Me.MinFloor
            .ColEngName = "MinFloor"
            .ColFrsName = "حداقل سقف"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Me.RegisterNIDDate
            .ColEngName = "RegisterNIDDate"
            .ColFrsName = "تاریخ ثبت بنا"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Me.MW_MemberTask
            .ColEngName = "MW_MemberTask"
            .ColFrsName = "صلاحیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            ' The MW_ columns and BaseFormTemplate are flagged as foreign keys. MinMetraj,
            ' MinFloor and RegisterNIDDate are plain values.
            .IsForignKey = True
        End With

        With Me.BaseFormTemplate
            .ColEngName = "BaseFormTemplate"
            .ColFrsName = "قالب نامه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            ' BaseFormTemplate is a foreign key whose entity type is Decimal, like ID, while the
            ' other foreign-key columns are Short in the entity.
            .IsForignKey = True
        End With

        With Me.MW_MemberCourseParam
            .ColEngName = "MW_MemberCourseParam"
            .ColFrsName = "رشته پارامتر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With Me.MW_MemberTaskParam
            .ColEngName = "MW_MemberTaskParam"
            .ColFrsName = "صلاحیت پارامتر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With Me.MW_IsFromCompany
            .ColEngName = "MW_IsFromCompany"
            .ColFrsName = "آیاعضوشرکت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Last call, which overrides ID's Visible = False set above.
        SetSetting()
    End Sub
    ''' <summary>
    ''' ID ends up with Visible = True and ShowInGrid = False, so it is hidden from the grid while
    ''' Visible is True. If the With ID block were moved after this call, Visible would go back to
    ''' False.
    ''' </summary>
    Private Sub SetSetting()
        ' ID is the only column with ShowInGrid = False; the other eight all have True.
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class
