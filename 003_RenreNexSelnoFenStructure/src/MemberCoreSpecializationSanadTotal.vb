''' <summary>
''' Plain value holder for one row of dbo.MemberCoreSpecializationSanadTotal. It holds no column
''' settings; those are made in MemberCoreSpecializationSanadTotal below.
''' </summary>
Public Class MemberCoreSpecializationSanadTotalEntity

    ''' <summary>
    ''' Every property in this class only stores and returns its backing field, with no check,
    ''' conversion or change event, so any value of the declared type is accepted. Unlike the
    ''' descriptor class below, this class inherits nothing.
    ''' </summary>
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    ''' <summary>
    ''' The default table name is schema-qualified. Because TbName is an ordinary settable property,
    ''' each instance can be given another name.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreSpecializationSanadTotal"

    ''' <summary>
    ''' Numeric fields start at 0 and string fields start at Nothing. An unset ID, code or user
    ''' number therefore reads as 0 and cannot be told apart from a real 0.
    ''' </summary>
    Public Property [ID]() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property
    ''' <summary>
    ''' Decimal keeps 28 to 29 significant digits, so an ID far beyond the Integer range, such as
    ''' 10,000,000,000, fits without loss.
    ''' </summary>
    Private M_ID As Decimal
    ''' <summary>
    ''' Dates and times are held as String, and nothing here parses or checks their format.
    ''' </summary>
    Public Property SanadDate() As String
        Get
            Return M_SanadDate
        End Get
        Set(ByVal value As String)
            M_SanadDate = value
        End Set
    End Property
    Private M_SanadDate As String
    ''' <summary>
    ''' SanadDate and SanadTime are kept as two separate strings. The class never joins them, so a
    ''' caller that needs one moment in time must combine both.
    ''' </summary>
    Public Property SanadTime() As String
        Get
            Return M_SanadTime
        End Get
        Set(ByVal value As String)
            M_SanadTime = value
        End Set
    End Property
    Private M_SanadTime As String
    ''' <summary>
    ''' The two condition strings are independent: setting one leaves the other as it was, and both
    ''' start as Nothing.
    ''' </summary>
    Public Property TsqlCustomeCondition() As String
        Get
            Return M_TsqlCustomeCondition
        End Get
        Set(ByVal value As String)
            M_TsqlCustomeCondition = value
        End Set
    End Property
    Private M_TsqlCustomeCondition As String
    Public Property ExpCustomeCondition() As String
        Get
            Return M_ExpCustomeCondition
        End Get
        Set(ByVal value As String)
            M_ExpCustomeCondition = value
        End Set
    End Property
    Private M_ExpCustomeCondition As String
    ''' <summary>
    ''' The MW_ codes are Short, so each must fit within -32,768 to 32,767.
    ''' </summary>
    Public Property MW_ExcuteSanad() As Short
        Get
            Return M_MW_ExcuteSanad
        End Get
        Set(ByVal value As Short)
            M_MW_ExcuteSanad = value
        End Set
    End Property
    Private M_MW_ExcuteSanad As Short
    ''' <summary>
    ''' Description is an ordinary string with no length limit enforced here. Its descriptor below
    ''' makes it visible and puts it in the grid.
    ''' </summary>
    Public Property Description() As String
        Get
            Return M_Description
        End Get
        Set(ByVal value As String)
            M_Description = value
        End Set
    End Property
    Private M_Description As String
    ''' <summary>
    ''' CreatedDate, ModifiedDate and ExpireDate are never filled in by this class. A new instance
    ''' holds Nothing in each until a caller sets them.
    ''' </summary>
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As String)
            M_CreatedDate = value
        End Set
    End Property
    Private M_CreatedDate As String
    ''' <summary>
    ''' Modifier and Creator are Integer, not Decimal like ID, so they stop at 2,147,483,647 while
    ''' ID can go much higher.
    ''' </summary>
    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As Integer)
            M_Modifier = value
        End Set
    End Property
    Private M_Modifier As Integer
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As String)
            M_ModifiedDate = value
        End Set
    End Property
    Private M_ModifiedDate As String
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(ByVal value As Integer)
            M_Creator = value
        End Set
    End Property
    Private M_Creator As Integer
    Public Property ExpireDate() As String
        Get
            Return M_ExpireDate
        End Get
        Set(ByVal value As String)
            M_ExpireDate = value
        End Set
    End Property
    Private M_ExpireDate As String
    ''' <summary>
    ''' SourceObjectName is a plain string with no fixed set of values here. Its descriptor below
    ''' keeps it hidden.
    ''' </summary>
    Public Property SourceObjectName() As String
        Get
            Return M_SourceObjectName
        End Get
        Set(ByVal value As String)
            M_SourceObjectName = value
        End Set
    End Property
    Private M_SourceObjectName As String
    ''' <summary>
    ''' MW_MemberCourse and MW_MemberTask are among the codes whose descriptors below are marked as
    ''' foreign keys. Here they are only Short numbers, with no lookup.
    ''' </summary>
    Public Property MW_MemberCourse() As Short
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal value As Short)
            M_MW_MemberCourse = value
        End Set
    End Property
    Private M_MW_MemberCourse As Short
    Public Property MW_MemberTask() As Short
        Get
            Return M_MW_MemberTask
        End Get
        Set(ByVal value As Short)
            M_MW_MemberTask = value
        End Set
    End Property
    Private M_MW_MemberTask As Short
    ''' <summary>
    ''' SanadCapacity is a whole Integer while SanadTask is Decimal. A task amount such as 2.5 is
    ''' kept exactly, but a capacity of 2.5 cannot be held.
    ''' </summary>
    Public Property SanadCapacity() As Integer
        Get
            Return M_SanadCapacity
        End Get
        Set(ByVal value As Integer)
            M_SanadCapacity = value
        End Set
    End Property
    Private M_SanadCapacity As Integer
    Public Property SanadTask() As Decimal
        Get
            Return M_SanadTask
        End Get
        Set(ByVal value As Decimal)
            M_SanadTask = value
        End Set
    End Property
    Private M_SanadTask As Decimal
    Public Property MW_MemberSanadValue() As Short
        Get
            Return M_MW_MemberSanadValue
        End Get
        Set(ByVal value As Short)
            M_MW_MemberSanadValue = value
        End Set
    End Property
    Private M_MW_MemberSanadValue As Short
