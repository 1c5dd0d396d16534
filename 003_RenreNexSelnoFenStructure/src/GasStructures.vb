' Describes several database tables in two parallel shapes. Each class ending in Entity holds the
' values of one row: the schema-qualified table name is in TbName, and each column has its own
' typed property. Each matching class that inherits BaseDataInfo holds one ClsColumn per column
' instead. Its constructor gives each ClsColumn an English name equal to the property name, a
' display label, visibility and grid flags, a type tag of "numeric" or "string", and a foreign-key
' flag. Every such constructor ends by calling SetSetting, which must run last because it
' overrides the ID settings made earlier in the same constructor.
Imports RenreNex

''' <summary>
''' Column metadata for the region table, with ten ClsColumn members. BI_City, MW_EsRegionType and
''' BI_Province are typed numeric and flagged as foreign keys. Description and EntityCode are string
''' columns shown in the grid.
''' </summary>
Public Class BI_EsRegion
    Inherits BaseDataInfo

    ''' <summary>
    ''' Each backing field starts as a fresh ClsColumn, so the constructor can configure it through
    ''' the getter without a null check. Assigning a new instance through the setter later discards
    ''' every setting the constructor made for that column.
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
    Private M_Description As New ClsColumn
    Public Property Description() As ClsColumn
        Get
            Return M_Description
        End Get
        Set(ByVal value As ClsColumn)
            M_Description = value
        End Set
    End Property
    Private M_MW_EsRegionType As New ClsColumn
    Public Property MW_EsRegionType() As ClsColumn
        Get
            Return M_MW_EsRegionType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_EsRegionType = value
        End Set
    End Property
    ''' <summary>
    ''' BI_City, BI_Province and MW_EsRegionType each hold a reference column. All three are set up
    ''' below as numeric foreign keys.
    ''' </summary>
    Private M_BI_City As New ClsColumn
    Public Property BI_City() As ClsColumn
        Get
            Return M_BI_City
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_City = value
        End Set
    End Property
    Private M_EntityCode As New ClsColumn
    Public Property EntityCode() As ClsColumn
        Get
            Return M_EntityCode
        End Get
        Set(ByVal value As ClsColumn)
            M_EntityCode = value
        End Set
    End Property
    Private M_BI_Province As New ClsColumn
    Public Property BI_Province() As ClsColumn
        Get
            Return M_BI_Province
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_Province = value
        End Set
    End Property
    ''' <summary>
    ''' Modifier through CreatedDate are audit columns. In this class Creator and Modifier are
    ''' numeric and not flagged as foreign keys, while the two dates are typed string.
    ''' </summary>
    Private M_Modifier As New ClsColumn
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property
    Private M_ModifiedDate As New ClsColumn
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property
    Private M_Creator As New ClsColumn
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property
    Private M_CreatedDate As New ClsColumn
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property

    ''' <summary>
    ''' Configures every column in turn. ID is first set to Visible = False, but SetSetting at the
    ''' end flips it to True. After construction ID is therefore visible but kept out of the grid.
    ''' </summary>
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' SetSetting overrides this value because it runs after all the With blocks. Moving
            ' that call above this block would leave ID invisible.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' ColEngName repeats the property name exactly, while ColFrsName holds the display label.
        ' Renaming the property without changing this string would split the two.
        With Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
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
        With MW_EsRegionType
            .ColEngName = "MW_EsRegionType"
            .ColFrsName = "نوع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' EntityCode is tagged "string" rather than "numeric", matching the String EntityCode
        ' property on the Entity classes.
        With EntityCode
            .ColEngName = "EntityCode"
            .ColFrsName = "کد"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With BI_Province
            .ColEngName = "BI_Province"
            .ColFrsName = "استان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' The audit columns set no ShowInGrid here, so it keeps whatever value a new ClsColumn
        ' carries; only Visible is forced to True.
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "Modifier"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Date columns are tagged "string", matching the String date properties of the Entity
        ' classes.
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
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "CreatedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Must stay the last statement of the constructor so that its ID values win over the ones
        ' set above.
        SetSetting()
    End Sub

    ''' <summary>
    ''' Applies the final ID settings: kept out of the grid but Visible = True. Every metadata class
    ''' here has its own identical copy of this method, so a change to one copy does not carry over
    ''' to the others.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class

''' <summary>
''' Row holder for dbo.BI_GasConsumeType. It has a Short ID, a text description and code, and audit
''' fields in which users are Integer and dates are String.
''' </summary>
Public Class BI_GasConsumeTypeEntity

    ''' <summary>
    ''' The default table name is schema-qualified with dbo. The public setter lets a caller point
    ''' the same instance at another table name.
    ''' </summary>
    Private M_TbName As String = "dbo.BI_GasConsumeType"

    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    ''' <summary>
    ''' ID is Short, so it only holds -32768 to 32767. Under implicit conversion, assigning an
    ''' Integer such as 40000 raises an OverflowException rather than wrapping.
    ''' </summary>
    Private M_ID As Short
    Public Property ID() As Short
        Get
            Return M_ID
        End Get
        Set(ByVal value As Short)
            M_ID = value
        End Set
    End Property
    Private M_Description As String
    Public Property Description() As String
        Get
            Return M_Description
        End Get
        Set(ByVal value As String)
            M_Description = value
        End Set
    End Property
    ''' <summary>
    ''' EntityCode is a free String with no length or format check, and it is Nothing until
    ''' assigned.
    ''' </summary>
    Private M_EntityCode As String
    Public Property EntityCode() As String
        Get
            Return M_EntityCode
        End Get
        Set(ByVal value As String)
            M_EntityCode = value
        End Set
    End Property
    ''' <summary>
    ''' Modifier and Creator hold user references as Integer, and each stays 0 if never set.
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
    ''' <summary>
    ''' Dates are kept as strings, matching the "string" DefineType of the metadata class, so no
    ''' date parsing or format check happens here.
    ''' </summary>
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
End Class
''' <summary>
''' Column metadata for the consume-type table. It has the same seven columns as
''' BI_GasConsumeTypeEntity, under the same names.
''' </summary>
Public Class BI_GasConsumeType
    Inherits BaseDataInfo
    Private M_ID As New ClsColumn
    Public Property ID() As ClsColumn
        Get

            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    Private M_Description As New ClsColumn
    Public Property Description() As ClsColumn
        Get
            Return M_Description
        End Get
        Set(ByVal value As ClsColumn)
            M_Description = value
        End Set
    End Property
    Private M_EntityCode As New ClsColumn
    Public Property EntityCode() As ClsColumn
        Get
            Return M_EntityCode
        End Get
        Set(ByVal value As ClsColumn)
            M_EntityCode = value
        End Set
    End Property
    Private M_Modifier As New ClsColumn
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property
    Private M_ModifiedDate As New ClsColumn
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property
    Private M_Creator As New ClsColumn
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property
    Private M_CreatedDate As New ClsColumn
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike BI_EsRegion, this constructor flags Creator as a foreign key and shows both Creator
    ''' and CreatedDate in the grid. Modifier and ModifiedDate still leave ShowInGrid untouched.
    ''' </summary>
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' SetSetting below resets this to Visible = True.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' EntityCode is a string column and, like Description, is shown in the grid.
        With EntityCode
            .ColEngName = "EntityCode"
            .ColFrsName = "کد"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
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
        ' Creator is the only audit column in this class marked IsForignKey = True.
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' CreatedDate is shown in the grid here, while ModifiedDate gets no grid setting.
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Runs last so that its ID settings replace the ones above.
        SetSetting()
    End Sub
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class


''' <summary>
''' Row holder for dbo.BI_GasLightingType with only ID, Description and EntityCode. Unlike the other
''' lookup entities, it carries no audit fields.
''' </summary>
Public Class BI_GasLightingTypeEntity

    Private M_TbName As String = "dbo.BI_GasLightingType"

    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    ''' <summary>
    ''' Short ID, with the same -32768 to 32767 limit as the other lookup entities.
    ''' </summary>
    Private M_ID As Short
    Public Property ID() As Short
        Get
            Return M_ID
        End Get
        Set(ByVal value As Short)
            M_ID = value
        End Set
    End Property
    Private M_Description As String
    Public Property Description() As String
        Get
            Return M_Description
        End Get
        Set(ByVal value As String)
            M_Description = value
        End Set
    End Property
    ''' <summary>
    ''' No audit properties follow; the lighting-type classes carry only these three columns.
    ''' </summary>
    Private M_EntityCode As String
    Public Property EntityCode() As String
        Get
            Return M_EntityCode
        End Get
        Set(ByVal value As String)
            M_EntityCode = value
        End Set
    End Property


End Class
''' <summary>
''' Metadata for the lighting-type table. Its three columns match BI_GasLightingTypeEntity by name,
''' and it has no audit columns.
''' </summary>
Public Class BI_GasLightingType
    Inherits BaseDataInfo
    Private M_ID As New ClsColumn
    Public Property ID() As ClsColumn
        Get

            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    Private M_Description As New ClsColumn
    Public Property Description() As ClsColumn
        Get
            Return M_Description
        End Get
        Set(ByVal value As ClsColumn)
            M_Description = value
        End Set
    End Property
    Private M_EntityCode As New ClsColumn
    Public Property EntityCode() As ClsColumn
        Get
            Return M_EntityCode
        End Get
        Set(ByVal value As ClsColumn)
            M_EntityCode = value
        End Set
    End Property
    ''' <summary>
    ''' ID starts out invisible, and SetSetting makes it visible but keeps it off the grid.
    ''' Description and EntityCode are both string columns shown in the grid.
    ''' </summary>
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With EntityCode
            .ColEngName = "EntityCode"
            .ColFrsName = "کد"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        SetSetting()
    End Sub
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class


''' <summary>
''' Row holder for dbo.BI_GasModuleType. It has the same shape as BI_GasConsumeTypeEntity, including
''' the Short ID and string dates.
''' </summary>
Public Class BI_GasModuleTypeEntity

    Private M_TbName As String = "dbo.BI_GasModuleType"

    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    Private M_ID As Short
    Public Property ID() As Short
        Get
            Return M_ID
        End Get
        Set(ByVal value As Short)
            M_ID = value
        End Set
    End Property
    Private M_Description As String
    Public Property Description() As String
        Get
            Return M_Description
        End Get
        Set(ByVal value As String)
            M_Description = value
        End Set
    End Property
    Private M_EntityCode As String
    Public Property EntityCode() As String
        Get
            Return M_EntityCode
        End Get
        Set(ByVal value As String)
            M_EntityCode = value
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
End Class
''' <summary>
''' Metadata for the module-type table. It is configured the same way as BI_GasConsumeType,
''' including Creator flagged as a foreign key.
''' </summary>
Public Class BI_GasModuleType
    Inherits BaseDataInfo
    Private M_ID As New ClsColumn
    Public Property ID() As ClsColumn
        Get

            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    Private M_Description As New ClsColumn
    Public Property Description() As ClsColumn
        Get
            Return M_Description
        End Get
        Set(ByVal value As ClsColumn)
            M_Description = value
        End Set
    End Property
    Private M_EntityCode As New ClsColumn
    Public Property EntityCode() As ClsColumn
        Get
            Return M_EntityCode
        End Get
        Set(ByVal value As ClsColumn)
            M_EntityCode = value
        End Set
    End Property
    Private M_Modifier As New ClsColumn
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property
    Private M_ModifiedDate As New ClsColumn
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property
    Private M_Creator As New ClsColumn
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property
    Private M_CreatedDate As New ClsColumn
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property

    ''' <summary>
    ''' Configures the seven columns in property order; SetSetting at the end overrides the Visible
    ''' flag on ID.
    ''' </summary>
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With EntityCode
            .ColEngName = "EntityCode"
            .ColFrsName = "کد"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Unlike Creator, Modifier is not a foreign key and gets no ShowInGrid value here.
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
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        SetSetting()
    End Sub
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class

''' <summary>
''' Row holder for dbo.BI_GasParamA. It has an Integer ID, a Short MW_MemberDegree reference, a
''' Double ParamValue and an Integer GasCourse reference, with no audit fields.
''' </summary>
Public Class BI_GasParamAEntity


    Private M_TbName As String = "dbo.BI_GasParamA"

    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    ''' <summary>
    ''' The parameter tables use an Integer ID, wider than the Short IDs of the lookup tables, so
    ''' IDs up to 2147483647 fit.
    ''' </summary>
    Private M_ID As Integer
    Public Property ID() As Integer
        Get
            Return M_ID
        End Get
        Set(ByVal value As Integer)
            M_ID = value
        End Set
    End Property
    ''' <summary>
    ''' MW_MemberDegree is a Short while GasCourse is an Integer, so the two references accept
    ''' different ranges.
    ''' </summary>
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
    ''' Double allows fractional parameter values such as 0.75, but the metadata class still tags
    ''' this column only as "numeric". It is 0.0 until assigned.
    ''' </summary>
    Private M_ParamValue As Double
    Public Property ParamValue() As Double
        Get
            Return M_ParamValue
        End Get
        Set(ByVal value As Double)
            M_ParamValue = value
        End Set
    End Property
    Private M_GasCourse As Integer
    Public Property GasCourse() As Integer
        Get
            Return M_GasCourse
        End Get
        Set(ByVal value As Integer)
            M_GasCourse = value
        End Set
    End Property
