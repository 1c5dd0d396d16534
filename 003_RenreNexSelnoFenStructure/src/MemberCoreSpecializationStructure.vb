''' <summary>
''' Holds two record shapes side by side. Each *Entity class carries typed values, with Decimal
''' keys, Short codes, Integer counts and String dates, plus a TbName that defaults to a
''' dbo-qualified table name. MemberCoreSpecialization and MemberCoreSpecializationHistory inherit
''' RenreNex.BaseDataInfo and expose one RenreNex.ClsColumn per entity member under the same name,
''' configured in their constructors. Every numeric entity member maps to a column tagged numeric
''' and every String date to one tagged string. The Sanad entity has only a value holder. Nothing
''' here copies values between an entity and its descriptor, so their member lists must be kept in
''' step by hand.
''' </summary>
Public Class MemberCoreSpecializationEntity
#Region " Properties "
    ''' <summary>
    ''' Default table name, schema-qualified with dbo; it is a plain read-write property, so
    ''' changing it on one instance leaves other instances unaffected.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreSpecialization"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property

    ''' <summary>
    ''' Numeric members start at 0 and String members at Nothing, as the language defaults them. A
    ''' fresh entity therefore cannot tell an unset key from a real zero.
    ''' </summary>
    Private M_ID As Decimal
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property

    Private M_MemberCore As Decimal
    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As Decimal)
            M_MemberCore = value
        End Set
    End Property

    ''' <summary>
    ''' Short here; the matching descriptor column is tagged numeric and flagged not a foreign key,
    ''' unlike the same column on the history descriptor.
    ''' </summary>
    Private M_BI_IssuingBasis As Short
    Public Property BI_IssuingBasis() As Short
        Get
            Return M_BI_IssuingBasis
        End Get
        Set(ByVal value As Short)
            M_BI_IssuingBasis = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal like ID and MemberCore, matching the numeric tag and foreign-key flag the descriptor
    ''' gives this column.
    ''' </summary>
    Private M_MemberCoreLicense As Decimal
    Public Property MemberCoreLicense() As Decimal
        Get
            Return M_MemberCoreLicense
        End Get
        Set(ByVal value As Decimal)
            M_MemberCoreLicense = value
        End Set
    End Property

    ''' <summary>
    ''' The three MW_ codes are Short, so each must fit between -32768 and 32767; the descriptor
    ''' flags every one of them a foreign key.
    ''' </summary>
    Private M_MW_MemberCourse As Short
    Public Property MW_MemberCourse() As Short
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal value As Short)
            M_MW_MemberCourse = value
        End Set
    End Property

    Private M_MW_MemberDegree As Short
    Public Property MW_MemberDegree() As Short
        Get
            Return M_MW_MemberDegree
        End Get
        Set(ByVal value As Short)
            M_MW_MemberDegree = value
        End Set
    End Property

    Private M_MW_MemberTask As Short
    Public Property MW_MemberTask() As Short
        Get
            Return M_MW_MemberTask
        End Get
        Set(ByVal value As Short)
            M_MW_MemberTask = value
        End Set
    End Property

    ''' <summary>
    ''' DefaultCapacity, MainCapacity, LeftCapacity and MaxFloor are whole Integer values while
    ''' PercentCapacity is Decimal. A result computed with the percentage must be narrowed to fit
    ''' them, for example CInt(12.5) gives 12 because the conversion rounds half to even.
    ''' </summary>
    Private M_DefaultCapacity As Integer
    Public Property DefaultCapacity() As Integer
        Get
            Return M_DefaultCapacity
        End Get
        Set(ByVal value As Integer)
            M_DefaultCapacity = value
        End Set
    End Property

    Private M_PercentCapacity As Decimal
    Public Property PercentCapacity() As Decimal
        Get
            Return M_PercentCapacity
        End Get
        Set(ByVal value As Decimal)
            M_PercentCapacity = value
        End Set
    End Property

    Private M_MainCapacity As Integer
    Public Property MainCapacity() As Integer
        Get
            Return M_MainCapacity
        End Get
        Set(ByVal value As Integer)
            M_MainCapacity = value
        End Set
    End Property

    Private M_LeftCapacity As Integer
    Public Property LeftCapacity() As Integer
        Get
            Return M_LeftCapacity
        End Get
        Set(ByVal value As Integer)
            M_LeftCapacity = value
        End Set
    End Property

    Private M_MaxFloor As Integer
    Public Property MaxFloor() As Integer
        Get
            Return M_MaxFloor
        End Get
        Set(ByVal value As Integer)
            M_MaxFloor = value
        End Set
    End Property

    ''' <summary>
    ''' Same Decimal type as MemberCoreSpecializationHistoryEntity.ID; the descriptor hides this
    ''' column, flags it a foreign key and keeps it out of reports.
    ''' </summary>
    Private M_MemberCoreSpecializationHistory As Decimal
    Public Property MemberCoreSpecializationHistory() As Decimal
        Get
            Return M_MemberCoreSpecializationHistory
        End Get
        Set(ByVal value As Decimal)
            M_MemberCoreSpecializationHistory = value
        End Set
    End Property

    ''' <summary>
    ''' Modifier and Creator are Integer while ModifiedDate and CreatedDate are String, so this
    ''' class does no date parsing or format check and keeps whatever text is assigned.
    ''' </summary>
    Private M_Modifier As Integer
    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As Integer)
            M_Modifier = value
        End Set
    End Property

    Private M_ModifiedDate As String
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As String)
            M_ModifiedDate = value
        End Set
    End Property

    Private M_Creator As Integer
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(ByVal value As Integer)
            M_Creator = value
        End Set
    End Property

    Private M_CreatedDate As String
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As String)
            M_CreatedDate = value
        End Set
    End Property
