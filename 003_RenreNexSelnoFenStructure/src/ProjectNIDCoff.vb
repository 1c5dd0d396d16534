' Pairs a plain value holder for rows of the table named by TbName with a column-description class
' whose ClsColumn objects carry display and type settings for the same three fields. The
' constructor fills each column's names, visibility and type, then calls SetSetting, whose values
' win because they run last.
Imports RenreNex.ClsColumn
Public Class ProjectNIDCoffEntity
    ''' <summary>
    ''' Defaults to the schema-qualified table name; the setter lets callers point this entity at
    ''' another table.
    ''' </summary>
    Private M_TbName As String = "dbo.ProjectNIDCoff"

    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property

    ''' <summary>
    ''' Int16, so IDs are limited to -32768 through 32767.
    ''' </summary>
    Private M_ID As Int16
    Public Property ID() As Int16
        Get
            Return M_ID
        End Get
        Set(ByVal value As Int16)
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
Public Class ProjectNIDCoff
    Inherits BaseDataInfo

    ''' <summary>
    ''' Each column object is created when the fields initialize, so the constructor's With blocks
    ''' never reach Nothing.
    ''' </summary>
    Private M_ID As New ClsColumn
    Private M_Description As New ClsColumn
    Private M_EntityCode As New ClsColumn

    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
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

    Public Property EntityCode() As ClsColumn
        Get
            Return M_EntityCode
        End Get
        Set(ByVal value As ClsColumn)
            M_EntityCode = value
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
        With Description
            ' The English column name is CoffCount, not Description; code that matches on
            ' ColEngName must use this value.
            .ColEngName = "CoffCount"
            .ColFrsName = "تعداد"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With EntityCode
            ' EntityCode is likewise exposed under the English name CoffValue.
            .ColEngName = "CoffValue"
            .ColFrsName = "ضریب"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Runs after the With blocks, so ID ends with Visible True despite the False set above.
        SetSetting()

    End Sub


    Private Sub SetSetting()
        ' Keeps ID out of the grid while it stays Visible.
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

End Class
