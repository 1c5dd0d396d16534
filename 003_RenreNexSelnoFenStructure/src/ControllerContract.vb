''' <summary>
''' Models the controller contract table in two forms. ControllerContractEntity carries one row's
''' values as typed properties, while ControllerContract, a BaseDataInfo subclass, carries a
''' ClsColumn of display and type metadata for each column. Nothing in the code links the two: the
''' entity has no counterpart for the CourseTask and MW_Validation columns, and it uses Decimal or
''' Integer where the metadata only says "numeric". ControllerContract's constructor fills every
''' column's metadata and then calls SetSetting, which overrides part of the ID column. Each
''' ControllerContract instance owns its own ClsColumn objects, so changing one instance's metadata
''' leaves other instances untouched.
''' </summary>
Public Class ControllerContractEntity
    ''' <summary>
    ''' Defaults to the schema-qualified table name, and the public setter can replace it on any one
    ''' instance.
    ''' </summary>
    Private M_TbName As String = "dbo.ControllerContract"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    ''' <summary>
    ''' ID is Decimal and reads 0 until it is set, so an unfilled entity carries 0 here.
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
    ''' <summary>
    ''' Both dates are plain strings with no format check, and they start as Nothing.
    ''' </summary>
    Private M_FromDate As String
    Public Property FromDate() As String
        Get
            Return M_FromDate
        End Get
        Set(ByVal value As String)
            M_FromDate = value
        End Set
    End Property
    Private M_EndDate As String
    Public Property EndDate() As String
        Get
            Return M_EndDate
        End Get
        Set(ByVal value As String)
            M_EndDate = value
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
    ''' Capacity is Integer, while MemberCoreSpecialization below is Decimal like ID, so values
    ''' copied between them need converting.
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
    ''' Modifier and Creator are Integer and read 0 when unset, whereas the two audit dates read
    ''' Nothing.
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
End Class
''' <summary>
''' Holds column metadata rather than row values. Every column property here is a ClsColumn
''' configured in New.
''' </summary>
Public Class ControllerContract
    Inherits BaseDataInfo

    ''' <summary>
    ''' Field initializers run before the constructor body, so each With block below configures an
    ''' existing object and never Nothing.
    ''' </summary>
    Private M_ID As ClsColumn = New ClsColumn
    Private M_FromDate As ClsColumn = New ClsColumn
    Private M_EndDate As ClsColumn = New ClsColumn
    Private M_Description As ClsColumn = New ClsColumn
    Private M_Capacity As ClsColumn = New ClsColumn
    Private M_CourseTask As ClsColumn = New ClsColumn
    Private M_MW_Validation As ClsColumn = New ClsColumn
    Private M_MemberCoreSpecialization As ClsColumn = New ClsColumn
    Private M_Modifier As ClsColumn = New ClsColumn
    Private M_ModifiedDate As ClsColumn = New ClsColumn
    Private M_Creator As ClsColumn = New ClsColumn
    Private M_CreatedDate As ClsColumn = New ClsColumn

    ''' <summary>
    ''' Replacing a column through a setter discards the configuration that New applied to the
    ''' previous object.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    Public Property FromDate() As ClsColumn
        Get
            Return M_FromDate
        End Get
        Set(ByVal value As ClsColumn)
            M_FromDate = value
        End Set
    End Property
    Public Property EndDate() As ClsColumn
        Get
            Return M_EndDate
        End Get
        Set(ByVal value As ClsColumn)
            M_EndDate = value
        End Set
    End Property
    Public Property Description() As ClsColumn
        Get
            Return M_Description
        End Get
        Set(ByVal value As ClsColumn)
            M_Description = value
        End Set
    End Property
    Public Property Capacity() As ClsColumn
        Get
            Return M_Capacity
        End Get
        Set(ByVal value As ClsColumn)
            M_Capacity = value
        End Set
    End Property
    Public Property CourseTask() As ClsColumn
        Get
            Return M_CourseTask
        End Get
        Set(ByVal value As ClsColumn)
            M_CourseTask = value
        End Set
    End Property
    Public Property MW_Validation() As ClsColumn
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_Validation = value
        End Set
    End Property
    Public Property MemberCoreSpecialization() As ClsColumn
        Get
            Return M_MemberCoreSpecialization
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCoreSpecialization = value
        End Set
    End Property
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property
    Public Sub New()

        ' ID sets no ShowInGrid here; SetSetting fills it in and also turns Visible from False to
        ' True.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With FromDate
            .ColEngName = "FromDate"
            .ColFrsName = "از تاریخ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With EndDate
            .ColEngName = "EndDate"
            .ColFrsName = "تا تاریخ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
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
        With Capacity
            .ColEngName = "Capacity"
            .ColFrsName = "ظرفیت پایه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' MW_Validation is flagged as a foreign key. CourseTask is also numeric but is configured
        ' with IsForignKey = False.
        With MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "اعتبار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' This is the only column that ends construction with both Visible and ShowInGrid False,
        ' and its ColFrsName repeats ColEngName.
        With MemberCoreSpecialization
            .ColEngName = "MemberCoreSpecialization"
            .ColFrsName = "MemberCoreSpecialization"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' CourseTask is configured after MemberCoreSpecialization although it is declared before
        ' it. The order has no effect, because each block touches only its own ClsColumn.
        With CourseTask
            .ColEngName = "CourseTask"
            .ColFrsName = "رشته"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Unlike the same audit columns in ConditionActivityRequest, Modifier and Creator here are
        ' marked as foreign keys and set ShowInGrid = True.
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "کاربرحذف"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ حذف"
            .Visible = True
            .ShowInGrid = True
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
        ' This call comes last so its ID values override the With block: ID ends with Visible =
        ' True and ShowInGrid = False, while every other column keeps what New set.
        SetSetting()
    End Sub


    ''' <summary>
    ''' The same two assignments appear in ConditionActivityRequest.SetSetting, so a change made
    ''' here does not reach that class.
    ''' </summary>
    Private Sub SetSetting()

        Me.ID.ShowInGrid = False
        Me.ID.Visible = True

    End Sub
End Class
