' Defines row holders and column descriptions for the GasPackage, GasPackageSetting,
' GasRefoundSanadValue and GasRequestCore tables. Each table has an Entity class whose TbName
' starts as the table's dbo name. Its setters only store what the caller assigns, with no checks
' or conversion. For GasPackage, GasPackageSetting and GasRefoundSanadValue, a BaseDataInfo
' subclass holds one ClsColumn per column. Field initializers create those columns before the
' constructor body runs. The constructor then fills in names, labels, visibility, grid display,
' type text and the foreign-key flag, and calls SetSetting last so that its ID values win.
' Descriptor instances share no state; each one builds and owns its own set of columns.
#Region "GasPackage"
''' <summary>
''' Holds one dbo.GasPackage row as plain values. A new instance keeps the type defaults until a
''' caller assigns values: 0 for the numeric fields, Nothing for the String dates and
''' DateTime.MinValue for PackageDateTime. An ID of 0 therefore looks the same as an ID that was
''' never set.
''' </summary>
Public Class GasPackageEntity

    ''' <summary>
    ''' Starts as the schema-qualified table name, but the setter accepts any string, Nothing
    ''' included. After an assignment, reads return the new text instead of the default.
    ''' </summary>
    Private M_TbName As String = "dbo.GasPackage"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as Decimal, so whole-number keys of up to 28 digits keep every digit, beyond what
    ''' Int64 can hold.
    ''' </summary>
    Private M_ID As Decimal
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal Value As Decimal)
            M_ID = Value
        End Set
    End Property

    ''' <summary>
    ''' This is the only field typed as Date; CreatedDate, ModifiedDate and RefDate are strings.
    ''' Only this value gets DateTime ordering and arithmetic, and an unassigned value reads as
    ''' DateTime.MinValue.
    ''' </summary>
    Private M_PackageDateTime As Date
    Public Property PackageDateTime() As Date
        Get
            Return M_PackageDateTime
        End Get
        Set(ByVal Value As Date)
            M_PackageDateTime = Value
        End Set
    End Property

    ''' <summary>
    ''' As an Int32, the stored total can reach 2,147,483,647 at most, while ID and PackageNo are
    ''' Decimal. A caller summing large amounts must stay inside that range before assigning.
    ''' </summary>
    Private M_TotalValue As Int32
    Public Property TotalValue() As Int32
        Get
            Return M_TotalValue
        End Get
        Set(ByVal Value As Int32)
            M_TotalValue = Value
        End Set
    End Property

    Private M_PackageNo As Decimal
    Public Property PackageNo() As Decimal
        Get
            Return M_PackageNo
        End Get
        Set(ByVal Value As Decimal)
            M_PackageNo = Value
        End Set
    End Property

    ''' <summary>
    ''' An Int16 code, so it ranges from -32,768 to 32,767. The GasPackage descriptor flags this
    ''' column as a foreign key.
    ''' </summary>
    Private M_MW_Validation As Int16
    Public Property MW_Validation() As Int16
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal Value As Int16)
            M_MW_Validation = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored separately from TotalValue. Nothing in this class derives one from the other or keeps
    ''' the two consistent.
    ''' </summary>
    Private M_Totalcount As Int32
    Public Property Totalcount() As Int32
        Get
            Return M_Totalcount
        End Get
        Set(ByVal Value As Int32)
            M_Totalcount = Value
        End Set
    End Property

    ''' <summary>
    ''' A Decimal, like ID. The descriptor marks it as a foreign key.
    ''' </summary>
    Private M_MemberCore As Decimal
    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal Value As Decimal)
            M_MemberCore = Value
        End Set
    End Property

    ''' <summary>
    ''' Modifier and Creator are Int32 values with no timestamp of their own. The matching times sit
    ''' in ModifiedDate and CreatedDate as text, and setting one field does not touch the other.
    ''' </summary>
    Private M_Modifier As Int32
    Public Property Modifier() As Int32
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As Int32)
            M_Modifier = Value
        End Set
    End Property

    ''' <summary>
    ''' The date is kept as free text, so no format or calendar is enforced. Comparisons are string
    ''' comparisons: "9" sorts after "10" unless the text is zero-padded to a fixed width.
    ''' </summary>
    Private M_ModifiedDate As String
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As String)
            M_ModifiedDate = Value
        End Set
    End Property

    Private M_Creator As Int32
    Public Property Creator() As Int32
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As Int32)
            M_Creator = Value
        End Set
    End Property

    Private M_CreatedDate As String
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As String)
            M_CreatedDate = Value
        End Set
    End Property


    ''' <summary>
    ''' Also stored as text. Unlike ModifiedDate and CreatedDate, the descriptor shows this column
    ''' in the grid.
    ''' </summary>
    Private M_RefDate As String
    Public Property RefDate() As String
        Get
            Return M_RefDate
        End Get
        Set(ByVal Value As String)
            M_RefDate = Value
        End Set
    End Property


    ''' <summary>
    ''' A Double, so sums pick up binary rounding: adding 0.1 and 0.2 gives 0.30000000000000004.
    ''' Equality tests on these coefficient fields need a tolerance.
    ''' </summary>
    Private M_TotalParamBeta As Double
    Public Property TotalParamBeta() As Double
        Get
            Return M_TotalParamBeta
        End Get
        Set(ByVal Value As Double)
            M_TotalParamBeta = Value
        End Set
    End Property


    ''' <summary>
    ''' BI_City is Int32 here and in GasPackageSettingEntity, while the other BI_ codes in
    ''' GasRequestCoreEntity are Int16. Moving a value between them must respect the narrower range.
    ''' </summary>
    Private M_BI_City As Int32
    Public Property BI_City() As Int32
        Get
            Return M_BI_City
        End Get
        Set(ByVal Value As Int32)
            M_BI_City = Value
        End Set
    End Property


    ''' <summary>
    ''' Kept next to TotalParamBeta. Neither total is computed from Alpha or Beta inside this class,
    ''' so callers must assign every one of them.
    ''' </summary>
    Private M_TotalParamAlpha As Double
    Public Property TotalParamAlpha() As Double
        Get
            Return M_TotalParamAlpha
        End Get
        Set(ByVal Value As Double)
            M_TotalParamAlpha = Value
        End Set
    End Property


    ''' <summary>
    ''' An Int16 status code that the descriptor flags as a foreign key and shows in the grid.
    ''' </summary>
    Private M_MW_GasPackageMemberCoreType As Int16
    Public Property MW_GasPackageMemberCoreType() As Int16
        Get
            Return M_MW_GasPackageMemberCoreType
        End Get
        Set(ByVal Value As Int16)
            M_MW_GasPackageMemberCoreType = Value
        End Set
    End Property


    ''' <summary>
    ''' Beta, Alpha and BetaAlphaH are independent Doubles. BetaAlphaH is not derived from the other
    ''' two here, so changing Beta leaves it untouched.
    ''' </summary>
    Private M_Beta As Double
    Public Property Beta() As Double
        Get
            Return M_Beta
        End Get
        Set(ByVal Value As Double)
            M_Beta = Value
        End Set
    End Property


    Private M_Alpha As Double
    Public Property Alpha() As Double
        Get
            Return M_Alpha
        End Get
        Set(ByVal Value As Double)
            M_Alpha = Value
        End Set
    End Property


    Private M_BetaAlphaH As Double
    Public Property BetaAlphaH() As Double
        Get
            Return M_BetaAlphaH
        End Get
        Set(ByVal Value As Double)
            M_BetaAlphaH = Value
        End Set
    End Property
End Class

''' <summary>
''' Describes the dbo.GasPackage columns through ClsColumn objects. For each column it sets the
''' English name (always equal to the property name), the ColFrsName label, visibility, grid
''' display, a "numeric" or "string" type text and a foreign-key flag. Unlike the entity, this class
''' also describes a RefComment column.
''' </summary>
Public Class GasPackage
    Inherits BaseDataInfo

    ''' <summary>
    ''' Each With block calls its property getter once and sets members on the column that comes
    ''' back. The field initializers have already created every column, so no block works on
    ''' Nothing. The order of the blocks does not matter except that SetSetting must stay at the
    ''' end.
    ''' </summary>
    Public Sub New()
        ' Visible is False here, but SetSetting sets it to True afterwards. A constructed instance
        ' therefore reports ID.Visible = True and ID.ShowInGrid = False.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With PackageDateTime
            .ColEngName = "PackageDateTime"
            .ColFrsName = "تاریخ ایجاد"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With TotalValue
            .ColEngName = "TotalValue"
            .ColFrsName = "جمع کل مبلغ"
            .Visible = True
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With PackageNo
            .ColEngName = "PackageNo"
            .ColFrsName = "شماره پکیج"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' The columns flagged as foreign keys in this class are MW_Validation, MemberCore, BI_City
        ' and MW_GasPackageMemberCoreType. Every block sets IsForignKey explicitly, so no column
        ' relies on the ClsColumn default for that flag.
        With MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "اعتبار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Totalcount
            .ColEngName = "Totalcount"
            .ColFrsName = "تعدادکل"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "بازرس"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Modifier, ModifiedDate, Creator, CreatedDate, TotalParamBeta, TotalParamAlpha, Beta,
        ' Alpha and BetaAlphaH never set ShowInGrid. Each keeps whatever value a new ClsColumn
        ' starts with.
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' The type text "string" matches the String field in GasPackageEntity. The same holds for
        ' CreatedDate and RefDate.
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
        ' Shown in the grid, like PackageDateTime, but described as "string" because the entity
        ' keeps this date as text.
        With RefDate
            .ColEngName = "RefDate"
            .ColFrsName = "تاریخ ارجاع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' TotalParamBeta, TotalParamAlpha, Alpha and BetaAlphaH are set Visible False. SetSetting
        ' only touches ID, so these columns stay hidden after construction.
        With TotalParamBeta
            .ColEngName = "TotalParamBeta"
            .ColFrsName = "جمع ضریب بتا"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With BI_City
            .ColEngName = "BI_City"
            .ColFrsName = "شهر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With TotalParamAlpha
            .ColEngName = "TotalParamAlpha"
            .ColFrsName = "جمع ضریب آلفا"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With MW_GasPackageMemberCoreType
            .ColEngName = "MW_GasPackageMemberCoreType"
            .ColFrsName = "وضعیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Beta is the only coefficient column left visible, and its label is simply the English
        ' name repeated.
        With Beta
            .ColEngName = "Beta"
            .ColFrsName = "Beta"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Alpha
            .ColEngName = "Alpha"
            .ColFrsName = "Alpha"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With BetaAlphaH
            .ColEngName = "BetaAlphaH"
            .ColFrsName = "BetaAlphaH"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' RefComment has no matching property in GasPackageEntity, unlike every other column
        ' configured in this constructor. A value for it cannot be carried on that entity class.
        With RefComment
            .ColEngName = "RefComment"
            .ColFrsName = "خلاصه ارجاع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' This call runs after all the With blocks so that its assignments win. The With ID block
        ' left Visible at False, and this call turns it to True. If the call moved above the
        ' blocks, ID would end up hidden with its grid flag never set.
        SetSetting()
    End Sub

    ''' <summary>
    ''' Sets the final ID display values and changes nothing else, so every other column keeps what
    ''' the constructor gave it.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub


    ''' <summary>
    ''' The field initializer creates this column before the constructor body runs, which lets the
    ''' constructor configure it in place; the same applies to every column field below. The setter
    ''' swaps in a different ClsColumn. A column assigned after construction carries none of the
    ''' constructor's names or flags unless the caller set them itself.
    ''' </summary>
    Private M_ID As New ClsColumn
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal Value As ClsColumn)
            M_ID = Value
        End Set
    End Property


    Private M_PackageDateTime As New ClsColumn
    Public Property PackageDateTime() As ClsColumn
        Get
            Return M_PackageDateTime
        End Get
        Set(ByVal Value As ClsColumn)
            M_PackageDateTime = Value
        End Set
    End Property


    Private M_TotalValue As New ClsColumn
    Public Property TotalValue() As ClsColumn
        Get
            Return M_TotalValue
        End Get
        Set(ByVal Value As ClsColumn)
            M_TotalValue = Value
        End Set
    End Property


    Private M_PackageNo As New ClsColumn
    Public Property PackageNo() As ClsColumn
        Get
            Return M_PackageNo
        End Get
        Set(ByVal Value As ClsColumn)
            M_PackageNo = Value
        End Set
    End Property


    Private M_MW_Validation As New ClsColumn
    Public Property MW_Validation() As ClsColumn
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_Validation = Value
        End Set
    End Property


    Private M_Totalcount As New ClsColumn
    Public Property Totalcount() As ClsColumn
        Get
            Return M_Totalcount
        End Get
        Set(ByVal Value As ClsColumn)
            M_Totalcount = Value
        End Set
    End Property


    Private M_MemberCore As New ClsColumn
    Public Property MemberCore() As ClsColumn
        Get
            Return M_MemberCore
        End Get
        Set(ByVal Value As ClsColumn)
            M_MemberCore = Value
        End Set
    End Property


    Private M_Modifier As New ClsColumn
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As ClsColumn)
            M_Modifier = Value
        End Set
    End Property


    Private M_ModifiedDate As New ClsColumn
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_ModifiedDate = Value
        End Set
    End Property


    Private M_Creator As New ClsColumn
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As ClsColumn)
            M_Creator = Value
        End Set
    End Property


    Private M_CreatedDate As New ClsColumn
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_CreatedDate = Value
        End Set
    End Property


    Private M_RefDate As New ClsColumn
    Public Property RefDate() As ClsColumn
        Get
            Return M_RefDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_RefDate = Value
        End Set
    End Property


    Private M_TotalParamBeta As New ClsColumn
    Public Property TotalParamBeta() As ClsColumn
        Get
            Return M_TotalParamBeta
        End Get
        Set(ByVal Value As ClsColumn)
            M_TotalParamBeta = Value
        End Set
    End Property


    Private M_BI_City As New ClsColumn
    Public Property BI_City() As ClsColumn
        Get
            Return M_BI_City
        End Get
        Set(ByVal Value As ClsColumn)
            M_BI_City = Value
        End Set
    End Property


    Private M_TotalParamAlpha As New ClsColumn
    Public Property TotalParamAlpha() As ClsColumn
        Get
            Return M_TotalParamAlpha
        End Get
        Set(ByVal Value As ClsColumn)
            M_TotalParamAlpha = Value
        End Set
    End Property


    Private M_MW_GasPackageMemberCoreType As New ClsColumn
    Public Property MW_GasPackageMemberCoreType() As ClsColumn
        Get
            Return M_MW_GasPackageMemberCoreType
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_GasPackageMemberCoreType = Value
        End Set
    End Property


    Private M_Beta As New ClsColumn
    Public Property Beta() As ClsColumn
        Get
            Return M_Beta
        End Get
        Set(ByVal Value As ClsColumn)
            M_Beta = Value
        End Set
    End Property


    Private M_Alpha As New ClsColumn
    Public Property Alpha() As ClsColumn
        Get
            Return M_Alpha
        End Get
        Set(ByVal Value As ClsColumn)
            M_Alpha = Value
        End Set
    End Property


    Private M_BetaAlphaH As New ClsColumn
    Public Property BetaAlphaH() As ClsColumn
        Get
            Return M_BetaAlphaH
        End Get
        Set(ByVal Value As ClsColumn)
            M_BetaAlphaH = Value
        End Set
    End Property


    ''' <summary>
    ''' RefComment follows the same initializer-then-configure pattern even though no entity field
    ''' corresponds to it.
    ''' </summary>
    Private M_RefComment As New ClsColumn
    Public Property RefComment() As ClsColumn
        Get
            Return M_RefComment
        End Get
        Set(ByVal Value As ClsColumn)
            M_RefComment = Value
        End Set
    End Property

