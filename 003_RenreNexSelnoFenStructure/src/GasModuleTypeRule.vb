' Describes rule rows in two forms. Each row pairs a BI_GasModuleType and a BI_City with From and
' End bounds for capacity, metraj and unit count, plus an effective date and creator and modifier
' audit fields. GasModuleTypeRuleEntity holds one rule's values, with Double bounds for capacity
' and metraj, Integer bounds for units and DateTime dates, together with the table name
' "dbo.GasModuleTypeRule". GasModuleTypeRule describes the same fourteen columns as ClsColumn
' metadata built in its constructor, which calls SetSetting last to adjust ID. Each metadata
' column has an entity property of the same name.
Imports System.Data.SqlClient
Public Class GasModuleTypeRuleEntity
    ''' <summary>
    ''' TbName defaults to the schema-qualified table name, and the setter replaces it with any
    ''' string.
    ''' </summary>
    Private M_TbName As String = "dbo.GasModuleTypeRule"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    ''' <summary>
    ''' ID here is Integer, not Decimal as in the sibling entities, so it holds whole numbers up to
    ''' 2,147,483,647.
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
    ''' BI_GasModuleType is a Short, so the module type key must fit -32768 through 32767.
    ''' </summary>
    Private M_BI_GasModuleType As Short
    Public Property BI_GasModuleType() As Short
        Get
            Return M_BI_GasModuleType
        End Get
        Set(ByVal value As Short)
            M_BI_GasModuleType = value
        End Set
    End Property
    ''' <summary>
    ''' FromModuleCapacity and EndModuleCapacity form a pair of bounds. Nothing here checks that
    ''' From is not greater than End, and as Doubles both can hold fractions such as 2.5.
    ''' </summary>
    Private M_FromModuleCapacity As Double
    Public Property FromModuleCapacity() As Double
        Get
            Return M_FromModuleCapacity
        End Get
        Set(ByVal value As Double)
            M_FromModuleCapacity = value
        End Set
    End Property
    Private M_EndModuleCapacity As Double
    Public Property EndModuleCapacity() As Double
        Get
            Return M_EndModuleCapacity
        End Get
        Set(ByVal value As Double)
            M_EndModuleCapacity = value
        End Set
    End Property
    ''' <summary>
    ''' The metraj bounds follow the same pattern as the capacity bounds: two independent Doubles
    ''' with no check on how they relate.
    ''' </summary>
    Private M_FromMetraj As Double
    Public Property FromMetraj() As Double
        Get
            Return M_FromMetraj
        End Get
        Set(ByVal value As Double)
            M_FromMetraj = value
        End Set
    End Property
    Private M_EndMetraj As Double
    Public Property EndMetraj() As Double
        Get
            Return M_EndMetraj
        End Get
        Set(ByVal value As Double)
            M_EndMetraj = value
        End Set
    End Property
    ''' <summary>
    ''' The unit bounds are whole numbers, unlike the Double capacity and metraj bounds. Converting
    ''' 2.5 into them with CInt gives 2, because the conversion rounds to even.
    ''' </summary>
    Private M_FromUnit As Integer
    Public Property FromUnit() As Integer
        Get
            Return M_FromUnit
        End Get
        Set(ByVal value As Integer)
            M_FromUnit = value
        End Set
    End Property
    Private M_EndUnit As Integer
    Public Property EndUnit() As Integer
        Get
            Return M_EndUnit
        End Get
        Set(ByVal value As Integer)
            M_EndUnit = value
        End Set
    End Property
    ''' <summary>
    ''' BI_City is Integer, while BI_GasModuleType is Short, so the two keys accept different
    ''' ranges.
    ''' </summary>
    Private M_BI_City As Integer
    Public Property BI_City() As Integer
        Get
            Return M_BI_City
        End Get
        Set(ByVal value As Integer)
            M_BI_City = value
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
    ''' <summary>
    ''' The DateTime properties of a new entity start at DateTime.MinValue until assigned. That is a
    ''' real DateTime value, not an empty one, so callers cannot tell from the value alone whether a
    ''' date was set.
    ''' </summary>
    Private M_ModifiedDate As DateTime
    Public Property ModifiedDate() As DateTime
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As DateTime)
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
    Private M_CreatedDate As DateTime
    Public Property CreatedDate() As DateTime
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As DateTime)
            M_CreatedDate = value
        End Set
    End Property
    ''' <summary>
    ''' EffectiveDate is stored separately from CreatedDate and ModifiedDate, and nothing in the
    ''' entity ties it to either.
    ''' </summary>
    Private M_EffectiveDate As DateTime
    Public Property EffectiveDate() As DateTime
        Get
            Return M_EffectiveDate
        End Get
        Set(ByVal value As DateTime)
            M_EffectiveDate = value
        End Set
    End Property