#End Region

End Class
''' <summary>
''' Column layout for the specialization record. Every property wraps a ClsColumn that exists from
''' field initialisation, so the constructor can configure all of them before SetSetting runs.
''' Property names match MemberCoreSpecializationEntity one for one, apart from TbName.
''' </summary>
Public Class MemberCoreSpecialization
    Inherits RenreNex.BaseDataInfo

#Region " Constructors "
    Sub New()
        ' Col is a single working variable pointed at one column per block and set to Nothing at
        ' the end of each block.
        Dim Col As RenreNex.ClsColumn
        Col = ID
        Col.ColEngName = "ID"
        Col.ColFrsName = "ID"
        Col.Visible = False
        Col.DefineType = "numeric"
        Col.IsForignKey = False
        Col = Nothing

        ' Visible and in the grid but kept out of reports. ColFrsName holds a Persian caption,
        ' while ColEngName repeats the property name exactly.
        Col = MemberCore
        Col.ColEngName = "MemberCore"
        Col.ColFrsName = "عضو"
        Col.Visible = True
        Col.ShowInGrid = True
        Col.DefineType = "numeric"
        Col.IsForignKey = True
        Col.ReportVisible = False
        Col = Nothing

        ' Hidden both as a column and in the grid, and flagged not a foreign key;
        ' MemberCoreSpecializationHistory flags the same column as a foreign key.
        Col = BI_IssuingBasis
        Col.ColEngName = "BI_IssuingBasis"
        Col.ColFrsName = "مبنای صدور"
        Col.Visible = False
        Col.ShowInGrid = False
        Col.DefineType = "numeric"
        Col.IsForignKey = False
        Col = Nothing

        ' Hidden and left out of reports, yet still flagged a foreign key.
        Col = MemberCoreLicense
        Col.ColEngName = "MemberCoreLicense"
        Col.ColFrsName = "پروانه"
        Col.Visible = False
        Col.DefineType = "numeric"
        Col.IsForignKey = True
        Col.ReportVisible = False
        Col = Nothing

        ' MemberCore and the three MW_ columns are the only foreign keys in this class that are
        ' both visible and shown in the grid.
        Col = MW_MemberCourse
        Col.ColEngName = "MW_MemberCourse"
        Col.ColFrsName = "رشته صلاحیت"
        Col.Visible = True
        Col.ShowInGrid = True
        Col.DefineType = "numeric"
        Col.IsForignKey = True
        Col = Nothing

        Col = MW_MemberDegree
        Col.ColEngName = "MW_MemberDegree"
        Col.ColFrsName = "پایه"
        Col.Visible = True
        Col.ShowInGrid = True
        Col.DefineType = "numeric"
        Col.IsForignKey = True
        Col = Nothing

        Col = MW_MemberTask
        Col.ColEngName = "MW_MemberTask"
        Col.ColFrsName = "صلاحیت"
        Col.Visible = True
        Col.ShowInGrid = True
        Col.DefineType = "numeric"
        Col.IsForignKey = True
        Col = Nothing

        ' Visible but ShowInGrid is never set, so it stays at the ClsColumn default. The lowercase
        ' col on the ReportVisible line is the same variable, because Visual Basic names ignore
        ' case.
        Col = DefaultCapacity
        Col.ColEngName = "DefaultCapacity"
        Col.ColFrsName = "ظرفیت پایه"
        Col.Visible = True
        Col.DefineType = "numeric"
        Col.IsForignKey = False
        col.ReportVisible = False
        Col = Nothing

        ' Only the numeric tag is set here; no scale or display format is given for the Decimal
        ' percentage.
        Col = PercentCapacity
        Col.ColEngName = "PercentCapacity"
        Col.ColFrsName = "درصدظرفیت"
        Col.Visible = True
        Col.DefineType = "numeric"
        Col.IsForignKey = False
        Col = Nothing

        ' MainCapacity and LeftCapacity are the only capacity columns put in the grid.
        ' DefaultCapacity, PercentCapacity and MaxFloor stay visible but leave ShowInGrid at its
        ' default.
        Col = MainCapacity
        Col.ColEngName = "MainCapacity"
        Col.ColFrsName = "ظرفیت مبنای اصلی"
        Col.Visible = True
        Col.ShowInGrid = True
        Col.DefineType = "numeric"
        Col.IsForignKey = False
        Col = Nothing

        Col = LeftCapacity
        Col.ColEngName = "LeftCapacity"
        Col.ColFrsName = "ظرفیت باقیمانده"
        Col.Visible = True
        Col.ShowInGrid = True
        Col.DefineType = "numeric"
        Col.IsForignKey = False
        Col = Nothing

        Col = MaxFloor
        Col.ColEngName = "MaxFloor"
        Col.ColFrsName = "حداکثر سقف"
        Col.Visible = True
        Col.DefineType = "numeric"
        Col.IsForignKey = False
        Col = Nothing

        ' Treated like MemberCoreLicense: hidden, flagged a foreign key and excluded from reports.
        Col = MemberCoreSpecializationHistory
        Col.ColEngName = "MemberCoreSpecializationHistory"
        Col.ColFrsName = "MemberCoreSpecializationHistory"
        Col.Visible = False
        Col.DefineType = "numeric"
        Col.IsForignKey = True
        Col.ReportVisible = False
        Col = Nothing

        ' The four audit columns are all visible, and only CreatedDate is placed in the grid. The
        ' two dates are tagged string to match the String entity members.
        Col = Modifier
        Col.ColEngName = "Modifier"
        Col.ColFrsName = "ویرایشگرصلاحیت"
        Col.Visible = True
        Col.DefineType = "numeric"
        Col.IsForignKey = False
        Col = Nothing

        Col = ModifiedDate
        Col.ColEngName = "ModifiedDate"
        Col.ColFrsName = "تاریخ ویرایش صلاحیت"
        Col.Visible = True
        Col.DefineType = "string"
        Col.IsForignKey = False
        Col = Nothing

        Col = Creator
        Col.ColEngName = "Creator"
        Col.ColFrsName = "کاربرثبت ویرایش"
        Col.Visible = True
        Col.DefineType = "numeric"
        Col.IsForignKey = False
        Col = Nothing

        Col = CreatedDate
        Col.ColEngName = "CreatedDate"
        Col.ColFrsName = "تاریخ ثبت صلاحیت"
        Col.Visible = True
        Col.ShowInGrid = True
        Col.DefineType = "string"
        Col.IsForignKey = False
        Col = Nothing
        ' Order matters here: the ID block left Visible False. This call must come after it so
        ' that ID ends visible but outside the grid.
        Call SetSetting()
    End Sub

    ''' <summary>
    ''' Post-configuration overrides; only the ID column is touched.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub


#End Region

#Region " Properties "
    ''' <summary>
    ''' Each field is created with New at its declaration, so a getter returns Nothing only if a
    ''' caller has assigned Nothing through the setter.
    ''' </summary>
    Private M_ID As New RenreNex.ClsColumn
    Public Property ID() As RenreNex.ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_ID = Value
        End Set
    End Property

    ''' <summary>
    ''' Replacing the column object here loses the captions and flags set in the constructor, since
    ''' the constructor does not run again.
    ''' </summary>
    Private M_MemberCore As New RenreNex.ClsColumn
    Public Property MemberCore() As RenreNex.ClsColumn
        Get
            Return M_MemberCore
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_MemberCore = Value
        End Set
    End Property

    Private M_BI_IssuingBasis As New RenreNex.ClsColumn
    Public Property BI_IssuingBasis() As RenreNex.ClsColumn
        Get
            Return M_BI_IssuingBasis
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_BI_IssuingBasis = Value
        End Set
    End Property

    Private M_MemberCoreLicense As New RenreNex.ClsColumn
    Public Property MemberCoreLicense() As RenreNex.ClsColumn
        Get
            Return M_MemberCoreLicense
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_MemberCoreLicense = Value
        End Set
    End Property

    Private M_MW_MemberCourse As New RenreNex.ClsColumn
    Public Property MW_MemberCourse() As RenreNex.ClsColumn
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_MW_MemberCourse = Value
        End Set
    End Property

    Private M_MW_MemberDegree As New RenreNex.ClsColumn
    Public Property MW_MemberDegree() As RenreNex.ClsColumn
        Get
            Return M_MW_MemberDegree
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_MW_MemberDegree = Value
        End Set
    End Property

    Private M_MW_MemberTask As New RenreNex.ClsColumn
    Public Property MW_MemberTask() As RenreNex.ClsColumn
        Get
            Return M_MW_MemberTask
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_MW_MemberTask = Value
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as the other properties: the getter hands out the configured column, and the
    ''' setter swaps in another without reconfiguring it.
    ''' </summary>
    Private M_DefaultCapacity As New RenreNex.ClsColumn
    Public Property DefaultCapacity() As RenreNex.ClsColumn
        Get
            Return M_DefaultCapacity
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_DefaultCapacity = Value
        End Set
    End Property

    Private M_PercentCapacity As New RenreNex.ClsColumn
    Public Property PercentCapacity() As RenreNex.ClsColumn
        Get
            Return M_PercentCapacity
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_PercentCapacity = Value
        End Set
    End Property

    Private M_MainCapacity As New RenreNex.ClsColumn
    Public Property MainCapacity() As RenreNex.ClsColumn
        Get
            Return M_MainCapacity
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_MainCapacity = Value
        End Set
    End Property

    Private M_LeftCapacity As New RenreNex.ClsColumn
    Public Property LeftCapacity() As RenreNex.ClsColumn
        Get
            Return M_LeftCapacity
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_LeftCapacity = Value
        End Set
    End Property

    Private M_MaxFloor As New RenreNex.ClsColumn
    Public Property MaxFloor() As RenreNex.ClsColumn
        Get
            Return M_MaxFloor
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_MaxFloor = Value
        End Set
    End Property

    ''' <summary>
    ''' The column for the history key; its configuration comes from the constructor block that
    ''' flags it a foreign key.
    ''' </summary>
    Private M_MemberCoreSpecializationHistory As New RenreNex.ClsColumn
    Public Property MemberCoreSpecializationHistory() As RenreNex.ClsColumn
        Get
            Return M_MemberCoreSpecializationHistory
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_MemberCoreSpecializationHistory = Value
        End Set
    End Property

    Private M_Modifier As New RenreNex.ClsColumn
    Public Property Modifier() As RenreNex.ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_Modifier = Value
        End Set
    End Property

    Private M_ModifiedDate As New RenreNex.ClsColumn
    Public Property ModifiedDate() As RenreNex.ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_ModifiedDate = Value
        End Set
    End Property

    Private M_Creator As New RenreNex.ClsColumn
    Public Property Creator() As RenreNex.ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_Creator = Value
        End Set
    End Property

    ''' <summary>
    ''' The last column configured before SetSetting runs; any new column needs both a
    ''' field-and-property pair and a constructor block to get captions and flags.
    ''' </summary>
    Private M_CreatedDate As New RenreNex.ClsColumn
    Public Property CreatedDate() As RenreNex.ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_CreatedDate = Value
        End Set
    End Property
#End Region

End Class

#Region "What"
''' <summary>
''' Value holder for dbo.MemberCoreSpecializationHistory. It repeats the specialization members but
''' has Capacity in place of DefaultCapacity, adds EffectCoff and AbsCapacity, and has no member
''' pointing at another history row.
''' </summary>
Public Class MemberCoreSpecializationHistoryEntity
#Region " Properties "
    Private M_TbName As String = "dbo.MemberCoreSpecializationHistory"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property

    Private M_ID As Decimal
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property

    Private M_MemberCore As Decimal
    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As Decimal)
            M_MemberCore = value
        End Set
    End Property

    Private M_BI_IssuingBasis As Short
    Public Property BI_IssuingBasis() As Short
        Get
            Return M_BI_IssuingBasis
        End Get
        Set(ByVal value As Short)
            M_BI_IssuingBasis = value
        End Set
    End Property

    Private M_MemberCoreLicense As Decimal
    Public Property MemberCoreLicense() As Decimal
        Get
            Return M_MemberCoreLicense
        End Get
        Set(ByVal value As Decimal)
            M_MemberCoreLicense = value
        End Set
    End Property

    Private M_MW_MemberCourse As Short
    Public Property MW_MemberCourse() As Short
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal value As Short)
            M_MW_MemberCourse = value
        End Set
    End Property

    Private M_MW_MemberDegree As Short
    Public Property MW_MemberDegree() As Short
        Get
            Return M_MW_MemberDegree
        End Get
        Set(ByVal value As Short)
            M_MW_MemberDegree = value
        End Set
    End Property

    Private M_MW_MemberTask As Short
    Public Property MW_MemberTask() As Short
        Get
            Return M_MW_MemberTask
        End Get
        Set(ByVal value As Short)
            M_MW_MemberTask = value
        End Set
    End Property

    ''' <summary>
    ''' Integer like MainCapacity and LeftCapacity, so fractional capacities do not fit here without
    ''' narrowing.
    ''' </summary>
    Private M_Capacity As Integer
    Public Property Capacity() As Integer
        Get
            Return M_Capacity
        End Get
        Set(ByVal value As Integer)
            M_Capacity = value
        End Set
    End Property

    Private M_PercentCapacity As Decimal
    Public Property PercentCapacity() As Decimal
        Get
            Return M_PercentCapacity
        End Get
        Set(ByVal value As Decimal)
            M_PercentCapacity = value
        End Set
    End Property

    Private M_MainCapacity As Integer
    Public Property MainCapacity() As Integer
        Get
            Return M_MainCapacity
        End Get
        Set(ByVal value As Integer)
            M_MainCapacity = value
        End Set
    End Property

    ''' <summary>
    ''' EffectCoff and AbsCapacity are Decimal and can keep fractions. Moving AbsCapacity into an
    ''' Integer member narrows it: CInt(7.5) gives 8 and CInt(6.5) gives 6 under round-half-to-even.
    ''' </summary>
    Private M_EffectCoff As Decimal
    Public Property EffectCoff() As Decimal
        Get
            Return M_EffectCoff
        End Get
        Set(ByVal value As Decimal)
            M_EffectCoff = value
        End Set
    End Property

    Private M_AbsCapacity As Decimal
    Public Property AbsCapacity() As Decimal
        Get
            Return M_AbsCapacity
        End Get
        Set(ByVal value As Decimal)
            M_AbsCapacity = value
        End Set
    End Property

    Private M_LeftCapacity As Integer
    Public Property LeftCapacity() As Integer
        Get
            Return M_LeftCapacity
        End Get
        Set(ByVal value As Integer)
            M_LeftCapacity = value
        End Set
    End Property

    ''' <summary>
    ''' MaxFloor stays Integer in both entity classes, and both descriptors tag it numeric and
    ''' visible.
    ''' </summary>
    Private M_MaxFloor As Integer
    Public Property MaxFloor() As Integer
        Get
            Return M_MaxFloor
        End Get
        Set(ByVal value As Integer)
            M_MaxFloor = value
        End Set
    End Property

    Private M_Modifier As Integer
    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As Integer)
            M_Modifier = value
        End Set
    End Property

    Private M_ModifiedDate As String
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As String)
            M_ModifiedDate = value
        End Set
    End Property

    Private M_Creator As Integer
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(ByVal value As Integer)
            M_Creator = value
        End Set
    End Property

    Private M_CreatedDate As String
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As String)
            M_CreatedDate = value
        End Set
    End Property
