''' <summary>
''' Pairs two classes for the same four fields: ID, Description, EntityCode and MW_ShoppingType. The
''' entity class holds one row's values as plain typed properties, together with a settable table
''' name. The BaseDataInfo subclass describes the same fields as ClsColumn metadata. The types line
''' up: the entity uses Integer or Short where the metadata says "numeric", and String where it says
''' "string". The metadata constructor configures each column and then calls SetSetting, which
''' leaves ID visible but out of the grid.
''' </summary>
Public Class BI_ShoppingGroupOffTypeEntity
    ''' <summary>
    ''' Default table name for this entity. It is a settable property, so a caller can change it per
    ''' instance.
    ''' </summary>
    Private M_TbName As String = "dbo.BI_ShoppingGroupOffType"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal Value As String)
            M_TbName = Value
        End Set
    End Property
    ''' <summary>
    ''' An unassigned Integer reads 0, so an entity whose ID was never set looks like one with ID 0.
    ''' </summary>
    Private M_ID As Integer
    Public Property ID() As Integer
        Get
            Return M_ID
        End Get
        Set(ByVal Value As Integer)
            M_ID = Value
        End Set
    End Property
    Private M_Description As String
    Public Property Description() As String
        Get
            Return M_Description
        End Get
        Set(ByVal Value As String)
            M_Description = Value
        End Set
    End Property
    Private M_EntityCode As String
    Public Property EntityCode() As String
        Get
            Return M_EntityCode
        End Get
        Set(ByVal Value As String)
            M_EntityCode = Value
        End Set
    End Property
    ''' <summary>
    ''' Short holds -32768 to 32767. Converting a wider value such as 40000 throws an
    ''' OverflowException, because VB checks integer conversions by default. An unset value reads 0.
    ''' </summary>
    Private M_MW_ShoppingType As Short
    Public Property MW_ShoppingType() As Short
        Get
            Return M_MW_ShoppingType
        End Get
        Set(ByVal Value As Short)
            M_MW_ShoppingType = Value
        End Set
    End Property
End Class

Public Class BI_ShoppingGroupOffType
    Inherits BaseDataInfo

#Region "properties"

#Region "ID"

    ''' <summary>
    ''' Created along with the object, so the With ID block in New configures a live ClsColumn.
    ''' Assigning a new ClsColumn through the setter drops the settings made in New.
    ''' </summary>
    Private M_ID As New ClsColumn
    Public Overloads Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal Value As ClsColumn)
            M_ID = Value
        End Set
    End Property

#End Region

    Private M_Description As New ClsColumn
    Public Property Description() As ClsColumn
        Get
            Return M_Description
        End Get
        Set(ByVal Value As ClsColumn)
            M_Description = Value
        End Set
    End Property

    Private M_EntityCode As New ClsColumn
    Public Property EntityCode() As ClsColumn
        Get
            Return M_EntityCode
        End Get
        Set(ByVal Value As ClsColumn)
            M_EntityCode = Value
        End Set
    End Property

    Private M_MW_ShoppingType As New ClsColumn
    Public Property MW_ShoppingType() As ClsColumn
        Get
            Return M_MW_ShoppingType
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_ShoppingType = Value
        End Set
    End Property


#End Region
    Public Sub New()

        ' init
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
        With EntityCode
            .ColEngName = "EntityCode"
            .ColFrsName = "کد"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' MW_ShoppingType is the only column in this class flagged IsForignKey True. Its numeric
        ' type matches the Short field of the same name in the entity.
        With MW_ShoppingType
            .ColEngName = "MW_ShoppingType"
            .ColFrsName = "نوع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' SetSetting runs last, so its writes to ID override the With ID block. The end state is
        ' Visible True and ShowInGrid False.
        Call SetSetting()
    End Sub

    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class