End Class
''' <summary>
''' Metadata for BI_GasParamA with four columns; MW_MemberDegree and GasCourse are the foreign keys.
''' </summary>
Public Class BI_GasParamA
    Inherits BaseDataInfo
    Private M_ID As New ClsColumn
    Public Property ID() As ClsColumn
        Get

            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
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
    Private M_ParamValue As New ClsColumn
    Public Property ParamValue() As ClsColumn
        Get
            Return M_ParamValue
        End Get
        Set(ByVal value As ClsColumn)
            M_ParamValue = value
        End Set
    End Property
    ''' <summary>
    ''' GasCourse is the reference that appears in all four parameter tables of this file.
    ''' </summary>
    Private M_GasCourse As New ClsColumn
    Public Property GasCourse() As ClsColumn
        Get
            Return M_GasCourse
        End Get
        Set(ByVal value As ClsColumn)
            M_GasCourse = value
        End Set
    End Property

    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' A numeric foreign key, matching the Short MW_MemberDegree in BI_GasParamAEntity.
        With MW_MemberDegree
            .ColEngName = "MW_MemberDegree"
            .ColFrsName = "پایه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' The "numeric" tag covers the Double value held by the entity; nothing here marks the
        ' column as fractional.
        With ParamValue
            .ColEngName = "ParamValue"
            .ColFrsName = "مقدار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With GasCourse
            .ColEngName = "GasCourse"
            .ColFrsName = "دوره گاز"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        SetSetting()
    End Sub
    ''' <summary>
    ''' Same ID override as in every other metadata class here.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class


