''' <summary>
''' Holds rows of dbo.BI_RequestUsage, including audit fields, in BI_RequestUsageEntity.
''' BI_RequestUsage describes only the ID and Description columns as ClsColumn metadata. Its
''' constructor sets both columns and then calls SetSetting, which makes ID visible but keeps it out
''' of the grid.
''' </summary>
Public Class BI_RequestUsageEntity
    Private M_TbName As String = "dbo.BI_RequestUsage"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    ''' <summary>
    ''' ID is Short while Modifier and Creator are Integer. On a new instance all three start at 0
    ''' and the string fields at Nothing.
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
    ''' EntityCode and the four audit fields have no ClsColumn in BI_RequestUsage, so only ID and
    ''' Description line up by name between the two classes.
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
Public Class BI_RequestUsage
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
    Private M_Description As New ClsColumn
    Property Description() As ClsColumn
        Get
            Return M_Description
        End Get
        Set(ByVal value As ClsColumn)
            M_Description = value
        End Set
    End Property

    ''' <summary>
    ''' Description is the only column set to show in the grid, and neither column is flagged as a
    ''' foreign key.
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

        ' Must follow the With ID block, or that block's Visible = False would stand.
        SetSetting()
    End Sub
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub
End Class
