''' <summary>
''' Describes one member-specialization record as a set of ClsColumn objects, one per field, each
''' carrying an English name, a Persian caption, visibility and grid flags, a type tag and a
''' foreign-key flag. Every property is a plain get/set over a private field created with New at its
''' declaration, so each column object exists before the constructor body runs. The constructor then
''' fills in each column's metadata in turn and ends with SetSetting, whose settings for ID override
''' the ones made at the top of New. The class holds no logic beyond this metadata.
''' </summary>
Public Class MemberCoreSpecializationSanad
    Inherits BaseDataInfo

    ''' <summary>
    ''' The setter replaces the whole ClsColumn object, so a column assigned after construction does
    ''' not carry the names and flags set in New unless the caller sets them again.
    ''' </summary>
    Public Property [ID]() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    ''' <summary>
    ''' Initialized inline, so the getter returns a ready column unless a caller assigns Nothing
    ''' through the setter; every backing field below follows the same pattern.
    ''' </summary>
    Private M_ID As New ClsColumn
    Public Property MemberCore() As ClsColumn
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCore = value
        End Set
    End Property
    Private M_MemberCore As New ClsColumn
    Public Property MemberCoreSpecialization() As ClsColumn
        Get
            Return M_MemberCoreSpecialization
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCoreSpecialization = value
        End Set
    End Property
    Private M_MemberCoreSpecialization As New ClsColumn
    Public Property MW_MemberTask() As ClsColumn
        Get
            Return M_MW_MemberTask
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberTask = value
        End Set
    End Property
    Private M_MW_MemberTask As New ClsColumn
    Public Property MW_MemberCourse() As ClsColumn
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberCourse = value
        End Set
    End Property
    Private M_MW_MemberCourse As New ClsColumn
    Public Property MW_MemberDegree() As ClsColumn
        Get
            Return M_MW_MemberDegree
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberDegree = value
        End Set
    End Property
    Private M_MW_MemberDegree As New ClsColumn
    ''' <summary>
    ''' SanadCapacity, BeforeCapacity and AfterCapacity form a group: the constructor puts only
    ''' SanadCapacity in the grid, while the before and after values are visible but kept out of the
    ''' grid.
    ''' </summary>
    Public Property SanadCapacity() As ClsColumn
        Get
            Return M_SanadCapacity
        End Get
        Set(ByVal value As ClsColumn)
            M_SanadCapacity = value
        End Set
    End Property
    Private M_SanadCapacity As New ClsColumn
    Public Property BeforeCapacity() As ClsColumn
        Get
            Return M_BeforeCapacity
        End Get
        Set(ByVal value As ClsColumn)
            M_BeforeCapacity = value
        End Set
    End Property
    Private M_BeforeCapacity As New ClsColumn
    Public Property AfterCapacity() As ClsColumn
        Get
            Return M_AfterCapacity
        End Get
        Set(ByVal value As ClsColumn)
            M_AfterCapacity = value
        End Set
    End Property
    Private M_AfterCapacity As New ClsColumn
    ''' <summary>
    ''' The task trio mirrors the capacity trio: SanadTask is shown in the grid, BeforeTask and
    ''' AfterTask are visible but not in the grid, and all three are numeric non-key columns.
    ''' </summary>
    Public Property SanadTask() As ClsColumn
        Get
            Return M_SanadTask
        End Get
        Set(ByVal value As ClsColumn)
            M_SanadTask = value
        End Set
    End Property
    Private M_SanadTask As New ClsColumn
    Public Property BeforeTask() As ClsColumn
        Get
            Return M_BeforeTask
        End Get
        Set(ByVal value As ClsColumn)
            M_BeforeTask = value
        End Set
    End Property
    Private M_BeforeTask As New ClsColumn
    Public Property AfterTask() As ClsColumn
        Get
            Return M_AfterTask
        End Get
        Set(ByVal value As ClsColumn)
            M_AfterTask = value
        End Set
    End Property
    Private M_AfterTask As New ClsColumn
    ''' <summary>
    ''' SanadDate, SanadTime and ExpireDate are tagged with DefineType "string" in the constructor,
    ''' not a date type, so these columns are described as text.
    ''' </summary>
    Public Property SanadDate() As ClsColumn
        Get
            Return M_SanadDate
        End Get
        Set(ByVal value As ClsColumn)
            M_SanadDate = value
        End Set
    End Property
    Private M_SanadDate As New ClsColumn
    Public Property LetterNo() As ClsColumn
        Get
            Return M_LetterNo
        End Get
        Set(ByVal value As ClsColumn)
            M_LetterNo = value
        End Set
    End Property
    Private M_LetterNo As New ClsColumn
    ''' <summary>
    ''' BI_MemberSanadType and MW_MemberSanadValue are marked as foreign keys but tagged "string",
    ''' unlike the numeric foreign keys declared above them.
    ''' </summary>
    Public Property BI_MemberSanadType() As ClsColumn
        Get
            Return M_BI_MemberSanadType
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_MemberSanadType = value
        End Set
    End Property
    Private M_BI_MemberSanadType As New ClsColumn
    Public Property MW_MemberSanadValue() As ClsColumn
        Get
            Return M_MW_MemberSanadValue
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberSanadValue = value
        End Set
    End Property
    Private M_MW_MemberSanadValue As New ClsColumn
    Public Property SanadTime() As ClsColumn
        Get
            Return M_SanadTime
        End Get
        Set(ByVal value As ClsColumn)
            M_SanadTime = value
        End Set
    End Property
    Private M_SanadTime As New ClsColumn
    Public Property UserSanad() As ClsColumn
        Get
            Return M_UserSanad
        End Get
        Set(ByVal value As ClsColumn)
            M_UserSanad = value
        End Set
    End Property
    Private M_UserSanad As New ClsColumn
    Public Property ExpireDate() As ClsColumn
        Get
            Return M_ExpireDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ExpireDate = value
        End Set
    End Property
    Private M_ExpireDate As New ClsColumn
    Public Property MemberCoreActivity() As ClsColumn
        Get
            Return M_MemberCoreActivity
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCoreActivity = value
        End Set
    End Property
    Private M_MemberCoreActivity As New ClsColumn
    ''' <summary>
    ''' ProjectNID is another foreign key tagged "string", and it is shown in the grid.
    ''' </summary>
    Public Property ProjectNID() As ClsColumn
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal value As ClsColumn)
            M_ProjectNID = value
        End Set
    End Property
    Private M_ProjectNID As New ClsColumn
    Public Property RefNOSanad() As ClsColumn
        Get
            Return M_RefNOSanad
        End Get
        Set(ByVal value As ClsColumn)
            M_RefNOSanad = value
        End Set
    End Property
    Private M_RefNOSanad As New ClsColumn

    ''' <summary>
    ''' Configures each column object in turn. ColEngName repeats the property name in every block,
    ''' and ColFrsName holds the Persian caption. Each With block touches only its own column, so
    ''' the order of the blocks does not matter, apart from SetSetting, which must come last.
    ''' </summary>
    Public Sub New()
        ' ID is hidden here, but SetSetting at the end makes it visible again, so its final state
        ' is Visible True with ShowInGrid False.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' MemberCore is a numeric foreign key shown in the grid. The same combination is used for
        ' the three MW_ columns that follow.
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "نام عضو"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' MemberCoreSpecialization is a hidden numeric foreign key whose caption is just its
        ' English name. ShowInGrid is not set, so it keeps whatever default ClsColumn gives.
        With MemberCoreSpecialization
            .ColEngName = "MemberCoreSpecialization"
            .ColFrsName = "MemberCoreSpecialization"
            .Visible = False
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
        With MW_MemberCourse
            .ColEngName = "MW_MemberCourse"
            .ColFrsName = "رشته"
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
        With SanadCapacity
            .ColEngName = "SanadCapacity"
            .ColFrsName = "ظرفیت سند"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Visible is True while ShowInGrid is False, so the column is kept but left out of the
        ' grid. The same split applies to the other before and after columns.
        With BeforeCapacity
            .ColEngName = "BeforeCapacity"
            .ColFrsName = "ظرفیت قبل"
            .Visible = True
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With AfterCapacity
            .ColEngName = "AfterCapacity"
            .ColFrsName = "ظرفیت بعد"
            .Visible = True
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With SanadTask
            .ColEngName = "SanadTask"
            .ColFrsName = "تعدادکار سند"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With BeforeTask
            .ColEngName = "BeforeTask"
            .ColFrsName = "تعدادکارقبل"
            .Visible = True
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With AfterTask
            .ColEngName = "AfterTask"
            .ColFrsName = "تعدادکاربعد"
            .Visible = True
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With SanadDate
            .ColEngName = "SanadDate"
            .ColFrsName = "تاریخ سند"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' SanadTime, like UserSanad below, sets no ShowInGrid and so keeps ClsColumn's default for
        ' that flag. Its block sits before LetterNo even though the property is declared later,
        ' which is harmless because blocks are independent.
        With SanadTime
            .ColEngName = "SanadTime"
            .ColFrsName = "زمان سند"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With LetterNo
            .ColEngName = "LetterNo"
            .ColFrsName = "شماره نامه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With BI_MemberSanadType
            .ColEngName = "BI_MemberSanadType"
            .ColFrsName = "علت سند"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = True
        End With
        With MW_MemberSanadValue
            .ColEngName = "MW_MemberSanadValue"
            .ColFrsName = "نوع سند"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = True
        End With
        With UserSanad
            .ColEngName = "UserSanad"
            .ColFrsName = "کاربرسند"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' From here on, ShowInGrid is assigned last inside each block. The order within a block
        ' has no effect because each line writes a separate flag.
        With ExpireDate
            .ColEngName = "ExpireDate"
            .ColFrsName = "تاریخ انقضا"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInGrid = True
        End With
        ' MemberCoreActivity is a visible "string" foreign key kept out of the grid. Its caption
        ' repeats the English name.
        With MemberCoreActivity
            .ColEngName = "MemberCoreActivity"
            .ColFrsName = "MemberCoreActivity"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = True
            .ShowInGrid = False
        End With
        With ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "بنا"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = True
            .ShowInGrid = True
        End With
        ' RefNOSanad is a plain string column, not a foreign key, and is shown in the grid.
        With RefNOSanad
            .ColEngName = "RefNOSanad"
            .ColFrsName = "ش.ارجاع"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInGrid = True
        End With
        ' Must stay the last step: SetSetting overwrites ID.Visible, so any later assignment to ID
        ' would in turn override it.
        Call SetSetting()

    End Sub
    ''' <summary>
    ''' Applies adjustments after the per-column blocks. It changes only ID's flags, reversing the
    ''' Visible False set at the top of New.
    ''' </summary>
    Private Sub SetSetting()
        ' As a result, ID is present as a visible column but not shown in the grid, the same
        ' combination used for BeforeCapacity and the other before and after columns.
        ID.ShowInGrid = False : ID.Visible = True
    End Sub
End Class
