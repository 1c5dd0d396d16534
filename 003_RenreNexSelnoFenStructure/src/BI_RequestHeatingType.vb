''' <summary>
''' Holds rows of dbo.BI_RequestHeatingType in BI_RequestHeatingTypeEntity, and describes three of
''' its columns as ClsColumn metadata in BI_RequestHeatingType. The metadata constructor configures
''' ID, MW_RequestHeating and Description, then calls SetSetting, which overrides the ID visibility
''' set just before.
''' </summary>
Public Class BI_RequestHeatingTypeEntity
    Private M_TbName As String = "dbo.BI_RequestHeatingType"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    Private M_ID As Integer
    Public Property ID() As Integer
        Get
            Return M_ID
        End Get
        Set(ByVal value As Integer)
            M_ID = value
        End Set
    End Property
    ''' <summary>
    ''' Integer value of the column that BI_RequestHeatingType flags as a foreign key; it starts at
    ''' 0 on a new instance.
    ''' </summary>
    Private M_MW_RequestHeating As Integer
    Public Property MW_RequestHeating() As Integer
        Get
            Return M_MW_RequestHeating
        End Get
        Set(ByVal value As Integer)
            M_MW_RequestHeating = value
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
    ''' EntityCode has a value here but no ClsColumn in BI_RequestHeatingType, so the two classes do
    ''' not line up one to one by property name.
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

End Class
Public Class BI_RequestHeatingType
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
    Private M_MW_RequestHeating As New ClsColumn
    Property MW_RequestHeating() As ClsColumn
        Get
            Return M_MW_RequestHeating
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_RequestHeating = value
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
    ''' MW_RequestHeating is the one foreign key, and it and Description are the columns set to show
    ''' in the grid.
    ''' </summary>
    Public Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With MW_RequestHeating
            .ColEngName = "MW_RequestHeating"
            .ColFrsName = "نوع"
            .Visible = True
            .ShowInGrid = True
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

        ' Runs last, so ID ends Visible True with ShowInGrid False despite the False set above.
        SetSetting()
    End Sub
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub
End Class
