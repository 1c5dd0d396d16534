''' <summary>
''' Row values for dbo.BI_Religon. The ID is a Short, and BI_ReligonSubEntity.BI_Religon uses the
''' same width.
''' </summary>
Public Class BI_ReligonEntity
    ''' <summary>
    ''' Defaults to the table name, but the setter lets a caller point the row at another name;
    ''' nothing here checks the new value.
    ''' </summary>
    Private M_TbName As String = "dbo.BI_Religon"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    ''' <summary>
    ''' Short bounds ID values to -32768 through 32767.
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
''' Column metadata for dbo.BI_Religon: a hidden ID plus title and code, both shown in the grid.
''' </summary>
Public Class BI_Religon
    Inherits BaseDataInfo
    ''' <summary>
    ''' Each column object exists before the constructor runs, so the With blocks in New configure
    ''' these instances; assigning a new ClsColumn through the setter afterwards discards that
    ''' configuration.
    ''' </summary>
    Private M_ID As New ClsColumn
    Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    Private M_Description As New ClsColumn
    Property Description() As ClsColumn
        Get
            Return M_Description
        End Get
        Set(ByVal value As ClsColumn)
            M_Description = value
        End Set
    End Property
    Private M_EntityCode As New ClsColumn
    Property EntityCode() As ClsColumn
        Get
            Return M_EntityCode
        End Get
        Set(ByVal value As ClsColumn)
            M_EntityCode = value
        End Set
    End Property

    Public Sub New()

        ' ShowInGrid is left unset for ID here; SetSetting assigns it afterwards.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            ' ID is the only column typed "numeric"; the two text columns use "string".
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Configured exactly like Description apart from its names, so both appear in the grid.
        With EntityCode
            .ColEngName = "EntityCode"
            .ColFrsName = "کد"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Must follow the ID With block, whose Visible setting it overrides.
        SetSetting()
    End Sub
    ''' <summary>
    ''' After New finishes, ID ends with ShowInGrid False and Visible True, replacing the Visible
    ''' False set in the constructor.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub
End Class