End Class


''' <summary>
''' Column descriptors for the totals record. The ClsColumn settings are made in New and finished in
''' SetSetting.
''' </summary>
Public Class MemberCoreSpecializationSanadTotal
    Inherits BaseDataInfo

    ''' <summary>
    ''' Each getter returns the same ClsColumn object on every call. Code that edits it through the
    ''' property, as the With blocks in New do, therefore changes the one descriptor this instance
    ''' owns. Separate instances never share descriptors, because each gets its own fields.
    ''' </summary>
    Public Property [ID]() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            ' Assigning Nothing is accepted, and the getter then returns Nothing to every later
            ' reader.
            M_ID = value
        End Set
    End Property
    ''' <summary>
    ''' Backing fields are created where they are declared, before New runs, so the With blocks
    ''' never meet Nothing. Replacing one through its setter drops the settings made in New.
    ''' </summary>
    Private M_ID As New ClsColumn
    ''' <summary>
    ''' The descriptors are declared in the same order as the entity's fields, with the extra type
    ''' column last.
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
    Public Property SanadTime() As ClsColumn
        Get
            Return M_SanadTime
        End Get
        Set(ByVal value As ClsColumn)
            M_SanadTime = value
        End Set
    End Property
    Private M_SanadTime As New ClsColumn
    Public Property TsqlCustomeCondition() As ClsColumn
        Get
            Return M_TsqlCustomeCondition
        End Get
        Set(ByVal value As ClsColumn)
            M_TsqlCustomeCondition = value
        End Set
    End Property
    Private M_TsqlCustomeCondition As New ClsColumn
    Public Property ExpCustomeCondition() As ClsColumn
        Get
            Return M_ExpCustomeCondition
        End Get
        Set(ByVal value As ClsColumn)
            M_ExpCustomeCondition = value
        End Set
    End Property
    Private M_ExpCustomeCondition As New ClsColumn
    Public Property MW_ExcuteSanad() As ClsColumn
        Get
            Return M_MW_ExcuteSanad
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ExcuteSanad = value
        End Set
    End Property
    Private M_MW_ExcuteSanad As New ClsColumn
    Public Property Description() As ClsColumn
        Get
            Return M_Description
        End Get
        Set(ByVal value As ClsColumn)
            M_Description = value
        End Set
    End Property
    Private M_Description As New ClsColumn
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property
    Private M_CreatedDate As New ClsColumn
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property
    Private M_Modifier As New ClsColumn
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property
    Private M_ModifiedDate As New ClsColumn
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property
    Private M_Creator As New ClsColumn
    Public Property ExpireDate() As ClsColumn
        Get
            Return M_ExpireDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ExpireDate = value
        End Set
    End Property
    Private M_ExpireDate As New ClsColumn
    Public Property SourceObjectName() As ClsColumn
        Get
            Return M_SourceObjectName
        End Get
        Set(ByVal value As ClsColumn)
            M_SourceObjectName = value
        End Set
    End Property
    Private M_SourceObjectName As New ClsColumn
    Public Property MW_MemberCourse() As ClsColumn
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberCourse = value
        End Set
    End Property
    Private M_MW_MemberCourse As New ClsColumn
    Public Property MW_MemberTask() As ClsColumn
        Get
            Return M_MW_MemberTask
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberTask = value
        End Set
    End Property
    Private M_MW_MemberTask As New ClsColumn
    Public Property SanadCapacity() As ClsColumn
        Get
            Return M_SanadCapacity
        End Get
        Set(ByVal value As ClsColumn)
            M_SanadCapacity = value
        End Set
    End Property
    Private M_SanadCapacity As New ClsColumn
    Public Property SanadTask() As ClsColumn
        Get
            Return M_SanadTask
        End Get
        Set(ByVal value As ClsColumn)
            M_SanadTask = value
        End Set
    End Property
    Private M_SanadTask As New ClsColumn
    Public Property MW_MemberSanadValue() As ClsColumn
        Get
            Return M_MW_MemberSanadValue
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberSanadValue = value
        End Set
    End Property
    Private M_MW_MemberSanadValue As New ClsColumn
    ''' <summary>
    ''' No entity field backs this descriptor, yet New creates and configures it like the rest, so
    ''' it is one of the 19 descriptors.
    ''' </summary>
    Public Property MW_MemberCoreSpecializationSanadTotalType() As ClsColumn
        Get
            Return M_MW_MemberCoreSpecializationSanadTotalType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberCoreSpecializationSanadTotalType = value
        End Set
    End Property
    ''' <summary>
    ''' This column has no matching property on MemberCoreSpecializationSanadTotalEntity, so that
    ''' entity cannot carry its value.
    ''' </summary>
    Private M_MW_MemberCoreSpecializationSanadTotalType As New ClsColumn

    ''' <summary>
    ''' New fills 19 descriptors in declaration order. Each block sets ColEngName, ColFrsName,
    ''' Visible, DefineType and IsForignKey. ShowInGrid is set True in 13 blocks and left at the
    ''' ClsColumn default in the others. Because no base constructor is called explicitly, the
    ''' parameterless BaseDataInfo constructor runs before this body.
    ''' </summary>
    Public Sub New()
        ' ColEngName repeats the property's own name in every block, while ColFrsName holds the
        ' caption. For ID, TsqlCustomeCondition and SourceObjectName, the caption is the same
        ' English name.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            ' DefineType takes only two values in this class, "numeric" and "string".
            .DefineType = "numeric"
            ' IsForignKey is True for exactly the five MW_ columns and False for every other
            ' column.
            .IsForignKey = False
        End With
        With SanadDate
            .ColEngName = "SanadDate"
            .ColFrsName = "تاریخ سند"
            .Visible = True
            ' The date and time columns are "string" here, which matches the String fields of the
            ' entity.
            .DefineType = "string"
            .IsForignKey = False
            .ShowInGrid = True
        End With
        ' SanadTime is set up exactly like SanadDate except for its names.
        With SanadTime
            .ColEngName = "SanadTime"
            .ColFrsName = "زمان سند"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInGrid = True
        End With
        ' TsqlCustomeCondition shows in forms under its database name, and ShowInGrid is not set,
        ' so the ClsColumn default applies. ExpCustomeCondition, next, has the Persian caption and
        ' is listed in the grid.
        With TsqlCustomeCondition
            .ColEngName = "TsqlCustomeCondition"
            .ColFrsName = "TsqlCustomeCondition"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With ExpCustomeCondition
            .ColEngName = "ExpCustomeCondition"
            .ColFrsName = "عنوان شرط"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInGrid = True
        End With
        ' MW_ExcuteSanad is the first of the five foreign-key codes. Like the others, it is
        ' numeric, visible and in the grid.
        With MW_ExcuteSanad
            .ColEngName = "MW_ExcuteSanad"
            .ColFrsName = "نوع اجرا"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With
        With Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInGrid = True
        End With
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInGrid = True
        End With
        ' Modifier, ModifiedDate and Creator leave ShowInGrid unset. Of the creation and
        ' modification columns, only CreatedDate is explicitly put in the grid.
        With Modifier
            ' Modifier and Creator are numeric but have IsForignKey = False, so unlike the MW_
            ' codes they are not flagged as foreign keys.
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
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
        With ExpireDate
            .ColEngName = "ExpireDate"
            .ColFrsName = "تاریخ انقضا"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
            .ShowInGrid = True
        End With
        ' SourceObjectName stays hidden. Unlike ID, it is not turned back on by SetSetting.
        With SourceObjectName
            .ColEngName = "SourceObjectName"
            .ColFrsName = "SourceObjectName"
            .Visible = False
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' MW_MemberCourse and MW_MemberTask are set up identically apart from their names and
        ' captions.
        With MW_MemberCourse
            .ColEngName = "MW_MemberCourse"
            .ColFrsName = "رشته"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With
        With MW_MemberTask
            .ColEngName = "MW_MemberTask"
            .ColFrsName = "صلاحیت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With
        With SanadCapacity
            .ColEngName = "SanadCapacity"
            .ColFrsName = "ظرفیت سند"
            .Visible = True
            ' SanadCapacity (Integer in the entity) and SanadTask (Decimal) both get "numeric".
            ' Code that reads only DefineType cannot tell that 2.5 fits one and not the other.
            ' Decimal IDs and Short codes are likewise both "numeric".
            .DefineType = "numeric"
            .IsForignKey = False
            .ShowInGrid = True
        End With
        With SanadTask
            .ColEngName = "SanadTask"
            .ColFrsName = "تعدادکارسند"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
            .ShowInGrid = True
        End With
        With MW_MemberSanadValue
            .ColEngName = "MW_MemberSanadValue"
            .ColFrsName = "افزاریش/کاهشی"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With
        ' This descriptor is configured like the other MW_ codes: numeric, visible, a foreign key
        ' and in the grid.
        With MW_MemberCoreSpecializationSanadTotalType
            .ColEngName = "MW_MemberCoreSpecializationSanadTotalType"
            .ColFrsName = "نوع رزرو/عضویت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With
        ' This call must run after the With blocks, because it overwrites the ID.Visible = False
        ' set above.
        Call SetSetting()

    End Sub
    ''' <summary>
    ''' ID ends up Visible = True and ShowInGrid = False, the same final state as in
    ''' MemberCoreSpecializationSanad.
    ''' </summary>
    Private Sub SetSetting()
        ' The two statements are separated by a colon and run left to right. Their order does not
        ' matter because they set different members. SetSetting is Private and called only from
        ' New, so these values are applied once per instance. Any later change to ID comes through
        ' the ID property.
        ID.ShowInGrid = False : ID.Visible = True

    End Sub
End Class
