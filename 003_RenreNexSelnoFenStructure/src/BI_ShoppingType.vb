''' <summary>
''' موجودیت انواع فروشگاهها
''' </summary>
Public Class BI_ShoppingTypeEntity
    ''' <summary>
    ''' Default table name. The same "dbo.BI_ShoppingType" string is also the default in
    ''' BI_ShoppingTypeforOffEntity and BI_ShoppingTypeforTourEntity, so all three name one table
    ''' unless a caller changes TbName.
    ''' </summary>
    Private M_TbName As String = "dbo.BI_ShoppingType"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal Value As String)
            M_TbName = Value
        End Set
    End Property
    ''' <summary>
    ''' An Integer field defaults to 0 on a new entity, so a row with ID 0 cannot be told apart from
    ''' one whose ID was never assigned.
    ''' </summary>
    Private M_ID As Integer
    ''' <summary>
    ''' شماره
    ''' </summary>
    Public Property ID() As Integer
        Get
            Return M_ID
        End Get
        Set(ByVal Value As Integer)
            M_ID = Value
        End Set
    End Property

    Private M_Description As String
    ''' <summary>
    ''' عنوان
    ''' </summary>
    Public Property Description() As String
        Get
            Return M_Description
        End Get
        Set(ByVal Value As String)
            M_Description = Value
        End Set
    End Property

    ''' <summary>
    ''' Plain String fields start as Nothing, not as an empty string, until a value is set.
    ''' </summary>
    Private M_AddessPlace As String
    ''' <summary>
    ''' آدرس
    ''' </summary>
    Public Property AddessPlace() As String
        Get
            Return M_AddessPlace
        End Get
        Set(ByVal Value As String)
            M_AddessPlace = Value
        End Set
    End Property

    Private M_PhonePlace As String
    ''' <summary>
    ''' تلفن
    ''' </summary>
    Public Property PhonePlace() As String
        Get
            Return M_PhonePlace
        End Get
        Set(ByVal Value As String)
            M_PhonePlace = Value
        End Set
    End Property

    ''' <summary>
    ''' This is a Short, unlike the Integer ID. Values outside -32768 to 32767 cannot be held:
    ''' converting 40000 throws an OverflowException instead of wrapping. An unset value reads 0.
    ''' </summary>
    Private M_MW_Validation As Short
    ''' <summary>
    ''' اعتبار
    ''' </summary>
    Public Property MW_Validation() As Short
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal Value As Short)
            M_MW_Validation = Value
        End Set
    End Property

    Private M_CityName As String
    ''' <summary>
    ''' شهرستان
    ''' </summary>
    Public Property CityName() As String
        Get
            Return M_CityName
        End Get
        Set(ByVal Value As String)
            M_CityName = Value
        End Set
    End Property

    Private M_HLink As String
    ''' <summary>
    ''' آدرس
    ''' </summary>
    Public Property HLink() As String
        Get
            Return M_HLink
        End Get
        Set(ByVal Value As String)
            M_HLink = Value
        End Set
    End Property

    ''' <summary>
    ''' Dates are kept as String in this entity, matching DefineType "string" for the same columns
    ''' in BI_ShoppingType. No date format is checked here.
    ''' </summary>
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
    ''' Modifier and Creator are Integer, matching their "numeric" DefineType in the metadata class.
    ''' Both read 0 until assigned.
    ''' </summary>
    Private M_Modifier As Integer
    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As Integer)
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

    Private M_Creator As Integer
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As Integer)
            M_Creator = Value
        End Set
    End Property
End Class

''' <summary>
''' Column metadata counterpart of BI_ShoppingTypeEntity. Each property returns a ClsColumn created
''' with the object and configured in New. The property names match the entity's, except that TbName
''' has no column here.
''' </summary>
Public Class BI_ShoppingType
    Inherits BaseDataInfo

#Region "properties"