''' <summary>
''' Row holder for dbo.BI_GasParamB. Here a parameter value is tied to a GasCourse and a
''' FromYear–TillYear span instead of to a lookup reference.
''' </summary>
Public Class BI_GasParamBEntity


    Private M_TbName As String = "dbo.BI_GasParamB"

    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    Private M_ID As Integer
    Public Property ID() As Integer
        Get
            Return M_ID
        End Get
        Set(ByVal value As Integer)
            M_ID = value
        End Set
    End Property

    Private M_ParamValue As Double
    Public Property ParamValue() As Double
        Get
            Return M_ParamValue
        End Get
        Set(ByVal value As Double)
            M_ParamValue = value
        End Set
    End Property
    Private M_GasCourse As Integer
    Public Property GasCourse() As Integer
        Get
            Return M_GasCourse
        End Get
        Set(ByVal value As Integer)
            M_GasCourse = value
        End Set
    End Property
    ''' <summary>
    ''' FromYear and TillYear are independent Shorts, and both stay 0 until set. The class accepts
    ''' any pair, including a FromYear greater than TillYear.
    ''' </summary>
    Private M_FromYear As Short
    Public Property FromYear() As Short
        Get
            Return M_FromYear
        End Get
        Set(ByVal value As Short)
            M_FromYear = value
        End Set
    End Property
    Private M_TillYear As Short
    Public Property TillYear() As Short
        Get
            Return M_TillYear
        End Get
        Set(ByVal value As Short)
            M_TillYear = value
        End Set
    End Property
