''' <summary>
''' Describes one table in two ways. ResourceAgentEntity is a plain typed row whose TbName defaults
''' to "dbo.ResourceAgent". ResourceAgent derives from BaseDataInfo and holds one ClsColumn of
''' metadata per field. Its constructor fills each column's ColEngName, ColFrsName, Visible,
''' DefineType and IsForignKey. It then calls SetSetting, which must come last because it overrides
''' what the With blocks wrote for ID. Each column's ColEngName equals the name of the entity
''' property of the same field.
''' </summary>
Public Class ResourceAgentEntity
    ''' <summary>
    ''' TbName is an ordinary settable property with a default, so each new instance starts with
    ''' "dbo.ResourceAgent" but a caller may replace it on any single instance.
    ''' </summary>
    Public Property TbName As String = "dbo.ResourceAgent"
    Public Property ID() As Integer
    Public Property Description() As String
    Public Property Comment() As String
    Public Property SortOrder() As Integer
    Public Property IconUrl() As String
    Public Property ResourceAgentParent() As Integer
    Public Property MW_ResourceType() As Integer
    Public Property MW_ConfirmNeeded() As Integer
    Public Property MW_ResourceModeling() As Integer
    Public Property Visible() As Boolean
End Class
Public Class ResourceAgent
    Inherits BaseDataInfo

    ''' <summary>
    ''' Each backing field is created with New during construction, so every getter already returns
    ''' a ClsColumn when the constructor's With blocks write to it; only setting one to Nothing
    ''' through its setter would break those blocks.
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


    Private M_Comment As New ClsColumn
    Public Property Comment() As ClsColumn
        Get
            Return M_Comment
        End Get
        Set(ByVal value As ClsColumn)
            M_Comment = value
        End Set
    End Property


    Private M_SortOrder As New ClsColumn
    Public Property SortOrder() As ClsColumn
        Get
            Return M_SortOrder
        End Get
        Set(ByVal value As ClsColumn)
            M_SortOrder = value
        End Set
    End Property


    Private M_IconUrl As New ClsColumn
    Public Property IconUrl() As ClsColumn
        Get
            Return M_IconUrl
        End Get
        Set(ByVal value As ClsColumn)
            M_IconUrl = value
        End Set
    End Property


    Private M_ResourceAgentParent As New ClsColumn
    Public Property ResourceAgentParent() As ClsColumn
        Get
            Return M_ResourceAgentParent
        End Get
        Set(ByVal value As ClsColumn)
            M_ResourceAgentParent = value
        End Set
    End Property


    Private M_MW_ResourceType As New ClsColumn
    Public Property MW_ResourceType() As ClsColumn
        Get
            Return M_MW_ResourceType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ResourceType = value
        End Set
    End Property


    Private M_MW_ConfirmNeeded As New ClsColumn
    Public Property MW_ConfirmNeeded() As ClsColumn
        Get
            Return M_MW_ConfirmNeeded
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ConfirmNeeded = value
        End Set
    End Property


    Private M_MW_ResourceModeling As New ClsColumn
    Public Property MW_ResourceModeling() As ClsColumn
        Get
            Return M_MW_ResourceModeling
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ResourceModeling = value
        End Set
    End Property


    Private M_Visible As New ClsColumn
    Public Property Visible() As ClsColumn
        Get
            Return M_Visible
        End Get
        Set(ByVal value As ClsColumn)
            M_Visible = value
        End Set
    End Property

    ''' <summary>
    ''' Field initialisers run before this body, so every ClsColumn exists when its With block
    ''' configures it.
    ''' </summary>
    Sub New()

        ' Visible is written False here, but SetSetting later sets it True, so ID ends up visible
        ' while ShowInGrid keeps it out of the grid.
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
            ' Description is the only column in this class that sets ShowInGrid explicitly, and
            ' the only one whose ColFrsName differs from its ColEngName.
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Comment
            .ColEngName = "Comment"
            .ColFrsName = "Comment"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With SortOrder
            .ColEngName = "SortOrder"
            .ColFrsName = "SortOrder"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With IconUrl
            .ColEngName = "IconUrl"
            .ColFrsName = "IconUrl"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With ResourceAgentParent
            .ColEngName = "ResourceAgentParent"
            .ColFrsName = "ResourceAgentParent"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MW_ResourceType
            .ColEngName = "MW_ResourceType"
            .ColFrsName = "MW_ResourceType"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MW_ConfirmNeeded
            .ColEngName = "MW_ConfirmNeeded"
            .ColFrsName = "MW_ConfirmNeeded"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MW_ResourceModeling
            .ColEngName = "MW_ResourceModeling"
            .ColFrsName = "MW_ResourceModeling"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' This With targets the Visible column property of this class, a ClsColumn rather than a
        ' flag; the inner .Visible sets that column's own visibility.
        With Visible
            .ColEngName = "Visible"
            .ColFrsName = "Visible"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Must stay after the With blocks; if it ran earlier, the ID block would reset ID.Visible
        ' to False.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Applies final per-column overrides; only ID is touched.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class
