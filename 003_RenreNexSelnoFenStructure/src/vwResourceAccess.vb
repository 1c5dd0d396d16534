''' <summary>
''' Describes the columns of a resource-access view as a set of column-metadata objects. Each of the
''' twelve ClsColumn fields is created when the object is, exposed through a read/write property,
''' and filled in by the constructor with an English name, a second display name, a "numeric" or
''' "string" type tag, a Visible flag and an IsForignKey flag. After all columns are set up, the
''' constructor calls SetSetting, which adjusts the ID column's grid display last. The getters
''' return the stored instance itself, so anything a caller changes through them changes this
''' object's column.
''' </summary>
Public Class VwResourceAccess

    Inherits BaseDataInfo

    ''' <summary>
    ''' Every field starts as a new ClsColumn, so a getter returns an object even before any setter
    ''' runs, unless a caller later assigns Nothing.
    ''' </summary>
    Private M_ID As New ClsColumn

    Private M_Description As New ClsColumn

    Private M_Comment As New ClsColumn

    Private M_SortOrder As New ClsColumn

    Private M_IconUrl As New ClsColumn

    Private M_ResourceAgentParent As New ClsColumn

    Private M_MW_ResourceType As New ClsColumn

    Private M_MW_ConfirmNeeded As New ClsColumn

    Private M_MW_ResourceModeling As New ClsColumn

    Private M_UserAgent As New ClsColumn

    Private M_RoleAgent As New ClsColumn

    Private M_SecurAccess As New ClsColumn

    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal Value As ClsColumn)
            M_ID = Value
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

    Public Property Comment() As ClsColumn
        Get
            Return M_Comment
        End Get
        Set(ByVal value As ClsColumn)
            M_Comment = value
        End Set
    End Property

    Public Property SortOrder() As ClsColumn
        Get
            Return M_SortOrder
        End Get
        Set(ByVal value As ClsColumn)
            M_SortOrder = value
        End Set
    End Property

    Public Property IconUrl() As ClsColumn
        Get
            Return M_IconUrl
        End Get
        Set(ByVal value As ClsColumn)
            M_IconUrl = value
        End Set
    End Property

    Public Property ResourceAgentParent() As ClsColumn
        Get
            Return M_ResourceAgentParent
        End Get
        Set(ByVal value As ClsColumn)
            M_ResourceAgentParent = value
        End Set
    End Property

    Public Property MW_ResourceType() As ClsColumn
        Get
            Return M_MW_ResourceType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ResourceType = value
        End Set
    End Property

    Public Property MW_ConfirmNeeded() As ClsColumn
        Get
            Return M_MW_ConfirmNeeded
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ConfirmNeeded = value
        End Set
    End Property

    Public Property MW_ResourceModeling() As ClsColumn
        Get
            Return M_MW_ResourceModeling
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ResourceModeling = value
        End Set
    End Property

    Public Property UserAgent() As ClsColumn
        Get
            Return M_UserAgent
        End Get
        Set(ByVal value As ClsColumn)
            M_UserAgent = value
        End Set
    End Property

    Public Property RoleAgent() As ClsColumn
        Get
            Return M_RoleAgent
        End Get
        Set(ByVal value As ClsColumn)
            M_RoleAgent = value
        End Set
    End Property

    Public Property SecurAccess() As ClsColumn
        Get
            Return M_SecurAccess
        End Get
        Set(ByVal value As ClsColumn)
            M_SecurAccess = value
        End Set
    End Property

    ''' <summary>
    ''' Each With block configures a column through its property getter, which hands back the
    ''' field's instance, so the changes land directly in the fields.
    ''' </summary>
    Public Sub New()

        With ID
            .ColEngName = "ID"
            ' The second display name repeats the English name for every column except
            ' Description.
            .ColFrsName = "ID"
            .Visible = True
            .DefineType = "numeric"
            ' Every block in this constructor sets IsForignKey to False, so no column of this
            ' class is flagged as a foreign key.
            .IsForignKey = False
        End With

        With Description
            .ColEngName = "Description"
            ' Description is the only column given a distinct second display name and the only one
            ' whose ShowInGrid is set True here; the others keep whatever ClsColumn defaults to,
            ' except ID, which SetSetting changes.
            .ColFrsName = "عنوان"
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

        ' The Me qualifier refers to the same property as the unqualified form used in the other
        ' blocks.
        With Me.MW_ResourceType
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

        With Me.UserAgent
            .ColEngName = "UserAgent"
            .ColFrsName = "UserAgent"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Me.RoleAgent
            .ColEngName = "RoleAgent"
            .ColFrsName = "RoleAgent"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With SecurAccess
            .ColEngName = "SecurAccess"
            .ColFrsName = "SecurAccess"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' SetSetting runs after every With block, so any flag it sets overrides the value from the
        ' blocks above.
        SetSetting()

    End Sub

    ''' <summary>
    ''' Holds the per-column overrides applied after the basic column setup, currently only for ID.
    ''' </summary>
    Private Sub SetSetting()

        ' ID is kept out of the grid while still marked Visible, so the two flags are set
        ' independently; the Visible line repeats the value the constructor already gave it.
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

End Class