End Class
#End Region

#Region "GasPackageSetting"
''' <summary>
''' Holds one dbo.GasPackageSetting row. MinValue and MaxValue are separate Int32 fields, and
''' nothing here checks their order, so a row with MinValue 500 and MaxValue 100 is stored exactly
''' as given.
''' </summary>
Public Class GasPackageSettingEntity

    ''' <summary>
    ''' Starts as the dbo.GasPackageSetting name and can be overwritten by any caller.
    ''' </summary>
    Private M_TbName As String = "dbo.GasPackageSetting"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property

    ''' <summary>
    ''' A Decimal key, matching the ID type of the other entity classes in this file.
    ''' </summary>
    Private M_ID As Decimal
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal Value As Decimal)
            M_ID = Value
        End Set
    End Property


    Private M_BI_City As Int32
    Public Property BI_City() As Int32
        Get
            Return M_BI_City
        End Get
        Set(ByVal Value As Int32)
            M_BI_City = Value
        End Set
    End Property


    ''' <summary>
    ''' An Int32 bound with a range of -2,147,483,648 to 2,147,483,647. Negative values are accepted
    ''' because no check is made.
    ''' </summary>
    Private M_MinValue As Int32
    Public Property MinValue() As Int32
        Get
            Return M_MinValue
        End Get
        Set(ByVal Value As Int32)
            M_MinValue = Value
        End Set
    End Property


    Private M_MaxValue As Int32
    Public Property MaxValue() As Int32
        Get
            Return M_MaxValue
        End Get
        Set(ByVal Value As Int32)
            M_MaxValue = Value
        End Set
    End Property


    ''' <summary>
    ''' An Int32 code that the descriptor flags as a foreign key and shows in the grid.
    ''' </summary>
    Private M_GasCourse As Int32
    Public Property GasCourse() As Int32
        Get
            Return M_GasCourse
        End Get
        Set(ByVal Value As Int32)
            M_GasCourse = Value
        End Set
    End Property


    ''' <summary>
    ''' The audit pair keeps the same types as GasPackageEntity: Int32 user fields and String dates.
    ''' </summary>
    Private M_Modifier As Int32
    Public Property Modifier() As Int32
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As Int32)
            M_Modifier = Value
        End Set
    End Property


    Private M_ModifiedDate As String
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As String)
            M_ModifiedDate = Value
        End Set
    End Property


    Private M_Creator As Int32
    Public Property Creator() As Int32
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As Int32)
            M_Creator = Value
        End Set
    End Property


    Private M_CreatedDate As String
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As String)
            M_CreatedDate = Value
        End Set
    End Property

End Class
''' <summary>
''' Describes the dbo.GasPackageSetting columns, one ClsColumn per entity property. The constructor
''' configures them and then calls SetSetting.
''' </summary>
Public Class GasPackageSetting
    Inherits BaseDataInfo

    ''' <summary>
    ''' Uses the same block pattern as GasPackage. SetSetting again runs last, so ID ends up Visible
    ''' True and ShowInGrid False despite the Visible = False below.
    ''' </summary>
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Flagged as a foreign key and shown in the grid, with the same label as in GasPackage.
        With BI_City
            .ColEngName = "BI_City"
            .ColFrsName = "شهر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MinValue
            .ColEngName = "MinValue"
            .ColFrsName = "حداقل مبلغ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With MaxValue
            .ColEngName = "MaxValue"
            .ColFrsName = "سقف مبلغ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' The second foreign-key column in this class; Creator below is the third.
        With GasCourse
            .ColEngName = "GasCourse"
            .ColFrsName = "دوره کاز"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Modifier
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
        ' Unlike in GasPackage, Creator is flagged as a foreign key and shown in the grid here.
        ' The same column name therefore carries different metadata depending on the table.
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Shown in the grid here, while GasPackage leaves ShowInGrid unset for CreatedDate.
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Must stay the last call for the same reason as in GasPackage: it overrides ID's Visible
        ' flag set above.
        SetSetting()
    End Sub

    ''' <summary>
    ''' A private copy of the GasPackage routine. Changing one class's ID display does not change
    ''' the other.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub


    ''' <summary>
    ''' Each column field is created by its initializer before the constructor body configures it.
    ''' Replacing a column through its setter after construction drops those settings.
    ''' </summary>
    Private M_ID As New ClsColumn
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal Value As ClsColumn)
            M_ID = Value
        End Set
    End Property


    Private M_BI_City As New ClsColumn
    Public Property BI_City() As ClsColumn
        Get
            Return M_BI_City
        End Get
        Set(ByVal Value As ClsColumn)
            M_BI_City = Value
        End Set
    End Property


    Private M_MinValue As New ClsColumn
    Public Property MinValue() As ClsColumn
        Get
            Return M_MinValue
        End Get
        Set(ByVal Value As ClsColumn)
            M_MinValue = Value
        End Set
    End Property


    Private M_MaxValue As New ClsColumn
    Public Property MaxValue() As ClsColumn
        Get
            Return M_MaxValue
        End Get
        Set(ByVal Value As ClsColumn)
            M_MaxValue = Value
        End Set
    End Property


    Private M_GasCourse As New ClsColumn
    Public Property GasCourse() As ClsColumn
        Get
            Return M_GasCourse
        End Get
        Set(ByVal Value As ClsColumn)
            M_GasCourse = Value
        End Set
    End Property


    Private M_Modifier As New ClsColumn
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As ClsColumn)
            M_Modifier = Value
        End Set
    End Property


    Private M_ModifiedDate As New ClsColumn
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_ModifiedDate = Value
        End Set
    End Property


    Private M_Creator As New ClsColumn
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As ClsColumn)
            M_Creator = Value
        End Set
    End Property


    Private M_CreatedDate As New ClsColumn
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_CreatedDate = Value
        End Set
    End Property

