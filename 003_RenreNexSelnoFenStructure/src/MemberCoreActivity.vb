''' <summary>
''' Describes the columns of one record as ClsColumn metadata objects, with one public property per
''' column, for BaseDataInfo code or its callers to read. The constructor builds each column in
''' turn. It gives each one an English name, a display name, a visibility flag, a type tag of
''' "numeric" or "string" and a foreign-key flag, and hides many of them from reports through
''' ReportVisible. After every column exists, the constructor calls SetSetting, which adjusts ID
''' last. The columns fall into groups: keys and links, before/after capacity and task counts, audit
''' fields, status and timing, and a parallel set whose names start with Second.
''' </summary>
Public Class MemberCoreActivity
    Inherits BaseDataInfo
    ''' <summary>
    ''' Each property is Nothing until the constructor assigns it. Every property declared here is
    ''' assigned there, so all of them can be read right after New without being Nothing.
    ''' </summary>
    Public Property ID() As ClsColumn
    Public Property ProjectNID() As ClsColumn
    Public Property TaskTemplateHistory() As ClsColumn
    Public Property MemberCore() As ClsColumn
    Public Property MW_MemberCourse() As ClsColumn
    Public Property MW_MemberDegree() As ClsColumn
    Public Property MW_MemberTask() As ClsColumn

    ''' <summary>
    ''' Capacity and task-count columns come in member before/after pairs around a project amount
    ''' (ProjectCapacity, ProjectTaskCoff). All are numeric, visible and not foreign keys. The
    ''' member before/after columns set ReportVisible False, while the two project amounts leave
    ''' ReportVisible at the ClsColumn default.
    ''' </summary>
    Public Property MemberBeforeCapacity() As ClsColumn
    Public Property ProjectCapacity() As ClsColumn
    Public Property MemberAfterCapacity() As ClsColumn
    Public Property MemberBeforeTaskCount() As ClsColumn

    Public Property ProjectTaskCoff() As ClsColumn
    Public Property MemberAfterTaskCount() As ClsColumn


    ''' <summary>
    ''' Audit columns. The user columns Modifier and Creator are numeric, and the date columns are
    ''' typed "string", so dates travel as text rather than as date values. Creator is not flagged
    ''' as a foreign key here, unlike in MemberCoreActivityAgent.
    ''' </summary>
    Public Property Modifier() As ClsColumn
    Public Property ModifiedDate() As ClsColumn
    Public Property Creator() As ClsColumn
    Public Property CreatedDate() As ClsColumn

    Public Property MemberCoreSpecialization() As ClsColumn
    Public Property BeforeMemberCoreSpecializationHistory() As ClsColumn

    ''' <summary>
    ''' The status column is a hidden numeric foreign key. ActivityDate and RegisterTime are
    ''' string-typed times, and only ActivityDate is hidden from reports.
    ''' </summary>
    Public Property MW_Activitystatuse() As ClsColumn
    Public Property ActivityDate() As ClsColumn
    Public Property RegisterTime() As ClsColumn

    Public Property MemberCoreProjectGift() As ClsColumn
    Public Property PrintUserDateInfo() As ClsColumn


    ''' <summary>
    ''' The Second-prefixed columns repeat the capacity and task-count group with the same type,
    ''' visibility, foreign-key and report flags as their first counterparts. The one exception is
    ''' SecondMemberCoreSpecialization, which does not set ReportVisible the way
    ''' MemberCoreSpecialization does.
    ''' </summary>
    Public Property SecondMemberAfterCapacity() As ClsColumn
    Public Property SecondMemberBeforeCapacity() As ClsColumn
    Public Property SecondProjectCapacity() As ClsColumn
    Public Property SecondProjectTaskCoff() As ClsColumn
    Public Property SecondMemberAfterTaskCount() As ClsColumn
    Public Property SecondMemberBeforeTaskCount() As ClsColumn
    Public Property SecondMemberCoreSpecialization() As ClsColumn

    Public Property MW_ProjectNIDCalcByUser() As ClsColumn
    ''' <summary>
    ''' Every column follows the same pattern: create a new ClsColumn, then set its fields inside a
    ''' With block. ColEngName equals the property name in each block of this class, so lookups by
    ''' column name match the property names. Fields a block leaves unset, such as ShowInGrid or
    ''' sometimes ReportVisible, keep the ClsColumn defaults.
    ''' </summary>
    Public Sub New()
        ID = New ClsColumn
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' This False does not last: SetSetting runs at the end of the constructor and sets
            ' ID.Visible back to True.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Every column flagged IsForignKey in this class is numeric and has Visible False, so link
        ' columns carry key values and stay hidden.
        ProjectNID = New ClsColumn
        With ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "کدنوسازی"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        TaskTemplateHistory = New ClsColumn
        With TaskTemplateHistory
            .ColEngName = "TaskTemplateHistory"
            .ColFrsName = "قالب"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
            .ReportVisible = False
        End With
        MemberCore = New ClsColumn
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "MemberCore"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
            .ReportVisible = False
        End With


        ' The three MW_ columns for course, degree and task are hidden foreign keys. Unlike
        ' TaskTemplateHistory and MemberCore above, they leave ReportVisible unset.
        MW_MemberCourse = New ClsColumn
        With MW_MemberCourse
            .ColEngName = "MW_MemberCourse"
            .ColFrsName = "رشته کسرظرفیت"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With


        MW_MemberDegree = New ClsColumn
        With MW_MemberDegree
            .ColEngName = "MW_MemberDegree"
            .ColFrsName = "پایه کسر ظرفیت"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With


        MW_MemberTask = New ClsColumn
        With MW_MemberTask
            .ColEngName = "MW_MemberTask"
            .ColFrsName = "صلاحیت کسر ظرفیت"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        MemberBeforeCapacity = New ClsColumn
        With MemberBeforeCapacity
            .ColEngName = "MemberBeforeCapacity"
            .ColFrsName = "ظرفیت بعد از درصد"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
            .ReportVisible = False
        End With

        ProjectCapacity = New ClsColumn
        With ProjectCapacity
            .ColEngName = "ProjectCapacity"
            .ColFrsName = "متراژکسر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        MemberAfterCapacity = New ClsColumn
        With MemberAfterCapacity
            .ColEngName = "MemberAfterCapacity"
            .ColFrsName = "ظرفیت بعد از درصد"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
            .ReportVisible = False
        End With

        MemberBeforeTaskCount = New ClsColumn
        With MemberBeforeTaskCount
            .ColEngName = "MemberBeforeTaskCount"
            .ColFrsName = "تعدادکارقبل"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
            .ReportVisible = False
        End With

        ProjectTaskCoff = New ClsColumn
        With ProjectTaskCoff
            .ColEngName = "ProjectTaskCoff"
            .ColFrsName = "تعدادکارکسر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        MemberAfterTaskCount = New ClsColumn
        With MemberAfterTaskCount
            .ColEngName = "MemberAfterTaskCount"
            .ColFrsName = "MemberAfterTaskCount"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
            .ReportVisible = False
        End With

        Modifier = New ClsColumn
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
            .ReportVisible = False
        End With

        ModifiedDate = New ClsColumn
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ReportVisible = False
        End With

        Creator = New ClsColumn
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت کسرظرفیت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
            .ReportVisible = False
        End With

        CreatedDate = New ClsColumn
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت کسرظرفیت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ReportVisible = False
        End With

        MemberCoreSpecialization = New ClsColumn
        With MemberCoreSpecialization
            .ColEngName = "MemberCoreSpecialization"
            .ColFrsName = "MemberCoreSpecialization"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
            .ReportVisible = False
        End With

        BeforeMemberCoreSpecializationHistory = New ClsColumn
        With BeforeMemberCoreSpecializationHistory
            .ColEngName = "BeforeMemberCoreSpecializationHistory"
            .ColFrsName = "BeforeMemberCoreSpecializationHistory"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
            .ReportVisible = False
        End With

        MW_Activitystatuse = New ClsColumn
        With MW_Activitystatuse
            .ColEngName = "MW_Activitystatuse"
            .ColFrsName = "وضعیت کسر ظرفیت"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
            .ReportVisible = False
        End With

        ActivityDate = New ClsColumn
        With ActivityDate
            .ColEngName = "ActivityDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ReportVisible = False
        End With

        ' RegisterTime is a string-typed column that, unlike ActivityDate, leaves ReportVisible at
        ' its default.
        RegisterTime = New ClsColumn
        With RegisterTime
            .ColEngName = "RegisterTime"
            .ColFrsName = "زمان ثبت کسر ظرفیت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        MemberCoreProjectGift = New ClsColumn
        With MemberCoreProjectGift
            .ColEngName = "MemberCoreProjectGift"
            .ColFrsName = "MemberCoreProjectGift"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
            .ReportVisible = False
        End With

        PrintUserDateInfo = New ClsColumn
        With PrintUserDateInfo
            .ColEngName = "PrintUserDateInfo"
            .ColFrsName = "کاربرچاپ تعهد"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        SecondMemberAfterCapacity = New ClsColumn
        With SecondMemberAfterCapacity
            .ColEngName = "SecondMemberAfterCapacity"
            .ColFrsName = "ظرفیت بعد از درصد"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
            .ReportVisible = False
        End With

        SecondMemberBeforeCapacity = New ClsColumn
        With SecondMemberBeforeCapacity
            .ColEngName = "SecondMemberBeforeCapacity"
            .ColFrsName = "ظرفیت بعد از درصد"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
            .ReportVisible = False
        End With

        SecondProjectCapacity = New ClsColumn
        With SecondProjectCapacity
            .ColEngName = "SecondProjectCapacity"
            .ColFrsName = "ظرفیت کسر شده کمکی"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        SecondProjectTaskCoff = New ClsColumn
        With SecondProjectTaskCoff
            .ColEngName = "SecondProjectTaskCoff"
            .ColFrsName = "تعدادکارکسر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        SecondMemberAfterTaskCount = New ClsColumn
        With SecondMemberAfterTaskCount
            .ColEngName = "SecondMemberAfterTaskCount"
            .ColFrsName = "ظرفیت بعد از درصد"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
            .ReportVisible = False
        End With

        SecondMemberBeforeTaskCount = New ClsColumn
        With SecondMemberBeforeTaskCount
            .ColEngName = "SecondMemberBeforeTaskCount"
            .ColFrsName = "تعدادکارقبل"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
            .ReportVisible = False
        End With

        SecondMemberCoreSpecialization = New ClsColumn
        With SecondMemberCoreSpecialization
            .ColEngName = "SecondMemberCoreSpecialization"
            .ColFrsName = "SecondMemberCoreSpecialization"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' The last column configured. It is a hidden numeric foreign key like the other link
        ' columns.
        MW_ProjectNIDCalcByUser = New ClsColumn
        With MW_ProjectNIDCalcByUser
            .ColEngName = "MW_ProjectNIDCalcByUser"
            .ColFrsName = "کارشناسی/عادی"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With


        ' SetSetting must stay after all column construction. It dereferences ID, which would be
        ' Nothing if the call came first. Also, if SetSetting ran before the With block for ID,
        ' that block would reset Visible to False.
        SetSetting()
    End Sub

    ''' <summary>
    ''' Overrides what the constructor set on ID. ID ends up with ShowInGrid False and Visible True,
    ''' not the Visible False from its With block.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

End Class