#End Region

End Class
#End Region
''' <summary>
''' Column layout for the history record. Unlike MemberCoreSpecialization, it sets ShowInGrid only
''' on ID through SetSetting and never sets ReportVisible. Every key and code column is hidden.
''' </summary>
Public Class MemberCoreSpecializationHistory
    Inherits RenreNex.BaseDataInfo

#Region " Constructors "

    Sub New()
        ' Same working-variable pattern: Col is aimed at one column per block and then cleared.
        Dim Col As RenreNex.ClsColumn
        Col = ID
        Col.ColEngName = "ID"
        Col.ColFrsName = "ID"
        Col.Visible = False
        Col.DefineType = "numeric"
        Col.IsForignKey = False
        Col = Nothing

        Col = MemberCore
        Col.ColEngName = "MemberCore"
        Col.ColFrsName = "MemberCore"
        Col.Visible = False
        Col.DefineType = "numeric"
        Col.IsForignKey = True
        Col = Nothing

        ' Flagged a foreign key here, whereas the specialization descriptor flags the same column
        ' not a foreign key; code reading IsForignKey will treat the two differently.
        Col = BI_IssuingBasis
        Col.ColEngName = "BI_IssuingBasis"
        Col.ColFrsName = "مبنای صدور"
        Col.Visible = False
        Col.DefineType = "numeric"
        Col.IsForignKey = True
        Col = Nothing

        Col = MemberCoreLicense
        Col.ColEngName = "MemberCoreLicense"
        Col.ColFrsName = "MemberCoreLicense"
        Col.Visible = False
        Col.DefineType = "numeric"
        Col.IsForignKey = True
        Col = Nothing

        ' The MW_ codes are hidden. Of the three, only MW_MemberCourse has a Persian caption that
        ' differs from the one in MemberCoreSpecialization.
        Col = MW_MemberCourse
        Col.ColEngName = "MW_MemberCourse"
        Col.ColFrsName = "رشته"
        Col.Visible = False
        Col.DefineType = "numeric"
        Col.IsForignKey = True
        Col = Nothing

        Col = MW_MemberDegree
        Col.ColEngName = "MW_MemberDegree"
        Col.ColFrsName = "پایه"
        Col.Visible = False
        Col.DefineType = "numeric"
        Col.IsForignKey = True
        Col = Nothing

        Col = MW_MemberTask
        Col.ColEngName = "MW_MemberTask"
        Col.ColFrsName = "صلاحیت"
        Col.Visible = False
        Col.DefineType = "numeric"
        Col.IsForignKey = True
        Col = Nothing

        ' Every column from Capacity through CreatedDate is visible, while all the columns before
        ' it are hidden.
        Col = Capacity
        Col.ColEngName = "Capacity"
        Col.ColFrsName = "ظرفیت"
        Col.Visible = True
        Col.DefineType = "numeric"
        Col.IsForignKey = False
        Col = Nothing

        Col = PercentCapacity
        Col.ColEngName = "PercentCapacity"
        Col.ColFrsName = "درصدظرفیت"
        Col.Visible = True
        Col.DefineType = "numeric"
        Col.IsForignKey = False
        Col = Nothing

        ' Same English name as in MemberCoreSpecialization but a different Persian caption, so
        ' changing a label in one descriptor does not change the other.
        Col = MainCapacity
        Col.ColEngName = "MainCapacity"
        Col.ColFrsName = "ظرفیت بعد از درصد"
        Col.Visible = True
        Col.DefineType = "numeric"
        Col.IsForignKey = False
        Col = Nothing

        ' EffectCoff and AbsCapacity exist only in this descriptor and its entity, both tagged
        ' numeric and visible.
        Col = EffectCoff
        Col.ColEngName = "EffectCoff"
        Col.ColFrsName = "ضریب موثر"
        Col.Visible = True
        Col.DefineType = "numeric"
        Col.IsForignKey = False
        Col = Nothing

        Col = AbsCapacity
        Col.ColEngName = "AbsCapacity"
        Col.ColFrsName = "ظرفیت خالص"
        Col.Visible = True
        Col.DefineType = "numeric"
        Col.IsForignKey = False
        Col = Nothing

        Col = LeftCapacity
        Col.ColEngName = "LeftCapacity"
        Col.ColFrsName = "ظرفیت باقیمانده"
        Col.Visible = True
        Col.DefineType = "numeric"
        Col.IsForignKey = False
        Col = Nothing

        Col = MaxFloor
        Col.ColEngName = "MaxFloor"
        Col.ColFrsName = "حداکثر سقف"
        Col.Visible = True
        Col.DefineType = "numeric"
        Col.IsForignKey = False
        Col = Nothing

        ' The four audit columns, like ID, MemberCore and MemberCoreLicense, have a ColFrsName
        ' equal to their ColEngName rather than a Persian caption.
        Col = Modifier
        Col.ColEngName = "Modifier"
        Col.ColFrsName = "Modifier"
        Col.Visible = True
        Col.DefineType = "numeric"
        Col.IsForignKey = False
        Col = Nothing

        Col = ModifiedDate
        Col.ColEngName = "ModifiedDate"
        Col.ColFrsName = "ModifiedDate"
        Col.Visible = True
        Col.DefineType = "string"
        Col.IsForignKey = False
        Col = Nothing

        Col = Creator
        Col.ColEngName = "Creator"
        Col.ColFrsName = "Creator"
        Col.Visible = True
        Col.DefineType = "numeric"
        Col.IsForignKey = False
        Col = Nothing

        Col = CreatedDate
        Col.ColEngName = "CreatedDate"
        Col.ColFrsName = "CreatedDate"
        Col.Visible = True
        Col.DefineType = "string"
        Col.IsForignKey = False
        Col = Nothing
        ' Has to follow the ID block so that its override of Visible is the one that sticks.
        Call SetSetting()
    End Sub
    ''' <summary>
    ''' Leaves ID visible but outside the grid; no other column is adjusted after the constructor.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub


