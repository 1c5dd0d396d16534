''' <summary>
''' Describes table columns for grid and form display as ClsColumn metadata objects, and separately
''' carries row values for the dbo.BI_RefStartDate table as typed properties. BI_RefSliceTimeSetting
''' and BI_RefStartDate each inherit BaseDataInfo and create one ClsColumn per property when the
''' field is initialized. Each constructor then fills that ClsColumn with the column name, a display
''' label, visibility, a grid flag, a type tag of "numeric" or "string" and a foreign-key flag. Each
''' constructor ends by calling SetSetting, which runs after the With blocks and so has the last
''' word on the ID column. BI_RefStartDateEntity uses the same property names as BI_RefStartDate, so
''' a value in the entity and the metadata for its column can be matched by name.
''' </summary>
Public Class BI_RefSliceTimeSetting
    Inherits BaseDataInfo
    ''' <summary>
    ''' Created with New when the field is initialized, before the constructor body runs, so the
    ''' With ID block in New always configures an existing object rather than Nothing.
    ''' </summary>
    Private M_ID As New ClsColumn
    ''' <summary>
    ''' The setter swaps in a whole ClsColumn. One assigned after construction replaces the
    ''' configured metadata, so its names, flags and type tag then come only from whatever the
    ''' caller set on it.
    ''' </summary>
    Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    Private M_MW_MemberCourse As New ClsColumn
    Property MW_MemberCourse() As ClsColumn
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_MemberCourse = value
        End Set
    End Property
    Private M_MW_BaseGroupProjectType As New ClsColumn
    Property MW_BaseGroupProjectType() As ClsColumn
        Get
            Return M_MW_BaseGroupProjectType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_BaseGroupProjectType = value
        End Set
    End Property
    Private M_Modifier As New ClsColumn
    Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property
    Private M_ModifiedDate As New ClsColumn
    Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property
    Private M_Creator As New ClsColumn
    Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property
    Private M_CreatedDate As New ClsColumn
    Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property
    Private M_SliceTime As New ClsColumn
    Property SliceTime() As ClsColumn
        Get
            Return M_SliceTime
        End Get
        Set(ByVal value As ClsColumn)
            M_SliceTime = value
        End Set
    End Property
    Private M_BI_City As New ClsColumn
    Property BI_City() As ClsColumn
        Get
            Return M_BI_City
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_City = value
        End Set
    End Property

    ''' <summary>
    ''' Fills each ClsColumn in declaration order: ColEngName repeats the property name, ColFrsName
    ''' holds the display label, and DefineType is either "numeric" or "string". Only
    ''' MW_MemberCourse, MW_BaseGroupProjectType, SliceTime and BI_City are set to show in the grid.
    ''' The other columns have no ShowInGrid assignment in the With blocks and keep the ClsColumn
    ''' default.
    ''' </summary>
    Public Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' This False does not last: SetSetting at the end of New sets it back, so ID ends up
            ' Visible True and ShowInGrid False.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With MW_MemberCourse
            .ColEngName = "MW_MemberCourse"
            .ColFrsName = "رشته"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            ' MW_MemberCourse, MW_BaseGroupProjectType and BI_City are the only three columns
            ' flagged as foreign keys; every other column here is a plain value.
            .IsForignKey = True
        End With
        With MW_BaseGroupProjectType
            .ColEngName = "MW_BaseGroupProjectType"
            .ColFrsName = "گروه ساختمانی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Audit columns follow. Modifier and Creator are tagged numeric, while ModifiedDate and
        ' CreatedDate are tagged string, so those dates are described as text. All four reuse the
        ' column name as their label and get no ShowInGrid assignment.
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
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "CreatedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With SliceTime
            .ColEngName = "SliceTime"
            .ColFrsName = "برش زمانی به روز"
            .Visible = True
            .ShowInGrid = True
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
        ' Keep this as the last statement. Moving it above the With ID block would let .Visible =
        ' False win and leave the ID column hidden.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Sets ID to Visible but keeps it out of the grid. It is Private and called only from the
    ''' constructor, so callers cannot rerun it.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub
End Class
''' <summary>
''' Plain row holder for dbo.BI_RefStartDate, with one typed field per column and no logic; TbName
''' defaults to the schema-qualified table name.
''' </summary>
Public Class BI_RefStartDateEntity
    Private M_TbName As String = "dbo.BI_RefStartDate"
    ''' <summary>
    ''' TbName is writable, so a caller can point the same entity at another table name; nothing
    ''' validates the value assigned.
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
    ''' ID is Decimal and RefYear is Short. A new instance starts with both at 0 and the string
    ''' fields at Nothing, so an unset number looks the same as a stored 0.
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
    ''' Short holds only -32768 to 32767, so narrowing a larger Integer into RefYear throws
    ''' OverflowException.
    ''' </summary>
    Private M_RefYear As Short
    Public Property RefYear() As Short
        Get
            Return M_RefYear
        End Get
        Set(ByVal value As Short)
            M_RefYear = value
        End Set
    End Property
    ''' <summary>
    ''' EndDate and StartDate are kept as strings, matching the "string" DefineType their ClsColumn
    ''' gets in BI_RefStartDate. Neither their format nor their order relative to each other is
    ''' checked here.
    ''' </summary>
    Private M_EndDate As String
    Public Property EndDate() As String
        Get
            Return M_EndDate
        End Get
        Set(ByVal value As String)
            M_EndDate = value
        End Set
    End Property
    Private M_StartDate As String
    Public Property StartDate() As String
        Get
            Return M_StartDate
        End Get
        Set(ByVal value As String)
            M_StartDate = value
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
''' Column metadata for the same table as BI_RefStartDateEntity, with one ClsColumn per entity
''' property under the same name.
''' </summary>
Public Class BI_RefStartDate
    Inherits BaseDataInfo
    Private M_ID As New ClsColumn
    Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    Private M_RefYear As New ClsColumn
    Property RefYear() As ClsColumn
        Get
            Return M_RefYear
        End Get
        Set(ByVal value As ClsColumn)
            M_RefYear = value
        End Set
    End Property
    Private M_EndDate As New ClsColumn
    Property EndDate() As ClsColumn
        Get
            Return M_EndDate
        End Get
        Set(ByVal value As ClsColumn)
            M_EndDate = value
        End Set
    End Property
    Private M_StartDate As New ClsColumn
    Property StartDate() As ClsColumn
        Get
            Return M_StartDate
        End Get
        Set(ByVal value As ClsColumn)
            M_StartDate = value
        End Set
    End Property
    Private M_Modifier As New ClsColumn
    Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property
    Private M_ModifiedDate As New ClsColumn
    Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property
    Private M_Creator As New ClsColumn
    Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property
    Private M_CreatedDate As New ClsColumn
    Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property

    ''' <summary>
    ''' RefYear, EndDate and StartDate are the columns set to show in the grid, and no column in
    ''' this class is flagged as a foreign key.
    ''' </summary>
    Public Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With RefYear
            .ColEngName = "RefYear"
            .ColFrsName = "سال"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With EndDate
            .ColEngName = "EndDate"
            .ColFrsName = "تاریخ پایان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With StartDate
            .ColEngName = "StartDate"
            .ColFrsName = "تاریخ شروع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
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
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "CreatedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Runs after the With ID block, so its Visible = True overrides the False set above.
        SetSetting()
    End Sub
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub
End Class
