''' <summary>
''' Pairs a value holder for rows of dbo.BI_Region with a column-metadata class for the same table.
''' BI_RegionEntity stores one typed value per column. BI_Region, through BaseDataInfo, holds a
''' ClsColumn per column and configures its label, visibility, grid flag, type tag and foreign-key
''' flag in the constructor. The two classes use the same property names. BI_Region finishes
''' construction with SetSetting, which overrides the ID settings made just before it.
''' </summary>
Public Class BI_RegionEntity
    Private M_TbName As String = "dbo.BI_Region"
    ''' <summary>
    ''' Defaults to the schema-qualified table name; the setter accepts any string without checks.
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
    ''' ID is Integer here. Like the other Integer fields it starts at 0 on a new instance, so 0
    ''' also stands for not assigned.
    ''' </summary>
    Private M_ID As Integer
    Public Property ID() As Integer
        Get
            Return M_ID
        End Get
        Set(ByVal value As Integer)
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
    ''' <summary>
    ''' Stores the numeric value of the column that BI_Region flags as a foreign key.
    ''' </summary>
    Private M_BI_City As Integer
    Public Property BI_City() As Integer
        Get
            Return M_BI_City
        End Get
        Set(ByVal value As Integer)
            M_BI_City = value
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
Public Class BI_Region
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
    Private M_EntityCode As New ClsColumn
    Property EntityCode() As ClsColumn
        Get
            Return M_EntityCode
        End Get
        Set(ByVal value As ClsColumn)
            M_EntityCode = value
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
    ''' Description and EntityCode are the only columns set to show in the grid. Unlike
    ''' BI_RefSliceTimeSetting and BI_RefStartDate, the four audit columns here get their own labels
    ''' instead of repeating the column name.
    ''' </summary>
    Public Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' Overwritten by SetSetting at the end of New, so ID finishes Visible True and out of
            ' the grid.
            .Visible = False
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
        With EntityCode
            .ColEngName = "EntityCode"
            .ColFrsName = "کد"
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With BI_City
            .ColEngName = "BI_City"
            .ColFrsName = "BI_City"
            ' BI_City is a hidden foreign key here, whereas BI_RefSliceTimeSetting shows its
            ' BI_City column in the grid; its label simply repeats the column name.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Keep this last: calling it earlier would let the .Visible = False in the With ID block
        ' take effect again.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Private and called only from New; it sets the final state of the ID column.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub
End Class