#End Region

#Region " Properties "


    ''' <summary>
    ''' Fields are created at declaration, so each column object exists before the constructor body
    ''' configures it.
    ''' </summary>
    Private M_ID As New RenreNex.ClsColumn
    Public Property ID() As RenreNex.ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_ID = Value
        End Set
    End Property

    Private M_MemberCore As New RenreNex.ClsColumn
    Public Property MemberCore() As RenreNex.ClsColumn
        Get
            Return M_MemberCore
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_MemberCore = Value
        End Set
    End Property

    Private M_BI_IssuingBasis As New RenreNex.ClsColumn
    Public Property BI_IssuingBasis() As RenreNex.ClsColumn
        Get
            Return M_BI_IssuingBasis
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_BI_IssuingBasis = Value
        End Set
    End Property

    Private M_MemberCoreLicense As New RenreNex.ClsColumn
    Public Property MemberCoreLicense() As RenreNex.ClsColumn
        Get
            Return M_MemberCoreLicense
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_MemberCoreLicense = Value
        End Set
    End Property

    Private M_MW_MemberCourse As New RenreNex.ClsColumn
    Public Property MW_MemberCourse() As RenreNex.ClsColumn
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_MW_MemberCourse = Value
        End Set
    End Property

    Private M_MW_MemberDegree As New RenreNex.ClsColumn
    Public Property MW_MemberDegree() As RenreNex.ClsColumn
        Get
            Return M_MW_MemberDegree
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_MW_MemberDegree = Value
        End Set
    End Property

    Private M_MW_MemberTask As New RenreNex.ClsColumn
    Public Property MW_MemberTask() As RenreNex.ClsColumn
        Get
            Return M_MW_MemberTask
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_MW_MemberTask = Value
        End Set
    End Property

    ''' <summary>
    ''' Capacity is the member that this class has in place of DefaultCapacity; entity and
    ''' descriptor agree on the name.
    ''' </summary>
    Private M_Capacity As New RenreNex.ClsColumn
    Public Property Capacity() As RenreNex.ClsColumn
        Get
            Return M_Capacity
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_Capacity = Value
        End Set
    End Property

    Private M_PercentCapacity As New RenreNex.ClsColumn
    Public Property PercentCapacity() As RenreNex.ClsColumn
        Get
            Return M_PercentCapacity
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_PercentCapacity = Value
        End Set
    End Property

    Private M_MainCapacity As New RenreNex.ClsColumn
    Public Property MainCapacity() As RenreNex.ClsColumn
        Get
            Return M_MainCapacity
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_MainCapacity = Value
        End Set
    End Property

    Private M_EffectCoff As New RenreNex.ClsColumn
    Public Property EffectCoff() As RenreNex.ClsColumn
        Get
            Return M_EffectCoff
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_EffectCoff = Value
        End Set
    End Property

    ''' <summary>
    ''' A setter call with a new ClsColumn drops the caption and numeric tag set in the constructor.
    ''' </summary>
    Private M_AbsCapacity As New RenreNex.ClsColumn
    Public Property AbsCapacity() As RenreNex.ClsColumn
        Get
            Return M_AbsCapacity
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_AbsCapacity = Value
        End Set
    End Property

    Private M_LeftCapacity As New RenreNex.ClsColumn
    Public Property LeftCapacity() As RenreNex.ClsColumn
        Get
            Return M_LeftCapacity
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_LeftCapacity = Value
        End Set
    End Property

    Private M_MaxFloor As New RenreNex.ClsColumn
    Public Property MaxFloor() As RenreNex.ClsColumn
        Get
            Return M_MaxFloor
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_MaxFloor = Value
        End Set
    End Property

    Private M_Modifier As New RenreNex.ClsColumn
    Public Property Modifier() As RenreNex.ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_Modifier = Value
        End Set
    End Property

    Private M_ModifiedDate As New RenreNex.ClsColumn
    Public Property ModifiedDate() As RenreNex.ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_ModifiedDate = Value
        End Set
    End Property

    Private M_Creator As New RenreNex.ClsColumn
    Public Property Creator() As RenreNex.ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_Creator = Value
        End Set
    End Property

    ''' <summary>
    ''' The final column property; its configuration sits in the last constructor block, just before
    ''' SetSetting.
    ''' </summary>
    Private M_CreatedDate As New RenreNex.ClsColumn
    Public Property CreatedDate() As RenreNex.ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_CreatedDate = Value
        End Set
    End Property

#End Region

End Class

''' <summary>
''' Value holder for dbo.MemberCoreSpecializationSanad. It points at a member and a specialization
''' row by Decimal key and carries task, course and degree codes plus before, Sanad and after
''' figures for capacity and task.
''' </summary>
Public Class MemberCoreSpecializationSanadEntity

