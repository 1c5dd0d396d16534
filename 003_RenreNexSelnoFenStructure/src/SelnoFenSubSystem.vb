''' <summary>
''' Row for the subsystem table. MW_ModelType is an Integer code, while BussinessObject and
''' FunctionName are strings. Unset values stay 0 and Nothing.
''' </summary>
Public Class SelnoFenSubSystemEntity
    ''' <summary>
    ''' Each new instance starts with this schema-qualified table name. The setter lets a single
    ''' instance point at a different table without changing the default for other instances.
    ''' </summary>
    Private M_TbName As String = "dbo.SelnoFenSubSystem"
    Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(value As String)
            M_TbName = value
        End Set
    End Property
    ''' <summary>
    ''' These backing fields are never initialized explicitly. The Integer fields therefore start at
    ''' 0 and the String fields at Nothing, and they stay that way until a property is set.
    ''' </summary>
    Private M_ID As Integer
    Private M_Description As String
    Private M_MW_ModelType As Integer
    Private M_BussinessObject As String
    Private M_FunctionName As String
    Property ID() As Integer
        Get
            Return M_ID
        End Get
        Set(value As Integer)
            M_ID = value
        End Set
    End Property
    ''' <summary>
    ''' The brackets make Description an escaped identifier. Callers still use it as plain
    ''' Description, and the name matches the ColEngName "Description" in the metadata class.
    ''' </summary>
    Property [Description]() As String
        Get
            Return M_Description
        End Get
        Set(value As String)
            M_Description = value
        End Set
    End Property
    Property MW_ModelType() As Integer
        Get
            Return M_MW_ModelType
        End Get
        Set(value As Integer)
            M_MW_ModelType = value
        End Set
    End Property
    Property BussinessObject() As String
        Get
            Return M_BussinessObject
        End Get
        Set(value As String)
            M_BussinessObject = value
        End Set
    End Property
    Property FunctionName() As String
        Get
            Return M_FunctionName
        End Get
        Set(value As String)
            M_FunctionName = value
        End Set
    End Property
End Class

''' <summary>
''' Column metadata that mirrors SelnoFenSubSystemEntity. Keep the spellings identical, since
''' ColEngName repeats each property name.
''' </summary>
Public Class SelnoFenSubSystem
    Inherits BaseDataInfo

    ''' <summary>
    ''' Each column object is created as the field is initialized, before the constructor body runs.
    ''' That is why the With blocks below can configure them directly. If a setter later replaces
    ''' one of these objects, the configuration done here is lost unless the new object is set up
    ''' the same way.
    ''' </summary>
    Private m_ID As New ClsColumn
    Private m_Description As New ClsColumn
    Private m_MW_ModelType As New ClsColumn
    Private m_BussinessObject As New ClsColumn
    Private m_FunctionName As New ClsColumn

    Public Property ID As ClsColumn
        Get
            Return m_ID
        End Get
        Set(ByVal value As ClsColumn)
            m_ID = value
        End Set
    End Property

    Public Property [Description] As ClsColumn
        Get
            Return m_Description
        End Get
        Set(ByVal value As ClsColumn)
            m_Description = value
        End Set
    End Property

    Public Property MW_ModelType As ClsColumn
        Get
            Return m_MW_ModelType
        End Get
        Set(ByVal value As ClsColumn)
            m_MW_ModelType = value
        End Set
    End Property

    Public Property BussinessObject As ClsColumn
        Get
            Return m_BussinessObject
        End Get
        Set(ByVal value As ClsColumn)
            m_BussinessObject = value
        End Set
    End Property

    Public Property FunctionName As ClsColumn
        Get
            Return m_FunctionName
        End Get
        Set(ByVal value As ClsColumn)
            m_FunctionName = value
        End Set
    End Property


    ''' <summary>
    ''' The constructor sets the names, type and flags for each column. ColFrsName is a display
    ''' label; only Description gets a non-Latin label, and the other columns repeat their English
    ''' name.
    ''' </summary>
    Public Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            ' Only two DefineType values appear in this class: "numeric" for the Integer-backed
            ' columns and "string" for the String-backed ones. This matches the property types in
            ' SelnoFenSubSystemEntity.
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            ' Description is the only column given ShowInGrid = True here. ID gets ShowInGrid =
            ' False in SetSetting, and the remaining columns keep whatever default ClsColumn
            ' provides.
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' MW_ModelType is numeric and visible. Unlike the MW_ column of the calendar event
        ' table, it is not flagged as a foreign key.
        With MW_ModelType
            .ColEngName = "MW_ModelType"
            .ColFrsName = "MW_ModelType"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With BussinessObject
            .ColEngName = "BussinessObject"
            .ColFrsName = "BussinessObject"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With FunctionName
            .ColEngName = "FunctionName"
            .ColFrsName = "FunctionName"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        ' Runs after the column blocks, so its Visible = True for ID replaces the False set
        ' above.
        SetSetting()
    End Sub

    ''' <summary>
    ''' The final state of ID comes from this method: ShowInGrid = False and Visible = True. For
    ''' example, ID's Visible goes from False in the constructor to True here.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True

    End Sub
End Class
