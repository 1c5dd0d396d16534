''' <summary>
''' Describes the columns of a table that links resources, users and roles. ResourceAccessAgent
''' derives from BaseDataInfo and keeps one ClsColumn per field, created when the field is
''' initialised. Its constructor names and types each column. It marks the four link columns as
''' hidden foreign keys and the four audit columns as visible plain values, then calls SetSetting to
''' override ID.
''' </summary>
Public Class ResourceAccessAgent
    Inherits BaseDataInfo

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
    ''' ResourceAgent and RoleAgent share their names with the ResourceAgent and RoleAgent classes,
    ''' but here each is a single ClsColumn, not an instance of those classes.
    ''' </summary>
    Private M_ResourceAgent As New ClsColumn
    Public Property ResourceAgent() As ClsColumn
        Get
            Return M_ResourceAgent
        End Get
        Set(ByVal value As ClsColumn)
            M_ResourceAgent = value
        End Set
    End Property


    Private M_UserAgent As New ClsColumn
    Public Property UserAgent() As ClsColumn
        Get
            Return M_UserAgent
        End Get
        Set(ByVal value As ClsColumn)
            M_UserAgent = value
        End Set
    End Property


    Private M_RoleAgent As New ClsColumn
    Public Property RoleAgent() As ClsColumn
        Get
            Return M_RoleAgent
        End Get
        Set(ByVal value As ClsColumn)
            M_RoleAgent = value
        End Set
    End Property


    Private M_MW_SecurAccess As New ClsColumn
    Public Property MW_SecurAccess() As ClsColumn
        Get
            Return M_MW_SecurAccess
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_SecurAccess = value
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

    Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' The four link columns, ResourceAgent, UserAgent, RoleAgent and MW_SecurAccess, are all
        ' IsForignKey True and Visible False, and none of them sets ShowInGrid.
        With Me.ResourceAgent
            .ColEngName = "ResourceAgent"
            .ColFrsName = "شناسه ماژول"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With Me.UserAgent
            .ColEngName = "UserAgent"
            .ColFrsName = "شناسه کاربر"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With Me.RoleAgent
            .ColEngName = "RoleAgent"
            .ColFrsName = "شناسه نقش کاربری"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' MW_SecurAccess reuses its ColEngName as its ColFrsName, while the three link columns
        ' above carry separate ColFrsName labels.
        With Me.MW_SecurAccess
            .ColEngName = "MW_SecurAccess"
            .ColFrsName = "MW_SecurAccess"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' The audit columns Modifier, ModifiedDate, Creator and CreatedDate are visible but are
        ' not foreign keys; the dates are typed as strings and the user fields as numbers.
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
        ' Must follow the With blocks so its ID.Visible = True is not reset to False by the ID
        ' block.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Leaves every column except ID as the constructor set it.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class
