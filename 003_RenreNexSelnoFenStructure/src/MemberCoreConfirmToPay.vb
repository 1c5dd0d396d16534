''' <summary>
''' Record for dbo.MemberCoreConfirmToPay. It has no MemberCore field, so rows refer only to
''' ProjectNID. Unset numbers read 0 and unset strings read Nothing.
''' </summary>
Public Class MemberCoreConfirmToPayEntity
    ''' <summary>
    ''' The default is the schema-qualified table name. Each instance holds its own copy and TbName
    ''' can replace it, so two entities may carry different names.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreConfirmToPay"
    ''' <summary>
    ''' Decimal matches the "numeric" DefineType that the column map gives ID and ProjectNID.
    ''' </summary>
    Private M_ID As Decimal
    Private M_ProjectNID As Decimal
    ''' <summary>
    ''' Date, time and user are held together in one string. Nothing here splits or validates
    ''' it.
    ''' </summary>
    Private M_ConfirmDateTimeUser As String
    ''' <summary>
    ''' Modifier and Creator are Integer, unlike the Decimal ID fields, so they hold only whole
    ''' values within the Int32 range even though the column map also types them "numeric".
    ''' </summary>
    Private M_Modifier As Integer
    ''' <summary>
    ''' Both dates are kept as plain strings. Nothing here parses them, so any comparison or sort
    ''' done on them is textual rather than chronological.
    ''' </summary>
    Private M_ModifiedDate As String
    Private M_Creator As Integer
    Private M_CreatedDate As String
    ''' <summary>
    ''' Changing TbName affects only this instance. The column map class below has no table name of
    ''' its own.
    ''' </summary>
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property
    Public Property ProjectNID() As Decimal
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal value As Decimal)
            M_ProjectNID = value
        End Set
    End Property
    Public Property ConfirmDateTimeUser() As String
        Get
            Return M_ConfirmDateTimeUser
        End Get
        Set(ByVal value As String)
            M_ConfirmDateTimeUser = value
        End Set
    End Property
    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As Integer)
            M_Modifier = value
        End Set
    End Property
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As String)
            M_ModifiedDate = value
        End Set
    End Property
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(ByVal value As Integer)
            M_Creator = value
        End Set
    End Property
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
''' Column map for the same table. SysComment has a column here but no matching field in
''' MemberCoreConfirmToPayEntity.
''' </summary>
Public Class MemberCoreConfirmToPay
    Inherits BaseDataInfo
    ''' <summary>
    ''' Each column object is created before the body of New runs, so the With blocks there can set
    ''' properties without any null check.
    ''' </summary>
    Private M_ID As New ClsColumn
    Private M_ProjectNID As New ClsColumn
    Private M_ConfirmDateTimeUser As New ClsColumn
    Private M_Modifier As New ClsColumn
    Private M_ModifiedDate As New ClsColumn
    Private M_Creator As New ClsColumn
    Private M_CreatedDate As New ClsColumn
    Private M_SysComment As New ClsColumn
    ''' <summary>
    ''' The setter swaps in a whole new ClsColumn. Settings made in New do not carry over, so a
    ''' replacement must be configured by the caller, and the same holds for every column property
    ''' below.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    Public Property ProjectNID() As ClsColumn
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal value As ClsColumn)
            M_ProjectNID = value
        End Set
    End Property
    Public Property ConfirmDateTimeUser() As ClsColumn
        Get
            Return M_ConfirmDateTimeUser
        End Get
        Set(ByVal value As ClsColumn)
            M_ConfirmDateTimeUser = value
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
    Public Property SysComment() As ClsColumn
        Get
            Return M_SysComment
        End Get
        Set(ByVal value As ClsColumn)
            M_SysComment = value
        End Set
    End Property
    ''' <summary>
    ''' Each With block fills one column. ColEngName repeats the property name, ColFrsName is the
    ''' display label, and DefineType uses only the lowercase words "numeric" or "string", so code
    ''' that matches on them needs that exact text.
    ''' </summary>
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' This False is not final, because SetSetting writes Visible again at the end of New.
            .Visible = False
            .DefineType = "numeric"
            ' Every block sets IsForignKey explicitly, so no column relies on ClsColumn's default
            ' for that flag.
            .IsForignKey = False
        End With
        ' ProjectNID and Creator are the numeric foreign keys in this class.
        With ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "کدنوسازی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With ConfirmDateTimeUser
            ' ColEngName equals the same-named property in MemberCoreConfirmToPayEntity, so the
            ' two classes can be paired by that name for every column except SysComment.
            .ColEngName = "ConfirmDateTimeUser"
            .ColFrsName = "تاریخ و ساعت تایید"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Modifier and ModifiedDate are hidden and leave ShowInGrid at its default. Creator
        ' stays visible and in the grid.
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = False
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
        ' The display name ends with a space. Any code that matches on ColFrsName must include
        ' that space.
        With SysComment
            .ColEngName = "SysComment"
            .ColFrsName = "نحوه تایید "
            .Visible = True
            .ShowInGrid = True
            ' SysComment is typed and shown like the other string columns, but the entity has
            ' nowhere to store its value.
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Must run after the ID block so that ID ends with Visible = True and ShowInGrid =
        ' False.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Private and reached only through New. It changes nothing but ID, so every other column keeps
    ''' the values its With block gave it.
    ''' </summary>
    Private Sub SetSetting()
        ' Neither of these two writes depends on the other, so their order does not matter. What
        ' matters is only that both come after the ID block.
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class