End Class
#End Region

#Region "GasRefoundSanadValue"
''' <summary>
''' Holds one dbo.GasRefoundSanadValue row. SanadDate and SanadTime are separate strings, so
''' combining or ordering them by time is left to the caller.
''' </summary>
Public Class GasRefoundSanadValueEntity

    ''' <summary>
    ''' Starts as the dbo.GasRefoundSanadValue name. The setter accepts any text.
    ''' </summary>
    Private M_TbName As String = "dbo.GasRefoundSanadValue"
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
        Set(ByVal Value As Decimal)
            M_ID = Value
        End Set
    End Property

    ''' <summary>
    ''' The date is text with no enforced format, like the audit dates.
    ''' </summary>
    Private M_SanadDate As String
    Public Property SanadDate() As String
        Get
            Return M_SanadDate
        End Get
        Set(ByVal Value As String)
            M_SanadDate = Value
        End Set
    End Property


    ''' <summary>
    ''' Stored apart from SanadDate. Two rows on the same date order by this text only if both use
    ''' the same zero-padded form.
    ''' </summary>
    Private M_SanadTime As String
    Public Property SanadTime() As String
        Get
            Return M_SanadTime
        End Get
        Set(ByVal Value As String)
            M_SanadTime = Value
        End Set
    End Property


    ''' <summary>
    ''' An Int32 amount, so it cannot go above 2,147,483,647.
    ''' </summary>
    Private M_SanadValue As Int32
    Public Property SanadValue() As Int32
        Get
            Return M_SanadValue
        End Get
        Set(ByVal Value As Int32)
            M_SanadValue = Value
        End Set
    End Property


    Private M_SanadComment As String
    Public Property SanadComment() As String
        Get
            Return M_SanadComment
        End Get
        Set(ByVal Value As String)
            M_SanadComment = Value
        End Set
    End Property


    ''' <summary>
    ''' Text rather than a number, so leading zeros survive: "007" and "7" are different values.
    ''' </summary>
    Private M_LetterNO As String
    Public Property LetterNO() As String
        Get
            Return M_LetterNO
        End Get
        Set(ByVal Value As String)
            M_LetterNO = Value
        End Set
    End Property


    ''' <summary>
    ''' A Decimal reference that the descriptor flags as a foreign key but hides.
    ''' </summary>
    Private M_MemberCoreActivitySanad As Decimal
    Public Property MemberCoreActivitySanad() As Decimal
        Get
            Return M_MemberCoreActivitySanad
        End Get
        Set(ByVal Value As Decimal)
            M_MemberCoreActivitySanad = Value
        End Set
    End Property


    Private M_Modifier As Int32
    Public Property Modifier() As Int32
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As Int32)
            M_Modifier = Value
        End Set
    End Property


    Private M_ModifiedDate As String
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As String)
            M_ModifiedDate = Value
        End Set
    End Property


    Private M_Creator As Int32
    Public Property Creator() As Int32
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As Int32)
            M_Creator = Value
        End Set
    End Property


    Private M_CreatedDate As String
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As String)
            M_CreatedDate = Value
        End Set
    End Property

End Class

''' <summary>
''' Describes the dbo.GasRefoundSanadValue columns. Each entity property has one ClsColumn whose
''' ColEngName equals the property name.
''' </summary>
Public Class GasRefoundSanadValue
    Inherits BaseDataInfo

    ''' <summary>
    ''' Follows the same pattern as the other descriptors. ID is configured first, and SetSetting at
    ''' the end overrides its visibility.
    ''' </summary>
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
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
        With SanadTime
            .ColEngName = "SanadTime"
            .ColFrsName = "زمان سند"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' This is the only column in this class, apart from ID and the audit user fields, with the
        ' "numeric" type text.
        With SanadValue
            .ColEngName = "SanadValue"
            .ColFrsName = "مبلغ سند"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With SanadComment
            .ColEngName = "SanadComment"
            .ColFrsName = "توضیح سند"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Described as "string" to match the entity, so leading zeros in letter numbers are kept.
        With LetterNO
            .ColEngName = "LetterNO"
            .ColFrsName = "ش.نامه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Hidden yet flagged as a foreign key. SetSetting touches only ID, so this column stays
        ' hidden after construction.
        With MemberCoreActivitySanad
            .ColEngName = "MemberCoreActivitySanad"
            .ColFrsName = "MemberCoreActivitySanad"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Modifier, ModifiedDate and CreatedDate reuse the English name as ColFrsName here, while
        ' Creator gets its own label.
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "Modifier"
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
        ' Flagged as a foreign key and shown in the grid, as in GasPackageSetting but not in
        ' GasPackage.
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "CreatedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Runs last so that ID ends up Visible True and ShowInGrid False.
        SetSetting()
    End Sub

    ''' <summary>
    ''' Touches only ID; the columns configured above keep their values.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub

    ''' <summary>
    ''' Created by the initializer before the constructor body runs. The setter can replace the
    ''' column, but a replacement carries none of the constructor's settings.
    ''' </summary>
    Private M_ID As New ClsColumn
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal Value As ClsColumn)
            M_ID = Value
        End Set
    End Property


    Private M_SanadDate As New ClsColumn
    Public Property SanadDate() As ClsColumn
        Get
            Return M_SanadDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_SanadDate = Value
        End Set
    End Property


    Private M_SanadTime As New ClsColumn
    Public Property SanadTime() As ClsColumn
        Get
            Return M_SanadTime
        End Get
        Set(ByVal Value As ClsColumn)
            M_SanadTime = Value
        End Set
    End Property


    Private M_SanadValue As New ClsColumn
    Public Property SanadValue() As ClsColumn
        Get
            Return M_SanadValue
        End Get
        Set(ByVal Value As ClsColumn)
            M_SanadValue = Value
        End Set
    End Property


    Private M_SanadComment As New ClsColumn
    Public Property SanadComment() As ClsColumn
        Get
            Return M_SanadComment
        End Get
        Set(ByVal Value As ClsColumn)
            M_SanadComment = Value
        End Set
    End Property


    Private M_LetterNO As New ClsColumn
    Public Property LetterNO() As ClsColumn
        Get
            Return M_LetterNO
        End Get
        Set(ByVal Value As ClsColumn)
            M_LetterNO = Value
        End Set
    End Property


    Private M_MemberCoreActivitySanad As New ClsColumn
    Public Property MemberCoreActivitySanad() As ClsColumn
        Get
            Return M_MemberCoreActivitySanad
        End Get
        Set(ByVal Value As ClsColumn)
            M_MemberCoreActivitySanad = Value
        End Set
    End Property


    Private M_Modifier As New ClsColumn
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As ClsColumn)
            M_Modifier = Value
        End Set
    End Property


    Private M_ModifiedDate As New ClsColumn
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_ModifiedDate = Value
        End Set
    End Property


    Private M_Creator As New ClsColumn
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As ClsColumn)
            M_Creator = Value
        End Set
    End Property


    Private M_CreatedDate As New ClsColumn
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_CreatedDate = Value
        End Set
    End Property

End Class
#End Region

#Region "GasRequestCore"
''' <summary>
''' Holds one row of dbo.GasRequestCore as plain values. ID, ProjectNID, ProjectNIDCopy,
''' MemberCoreAgent and BI_StepEvvilinCoreSystemType are Decimal. Most other BI_ and MW_ codes are
''' Int16, so they range from -32,768 to 32,767.
''' </summary>
Public Class GasRequestCoreEntity

    ''' <summary>
    ''' Starts as the dbo.GasRequestCore name. Like every other TbName here, it can be overwritten.
    ''' </summary>
    Private M_TbName As String = "dbo.GasRequestCore"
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
        Set(ByVal Value As Decimal)
            M_ID = Value
        End Set
    End Property

    Private M_ProjectNID As Decimal
    Public Property ProjectNID() As Decimal
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal Value As Decimal)
            M_ProjectNID = Value
        End Set
    End Property


    ''' <summary>
    ''' Stored separately from ProjectNID. Nothing in this class copies one into the other or keeps
    ''' them equal.
    ''' </summary>
    Private M_ProjectNIDCopy As Decimal
    Public Property ProjectNIDCopy() As Decimal
        Get
            Return M_ProjectNIDCopy
        End Get
        Set(ByVal Value As Decimal)
            M_ProjectNIDCopy = Value
        End Set
    End Property


    ''' <summary>
    ''' Held as text while ProjectNID is Decimal. A leading zero in an NID string is kept, but it
    ''' would be lost if the value were parsed into a Decimal.
    ''' </summary>
    Private M_NID As String
    Public Property NID() As String
        Get
            Return M_NID
        End Get
        Set(ByVal Value As String)
            M_NID = Value
        End Set
    End Property


    ''' <summary>
    ''' Text, so building numbers such as "12A" or "012" keep their exact form.
    ''' </summary>
    Private M_BuildingNo As String
    Public Property BuildingNo() As String
        Get
            Return M_BuildingNo
        End Get
        Set(ByVal Value As String)
            M_BuildingNo = Value
        End Set
    End Property


    Private M_OwnerFullName As String
    Public Property OwnerFullName() As String
        Get
            Return M_OwnerFullName
        End Get
        Set(ByVal Value As String)
            M_OwnerFullName = Value
        End Set
    End Property


    ''' <summary>
    ''' A string, so every digit, leading zeros included, is kept exactly. No length or checksum
    ''' test is made here.
    ''' </summary>
    Private M_OwnerNationalcode As String
    Public Property OwnerNationalcode() As String
        Get
            Return M_OwnerNationalcode
        End Get
        Set(ByVal Value As String)
            M_OwnerNationalcode = Value
        End Set
    End Property


    ''' <summary>
    ''' UnitCount and CountFloor are Int32, while RequestCount further down is Int16.
    ''' </summary>
    Private M_UnitCount As Int32
    Public Property UnitCount() As Int32
        Get
            Return M_UnitCount
        End Get
        Set(ByVal Value As Int32)
            M_UnitCount = Value
        End Set
    End Property


    ''' <summary>
    ''' A Double, so an area like 120.5 is stored in binary floating point and may not round-trip
    ''' exactly through decimal text.
    ''' </summary>
    Private M_MainMetraj As Double
    Public Property MainMetraj() As Double
        Get
            Return M_MainMetraj
        End Get
        Set(ByVal Value As Double)
            M_MainMetraj = Value
        End Set
    End Property


    ''' <summary>
    ''' Phone numbers are kept as text, which keeps leading zeros and any separators exactly as
    ''' assigned.
    ''' </summary>
    Private M_MobileProject As String
    Public Property MobileProject() As String
        Get
            Return M_MobileProject
        End Get
        Set(ByVal Value As String)
            M_MobileProject = Value
        End Set
    End Property


    Private M_PhoneProject As String
    Public Property PhoneProject() As String
        Get
            Return M_PhoneProject
        End Get
        Set(ByVal Value As String)
            M_PhoneProject = Value
        End Set
    End Property


    ''' <summary>
    ''' Free text with no parsing or format checks.
    ''' </summary>
    Private M_AddressProject As String
    Public Property AddressProject() As String
        Get
            Return M_AddressProject
        End Get
        Set(ByVal Value As String)
            M_AddressProject = Value
        End Set
    End Property


    Private M_CountFloor As Int32
    Public Property CountFloor() As Int32
        Get
            Return M_CountFloor
        End Get
        Set(ByVal Value As Int32)
            M_CountFloor = Value
        End Set
    End Property


    ''' <summary>
    ''' A Decimal, unlike the Int16 BI_ codes around it, so its values can exceed 32,767.
    ''' </summary>
    Private M_BI_StepEvvilinCoreSystemType As Decimal
    Public Property BI_StepEvvilinCoreSystemType() As Decimal
        Get
            Return M_BI_StepEvvilinCoreSystemType
        End Get
        Set(ByVal Value As Decimal)
            M_BI_StepEvvilinCoreSystemType = Value
        End Set
    End Property


    Private M_BI_GasRegion As Int16
    Public Property BI_GasRegion() As Int16
        Get
            Return M_BI_GasRegion
        End Get
        Set(ByVal Value As Int16)
            M_BI_GasRegion = Value
        End Set
    End Property


    Private M_BI_GasRegionDetail As Int16
    Public Property BI_GasRegionDetail() As Int16
        Get
            Return M_BI_GasRegionDetail
        End Get
        Set(ByVal Value As Int16)
            M_BI_GasRegionDetail = Value
        End Set
    End Property


    Private M_BI_GasConsumeType As Int16
    Public Property BI_GasConsumeType() As Int16
        Get
            Return M_BI_GasConsumeType
        End Get
        Set(ByVal Value As Int16)
            M_BI_GasConsumeType = Value
        End Set
    End Property


    ''' <summary>
    ''' Int16, unlike UnitCount and CountFloor, so it cannot go above 32,767.
    ''' </summary>
    Private M_RequestCount As Int16
    Public Property RequestCount() As Int16
        Get
            Return M_RequestCount
        End Get
        Set(ByVal Value As Int16)
            M_RequestCount = Value
        End Set
    End Property


    ''' <summary>
    ''' Held as text while BI_GasConsumeType above is an Int16 code. Nothing here keeps the two
    ''' aligned.
    ''' </summary>
    Private M_GasUsageType As String
    Public Property GasUsageType() As String
        Get
            Return M_GasUsageType
        End Get
        Set(ByVal Value As String)
            M_GasUsageType = Value
        End Set
    End Property


    Private M_BI_GasResponseType As Int16
    Public Property BI_GasResponseType() As Int16
        Get
            Return M_BI_GasResponseType
        End Get
        Set(ByVal Value As Int16)
            M_BI_GasResponseType = Value
        End Set
    End Property


    Private M_BI_GasPipeType As Int16
    Public Property BI_GasPipeType() As Int16
        Get
            Return M_BI_GasPipeType
        End Get
        Set(ByVal Value As Int16)
            M_BI_GasPipeType = Value
        End Set
    End Property


    ''' <summary>
    ''' The audit pair keeps the same types as in the other entities: Int32 user fields and String
    ''' dates.
    ''' </summary>
    Private M_Modifier As Int32
    Public Property Modifier() As Int32
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As Int32)
            M_Modifier = Value
        End Set
    End Property


    Private M_ModifiedDate As String
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As String)
            M_ModifiedDate = Value
        End Set
    End Property


    Private M_Creator As Int32
    Public Property Creator() As Int32
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As Int32)
            M_Creator = Value
        End Set
    End Property


    Private M_CreatedDate As String
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As String)
            M_CreatedDate = Value
        End Set
    End Property


    ''' <summary>
    ''' A Decimal key stored next to a name and an ESNo string. Setting the key does not refresh
    ''' those two texts, so callers must set all three together.
    ''' </summary>
    Private M_MemberCoreAgent As Decimal
    Public Property MemberCoreAgent() As Decimal
        Get
            Return M_MemberCoreAgent
        End Get
        Set(ByVal Value As Decimal)
            M_MemberCoreAgent = Value
        End Set
    End Property


    Private M_MemberCoreAgentFullName As String
    Public Property MemberCoreAgentFullName() As String
        Get
            Return M_MemberCoreAgentFullName
        End Get
        Set(ByVal Value As String)
            M_MemberCoreAgentFullName = Value
        End Set
    End Property


    Private M_MemberCoreAgentESNo As String
    Public Property MemberCoreAgentESNo() As String
        Get
            Return M_MemberCoreAgentESNo
        End Get
        Set(ByVal Value As String)
            M_MemberCoreAgentESNo = Value
        End Set
    End Property


    ''' <summary>
    ''' Text with no format check, so any string is accepted.
    ''' </summary>
    Private M_IP As String
    Public Property IP() As String
        Get
            Return M_IP
        End Get
        Set(ByVal Value As String)
            M_IP = Value
        End Set
    End Property


    ''' <summary>
    ''' Kept apart from CreatedDate. Neither value is filled in from the other inside this class.
    ''' </summary>
    Private M_RegisterTime As String
    Public Property RegisterTime() As String
        Get
            Return M_RegisterTime
        End Get
        Set(ByVal Value As String)
            M_RegisterTime = Value
        End Set
    End Property


    ''' <summary>
    ''' An Int16 code, the last field of this row holder.
    ''' </summary>
    Private M_MW_GasDistanseType As Int16
    Public Property MW_GasDistanseType() As Int16
        Get
            Return M_MW_GasDistanseType
        End Get
        Set(ByVal Value As Int16)
            M_MW_GasDistanseType = Value
        End Set
    End Property

End Class
#End Region
