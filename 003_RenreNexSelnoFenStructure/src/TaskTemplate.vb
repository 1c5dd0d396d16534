''' <summary>
''' Describes the columns of a task-template record as ClsColumn metadata. Each property holds one
''' column's English name, display label, visibility, grid flag, type tag and foreign-key flag. The
''' constructor fills these objects one by one and then calls SetSetting. SetSetting runs last, so
''' its values override anything the With blocks set. Several columns are flagged as foreign keys,
''' and the four floor and metraj range columns are named through a BI_GroupProjectType prefix
''' rather than by a bare name.
''' </summary>
Public Class TaskTemplate
    Inherits BaseDataInfo


    ''' <summary>
    ''' Each As New initializer gives every instance its own ClsColumn before the constructor body
    ''' runs; the With blocks below mutate these objects and would throw a NullReferenceException if
    ''' the New were dropped.
    ''' </summary>
    Public Property ID As New ClsColumn
    Public Property BI_GroupProjectType As New ClsColumn
    Public Property MinFloor As New ClsColumn
    Public Property MaxFloor As New ClsColumn
    Public Property MinMetraj As New ClsColumn
    Public Property MaxMetraj As New ClsColumn
    Public Property OfficeBase As New ClsColumn
    Public Property MW_MemberCourse As New ClsColumn
    Public Property MW_MemberTask As New ClsColumn
    Public Property MW_MemberDegree As New ClsColumn
    Public Property MW_MemberCoreType As New ClsColumn
    Public Property CreatedDate As New ClsColumn
    Public Property Modifier As New ClsColumn
    Public Property ModifiedDate As New ClsColumn
    Public Property Creator As New ClsColumn
    Public Property MW_TaskTemplateNecessary As New ClsColumn
    Public Property BI_StructureType As New ClsColumn
    ''' <summary>
    ''' Configures all seventeen declared columns and then applies SetSetting; any column whose
    ''' ShowInGrid is not assigned here keeps whatever value ClsColumn starts with.
    ''' </summary>
    Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' Visible is set to False here, but SetSetting later sets it to True, so ID ends up
            ' visible yet kept out of the grid.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        '------------------------------------------------
        With BI_GroupProjectType
            .ColEngName = "BI_GroupProjectType"
            .ColFrsName = "گروه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            ' BI_GroupProjectType is flagged as a foreign key, and the four range columns below
            ' carry its name as a dotted prefix in ColEngName.
            .IsForignKey = True
        End With

        With MinFloor
            ' The dotted ColEngName is paired with IsForignKey False, so this entry is not a key
            ' itself; code that builds names from ColEngName receives the text
            ' BI_GroupProjectType.MinFloor, not a bare column name.
            .ColEngName = "BI_GroupProjectType.MinFloor"
            .ColFrsName = "حداقل سقف"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MaxFloor
            .ColEngName = "BI_GroupProjectType.MaxFloor"
            .ColFrsName = "حداکثر سقف"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MinMetraj
            .ColEngName = "BI_GroupProjectType.MinMetraj"
            .ColFrsName = "حداقل متراژ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MaxMetraj
            .ColEngName = "BI_GroupProjectType.MaxMetraj"
            .ColFrsName = "حداکثر متراژ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        '------------------------------------------------
        With OfficeBase
            .ColEngName = "OfficeBase"
            .ColFrsName = "دفتر"
            .Visible = True
            ' OfficeBase is visible and a foreign key but kept out of the grid, as are
            ' MW_TaskTemplateNecessary and BI_StructureType further down.
            .ShowInGrid = False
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

        With MW_MemberTask
            .ColEngName = "MW_MemberTask"
            .ColFrsName = "صلاحیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With MW_MemberDegree
            .ColEngName = "MW_MemberDegree"
            .ColFrsName = "پایه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With MW_MemberCoreType
            .ColEngName = "MW_MemberCoreType"
            .ColFrsName = "نوع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            ' Dates are tagged string rather than numeric, matching the entity classes in this
            ' document that store CreatedDate and ModifiedDate as String.
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "Modifier"
            ' Modifier, ModifiedDate and Creator set no ShowInGrid, so their grid flag is whatever
            ' ClsColumn defaults to; their display label simply repeats the English name.
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "ModifiedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "Creator"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MW_TaskTemplateNecessary
            .ColEngName = "MW_TaskTemplateNecessary"
            .ColFrsName = "الزام"
            .Visible = True
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With BI_StructureType
            .ColEngName = "BI_StructureType"
            .ColFrsName = "نوع کاربری"
            .Visible = True
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With


        SetSetting()
    End Sub

    ''' <summary>
    ''' Runs at the end of the constructor, so its values override those set in the With blocks;
    ''' calling it earlier would leave ID with Visible False.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

End Class