#Region "ID"

    ''' <summary>
    ''' The setter replaces the ClsColumn object outright. A replacement does not carry the names,
    ''' labels or flags assigned in New.
    ''' </summary>
    Private M_ID As New ClsColumn
    ''' <summary>
    ''' شماره
    ''' </summary>
    Public Overloads Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal Value As ClsColumn)
            M_ID = Value
        End Set
    End Property

#End Region

    Private M_Description As New ClsColumn
    ''' <summary>
    ''' عنوان
    ''' </summary>
    Public Property Description() As ClsColumn
        Get
            Return M_Description
        End Get
        Set(ByVal Value As ClsColumn)
            M_Description = Value
        End Set
    End Property

    Private M_AddessPlace As New ClsColumn
    ''' <summary>
    ''' آدرس
    ''' </summary>
    Public Property AddessPlace() As ClsColumn
        Get
            Return M_AddessPlace
        End Get
        Set(ByVal Value As ClsColumn)
            M_AddessPlace = Value
        End Set
    End Property

    Private M_PhonePlace As New ClsColumn
    ''' <summary>
    ''' تلفن
    ''' </summary>
    Public Property PhonePlace() As ClsColumn
        Get
            Return M_PhonePlace
        End Get
        Set(ByVal Value As ClsColumn)
            M_PhonePlace = Value
        End Set
    End Property

    Private M_MW_Validation As New ClsColumn
    ''' <summary>
    ''' اعتبار
    ''' </summary>
    Public Property MW_Validation() As ClsColumn
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_Validation = Value
        End Set
    End Property

    Private M_CityName As New ClsColumn
    ''' <summary>
    ''' شهر
    ''' </summary>
    Public Property CityName() As ClsColumn
        Get
            Return M_CityName
        End Get
        Set(ByVal Value As ClsColumn)
            M_CityName = Value
        End Set
    End Property

    Private M_HLink As New ClsColumn
    ''' <summary>
    ''' وب سایت
    ''' </summary>
    Public Property HLink() As ClsColumn
        Get
            Return M_HLink
        End Get
        Set(ByVal Value As ClsColumn)
            M_HLink = Value
        End Set
    End Property

    Private M_CreatedDate As New ClsColumn
    ''' <summary>
    ''' تاریخ ثبت
    ''' </summary>
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_CreatedDate = Value
        End Set
    End Property

    Private M_Modifier As New ClsColumn
    ''' <summary>
    ''' Modifier
    ''' </summary>
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As ClsColumn)
            M_Modifier = Value
        End Set
    End Property

    Private M_ModifiedDate As New ClsColumn
    ''' <summary>
    ''' ModifiedDate
    ''' </summary>
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_ModifiedDate = Value
        End Set
    End Property

    Private M_Creator As New ClsColumn
    ''' <summary>
    ''' Creator
    ''' </summary>
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As ClsColumn)
            M_Creator = Value
        End Set
    End Property


#End Region
    Public Sub New()

        ' init
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' Hidden here, but SetSetting makes it visible again after every With block has run.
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
        With AddessPlace
            .ColEngName = "AddessPlace"
            .ColFrsName = "آدرس"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With PhonePlace
            .ColEngName = "PhonePlace"
            .ColFrsName = "تلفن"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' MW_Validation is the only column flagged IsForignKey True in this class. It is numeric,
        ' like the Short field of the same name in the entity.
        With MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "اعتبار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With CityName
            .ColEngName = "CityName"
            .ColFrsName = "شهر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With HLink
            .ColEngName = "HLink"
            .ColFrsName = "وب سایت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Unlike Modifier, ModifiedDate and Creator below, CreatedDate gets ShowInGrid True and a
        ' Persian label. It is the one audit column shown in the grid in this class.
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Modifier, ModifiedDate and Creator get no ShowInGrid value, so their grid flag is
        ' whatever a new ClsColumn starts with. Their labels are simply their English names.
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
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "Creator"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Must stay after the With blocks so that its writes to ID are the last ones.
        Call SetSetting()
    End Sub

    ''' <summary>
    ''' Leaves ID with Visible True and ShowInGrid False, overriding the Visible = False set in New.
    ''' No other column is touched.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class