End Class
''' <summary>
''' Metadata for BI_GasParamB with five columns. Only GasCourse is a foreign key; the two year
''' columns are plain numeric values.
''' </summary>
Public Class BI_GasParamB
    Inherits BaseDataInfo
    Private M_ID As New ClsColumn
    Public Property ID() As ClsColumn
        Get

            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    Private M_ParamValue As New ClsColumn
    Public Property ParamValue() As ClsColumn
        Get
            Return M_ParamValue
        End Get
        Set(ByVal value As ClsColumn)
            M_ParamValue = value
        End Set
    End Property
    Private M_GasCourse As New ClsColumn
    Public Property GasCourse() As ClsColumn
        Get
            Return M_GasCourse
        End Get
        Set(ByVal value As ClsColumn)
            M_GasCourse = value
        End Set
    End Property
    Private M_FromYear As New ClsColumn
    Public Property FromYear() As ClsColumn
        Get
            Return M_FromYear
        End Get
        Set(ByVal value As ClsColumn)
            M_FromYear = value
        End Set
    End Property
    Private M_TillYear As New ClsColumn
    Public Property TillYear() As ClsColumn
        Get
            Return M_TillYear
        End Get
        Set(ByVal value As ClsColumn)
            M_TillYear = value
        End Set
    End Property
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With ParamValue
            .ColEngName = "ParamValue"
            .ColFrsName = "مقدار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' GasCourse is configured with the same label, numeric type and foreign-key flag in each
        ' of the four parameter metadata classes.
        With GasCourse
            .ColEngName = "GasCourse"
            .ColFrsName = "دوره گاز"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' The year bounds are shown in the grid as numeric columns, not as foreign keys.
        With FromYear
            .ColEngName = "FromYear"
            .ColFrsName = "ازسال"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With TillYear
            .ColEngName = "TillYear"
            .ColFrsName = "تاسال"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        SetSetting()
    End Sub
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class


