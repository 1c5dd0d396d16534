''' <summary>
''' Pairs a plain value record for a member-region row with a column-metadata description of the
''' same row. MemberCoreRegionEntity holds the values in typed fields, with TbName defaulting to the
''' schema-qualified name dbo.MemberCoreRegion. MemberCoreRegion inherits BaseDataInfo, builds one
''' ClsColumn per field in Sub New, and then calls SetSetting to adjust the ID column. Both classes
''' expose the same eight row fields under the same names, so each entity property has a column of
''' that name.
''' </summary>
Public Class MemberCoreRegionEntity
    ''' <summary>
    ''' This is an instance field, not Shared, so each entity carries its own table name, and
    ''' changing TbName on one instance leaves other instances untouched.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreRegion"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    ''' <summary>
    ''' ID, MemberCore and MemberCoreLicense are Decimal, while BI_EsRegion and the user fields are
    ''' Integer. Any of them left unset reads as 0, so a 0 here cannot be told apart from a value
    ''' that was never assigned.
    ''' </summary>
    Private M_ID As Decimal
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property
    Private M_MemberCore As Decimal
    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As Decimal)
            M_MemberCore = value
        End Set
    End Property
    Private M_MemberCoreLicense As Decimal
    Public Property MemberCoreLicense() As Decimal
        Get
            Return M_MemberCoreLicense
        End Get
        Set(ByVal value As Decimal)
            M_MemberCoreLicense = value
        End Set
    End Property
    Private M_BI_EsRegion As Integer
    Public Property BI_EsRegion() As Integer
        Get
            Return M_BI_EsRegion
        End Get
        Set(ByVal value As Integer)
            M_BI_EsRegion = value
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
    ''' <summary>
    ''' Dates are plain strings with no parsing or checking in this class, so whatever text the
    ''' caller assigns is stored as is. When unset they are Nothing.
    ''' </summary>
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

''' <summary>
''' This is the column-metadata counterpart of MemberCoreRegionEntity. Unlike the other metadata
''' classes, its ColFrsName captions repeat the English names instead of giving Persian text.
''' </summary>
Public Class MemberCoreRegion : Inherits BaseDataInfo
    Private M_ID As New ClsColumn
    Private M_MemberCore As New ClsColumn
    Private M_MemberCoreLicense As New ClsColumn
    Private M_BI_EsRegion As New ClsColumn
    Private M_Modifier As New ClsColumn
    Private M_ModifiedDate As New ClsColumn
    Private M_Creator As New ClsColumn
    Private M_CreatedDate As New ClsColumn
    ''' <summary>
    ''' The getter returns the same instance that New configured. Assigning a new ClsColumn here
    ''' replaces the column and the settings made in New.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    Public Property MemberCore() As ClsColumn
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCore = value
        End Set
    End Property
    Public Property MemberCoreLicense() As ClsColumn
        Get
            Return M_MemberCoreLicense
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCoreLicense = value
        End Set
    End Property
    Public Property BI_EsRegion() As ClsColumn
        Get
            Return M_BI_EsRegion
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_EsRegion = value
        End Set
    End Property
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property
    ''' <summary>
    ''' The three key columns are hidden and flagged as foreign keys, while the four audit columns
    ''' are visible and not foreign keys. No block here sets ShowInGrid, so that flag stays at
    ''' ClsColumn's default for every column except ID.
    ''' </summary>
    Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "MemberCore"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MemberCoreLicense
            .ColEngName = "MemberCoreLicense"
            .ColFrsName = "MemberCoreLicense"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With BI_EsRegion
            .ColEngName = "BI_EsRegion"
            .ColFrsName = "BI_EsRegion"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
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
        ' This call must follow the With ID block. It flips ID.Visible from False back to True and
        ' sets ShowInGrid to False, which the block above never sets.
        Call SetSetting()
    End Sub
    ''' <summary>
    ''' After New, ID ends up Visible = True and ShowInGrid = False. The remaining ID settings come
    ''' from the With block.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

End Class