#Region " Properties "
    Private M_TbName As String = "dbo.MemberCoreSpecializationSanad"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property

    Private M_ID As Decimal
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property

    Private M_MemberCore As Decimal
    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As Decimal)
            M_MemberCore = value
        End Set
    End Property

    ''' <summary>
    ''' Same Decimal type as MemberCoreSpecializationEntity.ID.
    ''' </summary>
    Private M_MemberCoreSpecialization As Decimal
    Public Property MemberCoreSpecialization() As Decimal
        Get
            Return M_MemberCoreSpecialization
        End Get
        Set(ByVal value As Decimal)
            M_MemberCoreSpecialization = value
        End Set
    End Property

    ''' <summary>
    ''' Declared in the order task, course, degree, unlike the course, degree, task order in the
    ''' other entities. Any code that fills members by position rather than by name would have to
    ''' follow this order.
    ''' </summary>
    Private M_MW_MemberTask As Short
    Public Property MW_MemberTask() As Short
        Get
            Return M_MW_MemberTask
        End Get
        Set(ByVal value As Short)
            M_MW_MemberTask = value
        End Set
    End Property

    Private M_MW_MemberCourse As Short
    Public Property MW_MemberCourse() As Short
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal value As Short)
            M_MW_MemberCourse = value
        End Set
    End Property

    Private M_MW_MemberDegree As Short
    Public Property MW_MemberDegree() As Short
        Get
            Return M_MW_MemberDegree
        End Get
        Set(ByVal value As Short)
            M_MW_MemberDegree = value
        End Set
    End Property

    ''' <summary>
    ''' Capacity figures are Integer while the task figures are Decimal. Each Before, Sanad and
    ''' After value is stored independently, and nothing in this class checks that they agree.
    ''' </summary>
    Private M_SanadCapacity As Integer
    Public Property SanadCapacity() As Integer
        Get
            Return M_SanadCapacity
        End Get
        Set(ByVal value As Integer)
            M_SanadCapacity = value
        End Set
    End Property

    Private M_BeforeCapacity As Integer
    Public Property BeforeCapacity() As Integer
        Get
            Return M_BeforeCapacity
        End Get
        Set(ByVal value As Integer)
            M_BeforeCapacity = value
        End Set
    End Property

    Private M_AfterCapacity As Integer
    Public Property AfterCapacity() As Integer
        Get
            Return M_AfterCapacity
        End Get
        Set(ByVal value As Integer)
            M_AfterCapacity = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal, so task figures can hold fractions, unlike the Integer capacity figures beside
    ''' them.
    ''' </summary>
    Private M_SanadTask As Decimal
    Public Property SanadTask() As Decimal
        Get
            Return M_SanadTask
        End Get
        Set(ByVal value As Decimal)
            M_SanadTask = value
        End Set
    End Property

    Private M_BeforeTask As Decimal
    Public Property BeforeTask() As Decimal
        Get
            Return M_BeforeTask
        End Get
        Set(ByVal value As Decimal)
            M_BeforeTask = value
        End Set
    End Property

    Private M_AfterTask As Decimal
    Public Property AfterTask() As Decimal
        Get
            Return M_AfterTask
        End Get
        Set(ByVal value As Decimal)
            M_AfterTask = value
        End Set
    End Property

    ''' <summary>
    ''' Date and time are two separate strings with no format check.
    ''' </summary>
    Private M_SanadDate As String
    Public Property SanadDate() As String
        Get
            Return M_SanadDate
        End Get
        Set(ByVal value As String)
            M_SanadDate = value
        End Set
    End Property

    Private M_SanadTime As String
    Public Property SanadTime() As String
        Get
            Return M_SanadTime
        End Get
        Set(ByVal value As String)
            M_SanadTime = value
        End Set
    End Property

    ''' <summary>
    ''' A String, whereas Creator and Modifier in the other entities are Integer, so the two kinds
    ''' of user field cannot be compared without conversion.
    ''' </summary>
    Private M_UserSanad As String
    Public Property UserSanad() As String
        Get
            Return M_UserSanad
        End Get
        Set(ByVal value As String)
            M_UserSanad = value
        End Set
    End Property
#End Region
End Class
