''' <summary>
''' Holds one OwnerGasRequest row in memory. TbName carries the qualified table name, and each other
''' property wraps a private field. Each field's .NET type follows the SQL type in the column notes:
''' numeric(18, 0) as Decimal, smallint as Int16 and nvarchar as String. No validation or conversion
''' happens here, so whatever fills or saves the object must do it.
''' </summary>
Public Class OwnerGasRequestEntity

    ''' <summary>
    ''' Defaults to the dbo-qualified table name. Because the setter is public, one instance can be
    ''' pointed at another table without changing the class.
    ''' </summary>
    Private M_TbName As String = "dbo.OwnerGasRequest"
    Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal Value As String)
            M_TbName = Value
        End Set
    End Property

    'ID                      numeric(18, 0) Unchecked
    'MW_GasReportBranchType  smallint       Checked
    'MemberCore              numeric(18, 0) Checked
    'ProjectNID              numeric(18, 0) Unchecked
    'GasRequestCoreDateTime  nvarchar(50)   Unchecked
    'OwnerRegName            nvarchar(50)   Unchecked
    'Modifier                numeric(18, 0) Unchecked
    'ModifiedDate            nvarchar(50)   Unchecked
    'Creator                 numeric(18, 0) Unchecked
    'CreatedDate             nvarchar(50)   Unchecked

    Private M_ID As Decimal
    ''' <summary>
    ''' Decimal matches what ADO.NET returns for numeric(18, 0), so a reader value assigns without
    ''' conversion. The same holds for MemberCore, ProjectNID, GasLetter and OwnerProject.
    ''' </summary>
    Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal Value As Decimal)
            M_ID = Value
        End Set
    End Property

    Private M_MW_GasReportBranchType As Int16
    ''' <summary>
    ''' Int16 is a value type, so an unset instance reads 0. A NULL from this Checked (nullable)
    ''' column cannot be stored as is and has to be mapped to a number first.
    ''' </summary>
    Property MW_GasReportBranchType() As Int16
        Get
            Return M_MW_GasReportBranchType
        End Get
        Set(ByVal Value As Int16)
            M_MW_GasReportBranchType = Value
        End Set
    End Property

    Private M_MemberCore As Decimal
    Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal Value As Decimal)
            M_MemberCore = Value
        End Set
    End Property

    Private M_ProjectNID As Decimal
    Property ProjectNID() As Decimal
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal Value As Decimal)
            M_ProjectNID = Value
        End Set
    End Property

    Private M_RequestDate As String
    ''' <summary>
    ''' String fields start as Nothing, not an empty string, until assigned. No date or time format
    ''' is checked when they are set.
    ''' </summary>
    Property RequestDate() As String
        Get
            Return M_RequestDate
        End Get
        Set(ByVal Value As String)
            M_RequestDate = Value
        End Set
    End Property


    Private M_RequestTime As String
    Property RequestTime() As String
        Get
            Return M_RequestTime
        End Get
        Set(ByVal Value As String)
            M_RequestTime = Value
        End Set
    End Property

    Private M_GasLetter As Decimal
    Property GasLetter() As Decimal
        Get
            Return M_GasLetter
        End Get
        Set(ByVal Value As Decimal)
            M_GasLetter = Value
        End Set
    End Property

    Private M_OwnerProject As Decimal
    Property OwnerProject() As Decimal
        Get
            Return M_OwnerProject
        End Get
        Set(ByVal Value As Decimal)
            M_OwnerProject = Value
        End Set
    End Property

    Private M_GasRequestCoreDateTime As String
    Property GasRequestCoreDateTime() As String
        Get
            Return M_GasRequestCoreDateTime
        End Get
        Set(ByVal Value As String)
            M_GasRequestCoreDateTime = Value
        End Set
    End Property

End Class