End Class
Public Class GasModuleTypeRule
    Inherits BaseDataInfo

#Region "Property"

    Private M_ID As New ClsColumn
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    ''' <summary>
    ''' BI_GasModuleType, BI_City and Creator are the only columns in this class flagged as foreign
    ''' keys. All From and End bound columns are plain numeric.
    ''' </summary>
    Private M_BI_GasModuleType As New ClsColumn
    Public Property BI_GasModuleType() As ClsColumn
        Get
            Return M_BI_GasModuleType
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_GasModuleType = value
        End Set
    End Property
    Private M_FromModuleCapacity As New ClsColumn
    Public Property FromModuleCapacity() As ClsColumn
        Get
            Return M_FromModuleCapacity
        End Get
        Set(ByVal value As ClsColumn)
            M_FromModuleCapacity = value
        End Set
    End Property
    Private M_EndModuleCapacity As New ClsColumn
    Public Property EndModuleCapacity() As ClsColumn
        Get
            Return M_EndModuleCapacity
        End Get
        Set(ByVal value As ClsColumn)
            M_EndModuleCapacity = value
        End Set
    End Property
    Private M_FromMetraj As New ClsColumn
    Public Property FromMetraj() As ClsColumn
        Get
            Return M_FromMetraj
        End Get
        Set(ByVal value As ClsColumn)
            M_FromMetraj = value
        End Set
    End Property
    Private M_EndMetraj As New ClsColumn
    Public Property EndMetraj() As ClsColumn
        Get
            Return M_EndMetraj
        End Get
        Set(ByVal value As ClsColumn)
            M_EndMetraj = value
        End Set
    End Property
    Private M_FromUnit As New ClsColumn
    Public Property FromUnit() As ClsColumn
        Get
            Return M_FromUnit
        End Get
        Set(ByVal value As ClsColumn)
            M_FromUnit = value
        End Set
    End Property
    Private M_EndUnit As New ClsColumn
    Public Property EndUnit() As ClsColumn
        Get
            Return M_EndUnit
        End Get
        Set(ByVal value As ClsColumn)
            M_EndUnit = value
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
    Private M_EffectiveDate As New ClsColumn
    Public Property EffectiveDate() As ClsColumn
        Get
            Return M_EffectiveDate
        End Get
        Set(ByVal value As ClsColumn)
            M_EffectiveDate = value
        End Set
    End Property

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Columns are configured in declaration order. Modifier and ModifiedDate leave ShowInGrid
    ''' unassigned; every other column except ID sets it to True, and ID receives it from
    ''' SetSetting.
    ''' </summary>
    Public Sub New()
        ''----BaseInfo------
        With ID
            .ColEngName = "ID"
            ' Unlike the ID columns in the other classes, whose caption is simply "ID", this ID
            ' column has a non-English caption.
            .ColFrsName = "شناسه"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With BI_GasModuleType
            .ColEngName = "BI_GasModuleType"
            .ColFrsName = "نوع کنتور"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Each From and End bound is its own visible grid column, so one range appears as two
        ' separate numeric columns side by side.
        With FromModuleCapacity
            .ColEngName = "FromModuleCapacity"
            .ColFrsName = "از ظرفیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With EndModuleCapacity
            .ColEngName = "EndModuleCapacity"
            .ColFrsName = "تا ظرفیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With FromMetraj
            .ColEngName = "FromMetraj"
            .ColFrsName = "از متراژ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With EndMetraj
            .ColEngName = "EndMetraj"
            .ColFrsName = "تا متراز"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With FromUnit
            .ColEngName = "FromUnit"
            .ColFrsName = "از واحد"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With EndUnit
            .ColEngName = "EndUnit"
            .ColFrsName = "تا واحد"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' BI_City is shown in the grid and flagged as a foreign key, like BI_GasModuleType above.
        With BI_City
            .ColEngName = "BI_City"
            .ColFrsName = "شهر"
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
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Creator is flagged as a foreign key and shown in the grid, while Modifier above is
        ' neither.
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
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With EffectiveDate
            .ColEngName = "EffectiveDate"
            .ColFrsName = "تاریخ اعمال"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' SetSetting has to follow the With ID block. Otherwise that block's Visible = False would
        ' replace the Visible = True set for ID.
        SetSetting()
    End Sub
#End Region

    ''' <summary>
    ''' After construction, ID ends with Visible True and ShowInGrid False. The other thirteen
    ''' columns keep their With block settings.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub


End Class
