' Describes the gas module package table in two forms. GasModulePackageEntity holds one row's
' values in ordinary .NET types, together with the table name "dbo.GasModulePackage".
' GasModulePackage holds column metadata as ClsColumn objects, configured in its constructor, with
' SetSetting applied last to the ID column. The two classes use the same eight property names, so
' each metadata column has a value property of the same name in the entity.
Imports System.Data.SqlClient
Public Class GasModulePackageEntity
    ''' <summary>
    ''' TbName defaults to a schema-qualified SQL Server table name. The setter accepts any string,
    ''' with no check on its content.
    ''' </summary>
    Private M_TbName As String = "dbo.GasModulePackage"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    ''' <summary>
    ''' No constructor assigns these fields. A new entity therefore reports 0 for its Decimal and
    ''' Short properties and Nothing for its String properties until they are set.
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
    Private M_GasModule As Decimal
    Public Property GasModule() As Decimal
        Get
            Return M_GasModule
        End Get
        Set(ByVal value As Decimal)
            M_GasModule = value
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
    Private M_MemberCoreFullName As String
    Public Property MemberCoreFullName() As String
        Get
            Return M_MemberCoreFullName
        End Get
        Set(ByVal value As String)
            M_MemberCoreFullName = value
        End Set
    End Property
    ''' <summary>
    ''' PackageDateTime is held as text rather than DateTime, so nothing parses or validates a date
    ''' when it is assigned.
    ''' </summary>
    Private M_PackageDateTime As String
    Public Property PackageDateTime() As String
        Get
            Return M_PackageDateTime
        End Get
        Set(ByVal value As String)
            M_PackageDateTime = value
        End Set
    End Property
    Private M_PackageNo As Decimal
    Public Property PackageNo() As Decimal
        Get
            Return M_PackageNo
        End Get
        Set(ByVal value As Decimal)
            M_PackageNo = value
        End Set
    End Property
    Private M_UserPackageFullName As String
    Public Property UserPackageFullName() As String
        Get
            Return M_UserPackageFullName
        End Get
        Set(ByVal value As String)
            M_UserPackageFullName = value
        End Set
    End Property
    ''' <summary>
    ''' A Short only holds -32768 through 32767. Converting a wider value outside that range into
    ''' it, for example CShort(40000), raises an OverflowException.
    ''' </summary>
    Private M_MW_Validation As Short
    Public Property MW_Validation() As Short
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal value As Short)
            M_MW_Validation = value
        End Set
    End Property
End Class
Public Class GasModulePackage
    Inherits BaseDataInfo

#Region "Property"

    ''' <summary>
    ''' Every column object exists from declaration onward, so the constructor's With blocks can set
    ''' properties on it without creating it first.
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
    Private M_GasModule As New ClsColumn
    Public Property GasModule() As ClsColumn
        Get
            Return M_GasModule
        End Get
        Set(ByVal value As ClsColumn)
            M_GasModule = value
        End Set
    End Property
    Private M_MemberCore As New ClsColumn
    Public Property MemberCore() As ClsColumn
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCore = value
        End Set
    End Property
    Private M_MemberCoreFullName As New ClsColumn
    Public Property MemberCoreFullName() As ClsColumn
        Get
            Return M_MemberCoreFullName
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCoreFullName = value
        End Set
    End Property
    Private M_PackageDateTime As New ClsColumn
    Public Property PackageDateTime() As ClsColumn
        Get
            Return M_PackageDateTime
        End Get
        Set(ByVal value As ClsColumn)
            M_PackageDateTime = value
        End Set
    End Property
    Private M_PackageNo As New ClsColumn
    Public Property PackageNo() As ClsColumn
        Get
            Return M_PackageNo
        End Get
        Set(ByVal value As ClsColumn)
            M_PackageNo = value
        End Set
    End Property
    Private M_UserPackageFullName As New ClsColumn
    Public Property UserPackageFullName() As ClsColumn
        Get
            Return M_UserPackageFullName
        End Get
        Set(ByVal value As ClsColumn)
            M_UserPackageFullName = value
        End Set
    End Property
    Private M_MW_Validation As New ClsColumn
    Public Property MW_Validation() As ClsColumn
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_Validation = value
        End Set
    End Property

#End Region

#Region "Constructors"

    ''' <summary>
    ''' None of the With blocks in this constructor assigns ShowInGrid. ID receives it later from
    ''' SetSetting, and every other column keeps the value a new ClsColumn starts with.
    ''' </summary>
    Public Sub New()
        ''----BaseInfo------
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' GasModule and MemberCore are hidden numeric foreign keys. MemberCoreFullName, next to
        ' them, is a visible string column and is not flagged as a key.
        With GasModule
            .ColEngName = "GasModule"
            .ColFrsName = "GasModule"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "MemberCore"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MemberCoreFullName
            .ColEngName = "MemberCoreFullName"
            .ColFrsName = "MemberCoreFullName"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With PackageDateTime
            .ColEngName = "PackageDateTime"
            .ColFrsName = "PackageDateTime"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With PackageNo
            .ColEngName = "PackageNo"
            .ColFrsName = "PackageNo"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With UserPackageFullName
            .ColEngName = "UserPackageFullName"
            .ColFrsName = "UserPackageFullName"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' MW_Validation is the only column in this class whose caption differs from its English
        ' name. It is hidden and flagged as a foreign key.
        With MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "اعتبار"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' SetSetting must run after the With blocks. Otherwise its Visible = True for ID would be
        ' replaced by the Visible = False set above.
        SetSetting()
    End Sub
#End Region

    ''' <summary>
    ''' After construction, ID ends with Visible True and ShowInGrid False.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub


End Class
