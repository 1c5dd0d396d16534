''' <summary>
''' Describes the columns of one record type as ClsColumn metadata rather than holding row values:
''' each property exposes a ClsColumn whose English and Persian names, visibility, grid flag, type
''' tag and foreign-key flag are set by the constructor. The constructor configures every column in
''' one pass and then calls SetSetting, which overrides part of the ID column. Anything that reads
''' this metadata therefore sees the combined result of both steps.
''' </summary>
Public Class ConditionActivityRequest
    Inherits BaseDataInfo

    ''' <summary>
    ''' Each field starts as its own new ClsColumn. Field initializers run before the constructor
    ''' body, so every With block below configures an existing object and never Nothing.
    ''' </summary>
    Private M_ID As ClsColumn = New ClsColumn
    Private M_BI_ProjectReqType As ClsColumn = New ClsColumn
    Private M_MW_MemberTask As ClsColumn = New ClsColumn
    Private M_MW_ConditionActivityRequestType As ClsColumn = New ClsColumn
    Private M_Modifier As ClsColumn = New ClsColumn
    Private M_ModifiedDate As ClsColumn = New ClsColumn
    Private M_Creator As ClsColumn = New ClsColumn
    Private M_CreatedDate As ClsColumn = New ClsColumn

    ''' <summary>
    ''' Each setter can swap in a different ClsColumn, which drops the configuration the constructor
    ''' gave the old one.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property

    Public Property BI_ProjectReqType() As ClsColumn
        Get
            Return M_BI_ProjectReqType
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_ProjectReqType = value
        End Set
    End Property

    Public Property MW_MemberTask() As ClsColumn
        Get
            Return M_MW_MemberTask
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberTask = value
        End Set
    End Property

    Public Property MW_ConditionActivityRequestType() As ClsColumn
        Get
            Return M_MW_ConditionActivityRequestType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ConditionActivityRequestType = value
        End Set
    End Property


    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property
    Public Sub New()

        ' ID sets no ShowInGrid here; SetSetting supplies it. The Visible = False set here does
        ' not last, because SetSetting later sets it to True.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' These three columns are the only ones in this class flagged as foreign keys, and all
        ' three are numeric.
        With BI_ProjectReqType
            .ColEngName = "BI_ProjectReqType"
            .ColFrsName = "نوع درخواست"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With MW_MemberTask
            .ColEngName = "MW_MemberTask"
            .ColFrsName = "صلاحیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With MW_ConditionActivityRequestType
            .ColEngName = "MW_ConditionActivityRequestType"
            .ColFrsName = "وضعیت فیش اجرا"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' None of the four audit columns sets ShowInGrid, so each keeps whatever value a new
        ' ClsColumn starts with.
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Both date columns are tagged "string", so the metadata treats their values as text
        ' rather than as a date type.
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


        ' This call must stay last, because its values must win over the With blocks. Traced for
        ' ID: Visible goes from False to True, and ShowInGrid ends as False.
        SetSetting()
    End Sub


    Private Sub SetSetting()

        Me.ID.ShowInGrid = False
        Me.ID.Visible = True

    End Sub
End Class