''' <summary>
''' Row holder for dbo.BI_GasParamC, pairing a Short DaysCount with a Double ParamValue for one
''' GasCourse.
''' </summary>
Public Class BI_GasParamCEntity

    Private M_TbName As String = "dbo.BI_GasParamC"

    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    Private M_ID As Integer
    Public Property ID() As Integer
        Get
            Return M_ID
        End Get
        Set(ByVal value As Integer)
            M_ID = value
        End Set
    End Property
    ''' <summary>
    ''' DaysCount is Short, so counts above 32767 cannot be stored, and negative counts are not
    ''' rejected.
    ''' </summary>
    Private M_DaysCount As Short
    Public Property DaysCount() As Short
        Get
            Return M_DaysCount
        End Get
        Set(ByVal value As Short)
            M_DaysCount = value
        End Set
    End Property
    Private M_ParamValue As Double
    Public Property ParamValue() As Double
        Get
            Return M_ParamValue
        End Get
        Set(ByVal value As Double)
            M_ParamValue = value
        End Set
    End Property
    Private M_GasCourse As Integer
    Public Property GasCourse() As Integer
        Get
            Return M_GasCourse
        End Get
        Set(ByVal value As Integer)
            M_GasCourse = value
        End Set
    End Property
End Class
''' <summary>
''' Metadata for BI_GasParamC. DaysCount and ParamValue are plain numeric columns, and GasCourse is
''' the one foreign key.
''' </summary>
Public Class BI_GasParamC
    Inherits BaseDataInfo
    Private M_ID As New ClsColumn
    Public Property ID() As ClsColumn
        Get

            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    Private M_DaysCount As New ClsColumn
    Public Property DaysCount() As ClsColumn
        Get
            Return M_DaysCount
        End Get
        Set(ByVal value As ClsColumn)
            M_DaysCount = value
        End Set
    End Property
    Private M_ParamValue As New ClsColumn
    Public Property ParamValue() As ClsColumn
        Get
            Return M_ParamValue
        End Get
        Set(ByVal value As ClsColumn)
            M_ParamValue = value
        End Set
    End Property
    Private M_GasCourse As New ClsColumn
    Public Property GasCourse() As ClsColumn
        Get
            Return M_GasCourse
        End Get
        Set(ByVal value As ClsColumn)
            M_GasCourse = value
        End Set
    End Property
    ''' <summary>
    ''' Configures ID, DaysCount, ParamValue and GasCourse, then calls SetSetting to finalize ID.
    ''' </summary>
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With DaysCount
            .ColEngName = "DaysCount"
            .ColFrsName = "تعداد روز"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With ParamValue
            .ColEngName = "ParamValue"
            .ColFrsName = "مقدار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With GasCourse
            .ColEngName = "GasCourse"
            .ColFrsName = "دوره گاز"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        SetSetting()
    End Sub
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class


''' <summary>
''' Row holder for dbo.BI_GasParamD, keyed to a Short MW_GasDistanseType reference and a GasCourse.
''' </summary>
Public Class BI_GasParamDEntity

    Private M_TbName As String = "dbo.BI_GasParamD"

    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    Private M_ID As Integer
    Public Property ID() As Integer
        Get
            Return M_ID
        End Get
        Set(ByVal value As Integer)
            M_ID = value
        End Set
    End Property
    ''' <summary>
    ''' The ColEngName in BI_GasParamD uses this exact name, so renaming this property means
    ''' changing both.
    ''' </summary>
    Private M_MW_GasDistanseType As Short
    Public Property MW_GasDistanseType() As Short
        Get
            Return M_MW_GasDistanseType
        End Get
        Set(ByVal value As Short)
            M_MW_GasDistanseType = value
        End Set
    End Property
    Private M_ParamValue As Double
    Public Property ParamValue() As Double
        Get
            Return M_ParamValue
        End Get
        Set(ByVal value As Double)
            M_ParamValue = value
        End Set
    End Property
    Private M_GasCourse As Integer
    Public Property GasCourse() As Integer
        Get
            Return M_GasCourse
        End Get
        Set(ByVal value As Integer)
            M_GasCourse = value
        End Set
    End Property
