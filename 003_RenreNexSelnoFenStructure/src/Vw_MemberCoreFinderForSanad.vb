''' <summary>
''' Column definitions for the assignment-document lookup. Unlike the personnel finders, it controls
''' each column with ShowInGrid rather than ShowInAjaxLoad.
''' </summary>
Public Class Vw_MemberCoreFinderForSanad : Inherits BaseDataInfo

    ''' <summary>
    ''' Each backing field is created by its initializer, which runs before the constructor body. So
    ''' every With block in Sub New configures an existing ClsColumn, and a getter returns Nothing
    ''' only if a caller has assigned Nothing through the setter.
    ''' </summary>
    Private M_ID As New ClsColumn
    ''' <summary>
    ''' The setter replaces the whole ClsColumn object. A column assigned after construction does
    ''' not carry the names, type or grid flag set in Sub New, while changing the object the getter
    ''' returns keeps them.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property

    Private M_MW_MemberCompanyGroup As New ClsColumn
    Public Property MW_MemberCompanyGroup() As ClsColumn
        Get
            Return M_MW_MemberCompanyGroup
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberCompanyGroup = value
        End Set
    End Property

    Private M_MW_ESIType As New ClsColumn
    Public Property MW_ESIType() As ClsColumn
        Get
            Return M_MW_ESIType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ESIType = value
        End Set
    End Property

    Private M_MW_MemberCoreType As New ClsColumn
    Public Property MW_MemberCoreType() As ClsColumn
        Get
            Return M_MW_MemberCoreType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberCoreType = value
        End Set
    End Property

    Private M_MW_InCludeDegreeFour As New ClsColumn
    Public Property MW_InCludeDegreeFour() As ClsColumn
        Get
            Return M_MW_InCludeDegreeFour
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_InCludeDegreeFour = value
        End Set
    End Property

    Private M_BI_City As New ClsColumn
    Public Property BI_City() As ClsColumn
        Get
            Return M_BI_City
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_City = value
        End Set
    End Property

    ''' <summary>
    ''' Typed "string" below and not marked as a foreign key, so the membership number is carried as
    ''' text rather than as a coded lookup value.
    ''' </summary>
    Private M_MemberShipESNo As New ClsColumn
    Public Property MemberShipESNo() As ClsColumn
        Get
            Return M_MemberShipESNo
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberShipESNo = value
        End Set
    End Property

    ''' <summary>
    ''' One of three "string" columns, with MemberShipESNo and ParentDescription; of the three, only
    ''' this one and MemberShipESNo are shown in the grid.
    ''' </summary>
    Private M_Description As New ClsColumn
    Public Property Description() As ClsColumn
        Get
            Return M_Description
        End Get
        Set(ByVal value As ClsColumn)
            M_Description = value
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

    Private M_MW_MemberCourse As New ClsColumn
    Public Property MW_MemberCourse() As ClsColumn
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberCourse = value
        End Set
    End Property

    Private M_MW_MemberDegree As New ClsColumn
    Public Property MW_MemberDegree() As ClsColumn
        Get
            Return M_MW_MemberDegree
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberDegree = value
        End Set
    End Property

    Private M_ParentDescription As New ClsColumn
    Public Property ParentDescription() As ClsColumn
        Get
            Return M_ParentDescription
        End Get
        Set(ByVal value As ClsColumn)
            M_ParentDescription = value
        End Set
    End Property

    ''' <summary>
    ''' This property and the three capacity and count columns after it are all "numeric" and never
    ''' foreign keys, so they hold plain figures rather than codes.
    ''' </summary>
    Private M_MainCapacity As New ClsColumn
    Public Property MainCapacity() As ClsColumn
        Get
            Return M_MainCapacity
        End Get
        Set(ByVal value As ClsColumn)
            M_MainCapacity = value
        End Set
    End Property

    Private M_DefaultCapacity As New ClsColumn
    Public Property DefaultCapacity() As ClsColumn
        Get
            Return M_DefaultCapacity
        End Get
        Set(ByVal value As ClsColumn)
            M_DefaultCapacity = value
        End Set
    End Property

    Private M_LeftTaskCount As New ClsColumn
    Public Property LeftTaskCount() As ClsColumn
        Get
            Return M_LeftTaskCount
        End Get
        Set(ByVal value As ClsColumn)
            M_LeftTaskCount = value
        End Set
    End Property

    Private M_LeftCapacity As New ClsColumn
    Public Property LeftCapacity() As ClsColumn
        Get
            Return M_LeftCapacity
        End Get
        Set(ByVal value As ClsColumn)
            M_LeftCapacity = value
        End Set
    End Property

    ''' <summary>
    ''' Sets up all sixteen columns, and ColEngName always equals the property name. Grid visibility
    ''' ends up three ways: seven columns have ShowInGrid True, six have it False, ID gets False
    ''' from SetSetting, and LeftTaskCount and LeftCapacity keep whatever ClsColumn defaults to.
    ''' </summary>
    Public Sub New()

        ' ID sets no ShowInGrid here; SetSetting supplies it.
        With ID
            ' ColFrsName repeats the English name here, while every other column has a Persian
            ' caption. ID is numeric and not a foreign key, like the capacity columns.
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Member group, engineering/technician system, city, type and senior-rules columns are
        ' numeric foreign-key codes shown in the grid.
        With MW_MemberCompanyGroup
            .ColEngName = "MW_MemberCompanyGroup"
            .ColFrsName = "گروه عضو"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With

        With MW_ESIType
            .ColEngName = "MW_ESIType"
            .ColFrsName = "نظام کاردانی/مهندسی"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With

        ' BI_City is configured before MW_MemberCoreType although it is declared after it. Each
        ' With block sets its own column; only the SetSetting call has to follow them all.
        With BI_City
            .ColEngName = "BI_City"
            .ColFrsName = "شهر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With

        With MW_MemberCoreType
            .ColEngName = "MW_MemberCoreType"
            .ColFrsName = "نوع"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With

        With MW_InCludeDegreeFour
            .ColEngName = "MW_InCludeDegreeFour"
            .ColFrsName = "ضوابط ارشد"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With

        ' Shown in the grid with no foreign-key flag, alongside Description, so a grid row carries
        ' the member's number and name as plain values.
        With MemberShipESNo
            .ColEngName = "MemberShipESNo"
            .ColFrsName = "ش.عضویت"
            .Visible = True
            ' "string" rather than "numeric" keeps values that look like numbers from being
            ' handled as numbers, for example leading zeros.
            .DefineType = "string"
            .IsForignKey = False
            .ShowInGrid = True
        End With

        With Description
            .ColEngName = "Description"
            .ColFrsName = "نام عضو"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInGrid = True
        End With

        ' Competence, field and grade codes are kept out of the grid but stay Visible.
        With MW_MemberTask
            .ColEngName = "MW_MemberTask"
            .ColFrsName = "صلاحیت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = False
        End With

        With MW_MemberCourse
            .ColEngName = "MW_MemberCourse"
            .ColFrsName = "رشته"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = False
        End With

    
        ' The company name column is a plain string, not a foreign key, and stays hidden from the
        ' grid like the competence and field codes above it.
        With ParentDescription
            .ColEngName = "ParentDescription"
            .ColFrsName = "شرکت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInGrid = False
        End With
        ' The captions separate MainCapacity, the total after a percentage is applied, from
        ' DefaultCapacity, the base total. Both are hidden from the grid.
        With MainCapacity
            .ColEngName = "MainCapacity"
            .ColFrsName = "ظرفیت کل بعدازاعمال درصد"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
            .ShowInGrid = False
        End With

        With DefaultCapacity
            .ColEngName = "DefaultCapacity"
            .ColFrsName = "ظرفیت کل پایه"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
            .ShowInGrid = False
        End With
        ' Configured last among the hidden foreign-key columns even though it is declared before
        ' ParentDescription. The order of the With blocks does not change the result, because each
        ' block touches only its own column.
        With MW_MemberDegree
            .ColEngName = "MW_MemberDegree"
            .ColFrsName = "پایه"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = False
        End With
        ' LeftTaskCount and LeftCapacity set no ShowInGrid, so they keep the ClsColumn default.
        With LeftTaskCount
            ' The captions pair a permitted work count with a permitted capacity. Both are numeric
            ' and not foreign keys, so they sit with MainCapacity and DefaultCapacity as figures
            ' rather than codes.
            .ColEngName = "LeftTaskCount"
            .ColFrsName = "کارمجاز"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With LeftCapacity
            .ColEngName = "LeftCapacity"
            .ColFrsName = "ظرفیت مجاز"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Must stay after the With blocks, because it gives ID its only ShowInGrid setting.
        SetSetting()
    End Sub

    ''' <summary>
    ''' Final ID rule: ID is hidden from the grid but kept Visible.
    ''' </summary>
    Private Sub SetSetting()

        '----------------- Conditions -----------------
        ID.ShowInGrid = False
        ' Visible is already True from the constructor. Setting it again here keeps the full final
        ' state of ID in this one method, so editing the ID With block in Sub New cannot hide the
        ' column by mistake.
        ID.Visible = True

    End Sub

End Class
