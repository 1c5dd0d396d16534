''' <summary>
''' Holds rows of dbo.BI_ReligonSub in BI_ReligonSubEntity and the matching ClsColumn metadata in
''' BI_ReligonSub, with each row carrying a BI_Religon key. Both classes use the same property
''' names. The metadata constructor configures every column and then calls SetSetting to settle the
''' ID column.
''' </summary>
Public Class BI_ReligonSubEntity
    Private M_TbName As String = "dbo.BI_ReligonSub"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    ''' <summary>
    ''' ID and BI_Religon are Short, so values above 32767 cannot be stored and narrowing one in
    ''' throws OverflowException; a new instance starts both at 0.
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
    Private M_BI_Religon As Short
    Public Property BI_Religon() As Short
        Get
            Return M_BI_Religon
        End Get
        Set(ByVal value As Short)
            M_BI_Religon = value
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
Public Class BI_ReligonSub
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
    Private M_BI_Religon As New ClsColumn
    Property BI_Religon() As ClsColumn
        Get
            Return M_BI_Religon
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_Religon = value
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

    ''' <summary>
    ''' Only Description and EntityCode are set to show in the grid, and this class defines no audit
    ''' columns.
    ''' </summary>
    Public Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With BI_Religon
            .ColEngName = "BI_Religon"
            .ColFrsName = "BI_Religon"
            ' BI_Religon is a hidden foreign key and keeps its column name as its label.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With EntityCode
            .ColEngName = "EntityCode"
            .ColFrsName = "کد"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Must come after the With ID block: it turns that block's Visible = False into True while
        ' keeping ID out of the grid.
        SetSetting()
    End Sub
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub
End Class