End Class
''' <summary>
''' Metadata for BI_GasParamD with two foreign keys, MW_GasDistanseType and GasCourse.
''' </summary>
Public Class BI_GasParamD
    Inherits BaseDataInfo
    Private M_ID As New ClsColumn
    Public Property ID() As ClsColumn
        Get

            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    Private M_MW_GasDistanseType As New ClsColumn
    Public Property MW_GasDistanseType() As ClsColumn
        Get
            Return M_MW_GasDistanseType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_GasDistanseType = value
        End Set
    End Property
    Private M_ParamValue As New ClsColumn
    Public Property ParamValue() As ClsColumn
        Get
            Return M_ParamValue
        End Get
        Set(ByVal value As ClsColumn)
            M_ParamValue = value
        End Set
    End Property
    Private M_GasCourse As New ClsColumn
    Public Property GasCourse() As ClsColumn
        Get
            Return M_GasCourse
        End Get
        Set(ByVal value As ClsColumn)
            M_GasCourse = value
        End Set
    End Property
    ''' <summary>
    ''' Runs in order: ID, the distance-type column, the value, the course, and finally SetSetting,
    ''' which overrides the ID visibility.
    ''' </summary>
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' A numeric foreign key, matching the Short reference in BI_GasParamDEntity.
        With MW_GasDistanseType
            .ColEngName = "MW_GasDistanseType"
            .ColFrsName = "نوع مسافت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With ParamValue
            .ColEngName = "ParamValue"
            .ColFrsName = "مقدار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With GasCourse
            .ColEngName = "GasCourse"
            .ColFrsName = "دوره گاز"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        SetSetting()
    End Sub
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class


''' <summary>
''' Row holder for dbo.BI_GasPipeType. It has the same Short ID, text fields and audit fields as the
''' other lookup entities.
''' </summary>
Public Class BI_GasPipeTypeEntity

    Private M_TbName As String = "dbo.BI_GasPipeType"

    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    Private M_ID As Short
    Public Property ID() As Short
        Get
            Return M_ID
        End Get
        Set(ByVal value As Short)
            M_ID = value
        End Set
    End Property
    ''' <summary>
    ''' Description and EntityCode are strings, so they stay Nothing until set.
    ''' </summary>
    Private M_Description As String
    Public Property Description() As String
        Get
            Return M_Description
        End Get
        Set(ByVal value As String)
            M_Description = value
        End Set
    End Property
    Private M_EntityCode As String
    Public Property EntityCode() As String
        Get
            Return M_EntityCode
        End Get
        Set(ByVal value As String)
            M_EntityCode = value
        End Set
    End Property
    ''' <summary>
    ''' Modifier and Creator are Integer, wider than this table's Short ID, so user references and
    ''' row IDs have different ranges.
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
    ''' <summary>
    ''' CreatedDate is a String that is never checked or parsed, so empty or Nothing values pass
    ''' through unchanged.
    ''' </summary>
    Private M_CreatedDate As String
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As String)
            M_CreatedDate = value
        End Set
    End Property
End Class
