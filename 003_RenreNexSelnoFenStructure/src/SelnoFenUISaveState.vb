''' <summary>
''' Records one saved UI setting in two forms. SelnoFenUISaveStateEntity holds a row's values in
''' typed fields. SelnoFenUISaveState builds one ClsColumn per field, and its constructor writes
''' each column's name, label, visibility, DefineType and foreign-key flag. The constructor then
''' calls SetSetting last, which rewrites the ID column's visibility, so the ID settings written
''' first are not the final ones. Neither class copies values into the other.
''' </summary>
Public Class SelnoFenUISaveStateEntity
    ''' <summary>
    ''' Each new instance starts with this dbo-qualified table name. The setter replaces it per
    ''' instance without any check.
    ''' </summary>
    Private M_TbName As String = "dbo.SelnoFenUISaveState"
    Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(value As String)
            M_TbName = value
        End Set
    End Property
    ''' <summary>
    ''' ID is Decimal here, while the other entities in this document use Integer IDs. Its metadata
    ''' column is still typed "numeric", and it starts at 0 until set.
    ''' </summary>
    Private M_ID As Decimal
    Private M_UIName As String
    ''' <summary>
    ''' UIID is text rather than a number, so both UIName and UIID are matched as strings. Their
    ''' metadata columns are typed "string".
    ''' </summary>
    Private M_UIID As String
    ''' <summary>
    ''' The object type and object property codes are Integers that start at 0. Their metadata
    ''' columns are visible and not flagged as foreign keys, unlike the MW_ columns in the calendar
    ''' event metadata.
    ''' </summary>
    Private M_MW_UIObjectType As Integer
    Private M_MW_UIObjectProperty As Integer
    ''' <summary>
    ''' Whatever value is saved goes into this single string, and no parsing or type check happens
    ''' here.
    ''' </summary>
    Private M_ValueSetting As String
    ''' <summary>
    ''' Creator is an Integer, while CreatedDate is a string. Their metadata columns are typed
    ''' "numeric" and "string" to match.
    ''' </summary>
    Private M_Creator As Integer
    Private M_CreatedDate As String
    Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(value As Decimal)
            M_ID = value
        End Set
    End Property
    Property UIName() As String
        Get
            Return M_UIName
        End Get
        Set(value As String)
            M_UIName = value
        End Set
    End Property
    Property UIID() As String
        Get
            Return M_UIID
        End Get
        Set(value As String)
            M_UIID = value
        End Set
    End Property
    Property MW_UIObjectType() As Integer
        Get
            Return M_MW_UIObjectType
        End Get
        Set(value As Integer)
            M_MW_UIObjectType = value
        End Set
    End Property
    Property MW_UIObjectProperty() As Integer
        Get
            Return M_MW_UIObjectProperty
        End Get
        Set(value As Integer)
            M_MW_UIObjectProperty = value
        End Set
    End Property
    Property ValueSetting() As String
        Get
            Return M_ValueSetting
        End Get
        Set(value As String)
            M_ValueSetting = value
        End Set
    End Property
    Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(value As Integer)
            M_Creator = value
        End Set
    End Property
    Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(value As String)
            M_CreatedDate = value
        End Set
    End Property
End Class
''' <summary>
''' Column metadata for the eight columns of SelnoFenUISaveStateEntity. Names and types here
''' must stay aligned with that entity.
''' </summary>
Public Class SelnoFenUISaveState
    Inherits BaseDataInfo

    Private m_ID As New ClsColumn
    Private m_UIName As New ClsColumn
    Private m_UIID As New ClsColumn
    Private m_MW_UIObjectType As New ClsColumn
    Private m_MW_UIObjectProperty As New ClsColumn
    Private m_ValueSetting As New ClsColumn
    Private m_Creator As New ClsColumn
    Private m_CreatedDate As New ClsColumn

    Public Property ID As ClsColumn
        Get
            Return m_ID
        End Get
        Set(ByVal value As ClsColumn)
            m_ID = value
        End Set
    End Property

    Public Property UIName As ClsColumn
        Get
            Return m_UIName
        End Get
        Set(ByVal value As ClsColumn)
            m_UIName = value
        End Set
    End Property

    Public Property UIID As ClsColumn
        Get
            Return m_UIID
        End Get
        Set(ByVal value As ClsColumn)
            m_UIID = value
        End Set
    End Property

    Public Property MW_UIObjectType As ClsColumn
        Get
            Return m_MW_UIObjectType
        End Get
        Set(ByVal value As ClsColumn)
            m_MW_UIObjectType = value
        End Set
    End Property

    Public Property MW_UIObjectProperty As ClsColumn
        Get
            Return m_MW_UIObjectProperty
        End Get
        Set(ByVal value As ClsColumn)
            m_MW_UIObjectProperty = value
        End Set
    End Property

    Public Property ValueSetting As ClsColumn
        Get
            Return m_ValueSetting
        End Get
        Set(ByVal value As ClsColumn)
            m_ValueSetting = value
        End Set
    End Property

    Public Property Creator As ClsColumn
        Get
            Return m_Creator
        End Get
        Set(ByVal value As ClsColumn)
            m_Creator = value
        End Set
    End Property

    Public Property CreatedDate As ClsColumn
        Get
            Return m_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            m_CreatedDate = value
        End Set
    End Property


    Public Sub New()

        ' ID is marked hidden here, but SetSetting later leaves it Visible True and ShowInGrid
        ' False.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With UIName
            .ColEngName = "UIName"
            .ColFrsName = "UIName"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With UIID
            .ColEngName = "UIID"
            .ColFrsName = "UIID"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Neither code column in this class is a foreign key, and every column except ID is
        ' visible from the start.
        With MW_UIObjectType
            .ColEngName = "MW_UIObjectType"
            .ColFrsName = "MW_UIObjectType"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With MW_UIObjectProperty
            .ColEngName = "MW_UIObjectProperty"
            .ColFrsName = "MW_UIObjectProperty"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' ValueSetting is typed "string", so any saved value appears as text in the metadata.
        With ValueSetting
            .ColEngName = "ValueSetting"
            .ColFrsName = "ValueSetting"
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

        ' Every label in this class repeats the English column name; none is translated.
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "CreatedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        ' SetSetting has to stay the final call; moving it up would let the ID block reset Visible
        ' to False.
        SetSetting()
    End Sub

    ''' <summary>
    ''' SetSetting is called only from the constructor and changes only ID. No column here sets
    ''' ShowInGrid apart from ID.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True

    End Sub
End Class
