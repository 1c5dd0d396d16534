''' <summary>
''' Holds one license-history row as plain typed values, with TbName carrying the schema-qualified
''' table name by default. Its property names match the ColEngName values set in
''' MemberCoreLicenseHistory. The class only stores what it is given and never validates, converts
''' or fills a value itself.
''' </summary>
Public Class MemberCoreLicenseHistoryEntity

    ''' <summary>
    ''' TbName starts as "dbo.MemberCoreLicenseHistory" but has a setter, so a caller can point this
    ''' entity at another table name. Nothing in this class checks the value.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreLicenseHistory"
    ''' <summary>
    ''' Until they are assigned, Decimal and Int32 fields hold zero and String fields hold Nothing.
    ''' An unset ID therefore reads as 0 rather than as missing.
    ''' </summary>
    Private M_ID As Decimal
    Private M_Description As String
    Private M_MemberCore As Decimal
    ''' <summary>
    ''' Dates are kept as String with no parsing or format check, matching the "string" tag their
    ''' columns get in MemberCoreLicenseHistory. Comparing two of these values with string operators
    ''' compares text, not dates.
    ''' </summary>
    Private M_IssuingDate As String
    Private M_ConfirmDate As String
    Private M_ExpireDate As String
    ''' <summary>
    ''' Int32 here means a value outside the Int32 range fails when it is converted for assignment.
    ''' The Decimal fields ID, MemberCore and PercentPercent take wider and fractional values.
    ''' </summary>
    Private M_BI_LicenseType As Int32
    Private M_LicenseNO As String
    Private M_TaskCountLicense As Int32
    Private M_BI_Province As Int32
    Private M_BI_ProvinceActivity As Int32
    Private M_PercentPercent As Decimal
    Private M_Modifier As Int32
    Private M_ModifiedDate As String
    Private M_Creator As Int32
    Private M_CreatedDate As String

    ''' <summary>
    ''' The getter and setter pass the value straight through. Every other property in this class
    ''' follows the same pattern with no checks.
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
    ''' ID is Decimal, the same type used for MemberCore, so an ID value can be copied into
    ''' MemberCore on another entity without conversion.
    ''' </summary>
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return M_Description
        End Get
        Set(ByVal value As String)
            M_Description = value
        End Set
    End Property
    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As Decimal)
            M_MemberCore = value
        End Set
    End Property
    Public Property IssuingDate() As String
        Get
            Return M_IssuingDate
        End Get
        Set(ByVal value As String)
            M_IssuingDate = value
        End Set
    End Property
    Public Property ConfirmDate() As String
        Get
            Return M_ConfirmDate
        End Get
        Set(ByVal value As String)
            M_ConfirmDate = value
        End Set
    End Property
    Public Property ExpireDate() As String
        Get
            Return M_ExpireDate
        End Get
        Set(ByVal value As String)
            M_ExpireDate = value
        End Set
    End Property
    Public Property BI_LicenseType() As Int32
        Get
            Return M_BI_LicenseType
        End Get
        Set(ByVal value As Int32)
            M_BI_LicenseType = value
        End Set
    End Property
    Public Property LicenseNO() As String
        Get
            Return M_LicenseNO
        End Get
        Set(ByVal value As String)
            M_LicenseNO = value
        End Set
    End Property
    Public Property TaskCountLicense() As Int32
        Get
            Return M_TaskCountLicense
        End Get
        Set(ByVal value As Int32)
            M_TaskCountLicense = value
        End Set
    End Property
    Public Property BI_Province() As Int32
        Get
            Return M_BI_Province
        End Get
        Set(ByVal value As Int32)
            M_BI_Province = value
        End Set
    End Property
    Public Property BI_ProvinceActivity() As Int32
        Get
            Return M_BI_ProvinceActivity
        End Get
        Set(ByVal value As Int32)
            M_BI_ProvinceActivity = value
        End Set
    End Property
    ''' <summary>
    ''' PercentPercent is the only Decimal field that is not an identifier, so fractional values
    ''' survive here, whereas the Int32 properties would reject or round them on conversion.
    ''' </summary>
    Public Property PercentPercent() As Decimal
        Get
            Return M_PercentPercent
        End Get
        Set(ByVal value As Decimal)
            M_PercentPercent = value
        End Set
    End Property
    Public Property Modifier() As Int32
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As Int32)
            M_Modifier = value
        End Set
    End Property
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As String)
            M_ModifiedDate = value
        End Set
    End Property
    Public Property Creator() As Int32
        Get
            Return M_Creator
        End Get
        Set(ByVal value As Int32)
            M_Creator = value
        End Set
    End Property
    ''' <summary>
    ''' CreatedDate, like ModifiedDate, is stored exactly as given. Nothing in this class ever fills
    ''' either one on its own.
    ''' </summary>
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As String)
            M_CreatedDate = value
        End Set
    End Property

End Class
