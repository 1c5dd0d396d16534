''' <summary>
''' Holds one setting record as plain typed values, with the same property names as the
''' ESISanadSetting column descriptor. The constructor sets TbName to the schema-qualified table
''' name. Every other property starts at its type's default: 0 for the numeric fields and Nothing
''' for FromDate and EndDate until assigned. TbName has a public setter, so a caller can point an
''' instance at another table name.
''' </summary>
Public Class ESISanadSettingEntity
    Private M_TbName As String
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    Public Sub New()
        M_TbName = "dbo.ESISanadSetting"
    End Sub

    Private M_ID As Int32
    Public Property ID As Int32
        Get
            Return M_ID
        End Get
        Set(ByVal value As Int32)
            M_ID = value
        End Set
    End Property

    ''' <summary>
    ''' The MW_ fields are Int16. Converting a larger integer such as 40000 into one of them raises
    ''' an OverflowException instead of storing a truncated value.
    ''' </summary>
    Private M_MW_TariffGroupProjectType As Int16
    Public Property MW_TariffGroupProjectType As Int16
        Get
            Return M_MW_TariffGroupProjectType
        End Get
        Set(ByVal value As Int16)
            M_MW_TariffGroupProjectType = value
        End Set
    End Property

    Private M_MW_ESISettingPayer As Int16
    Public Property MW_ESISettingPayer As Int16
        Get
            Return M_MW_ESISettingPayer
        End Get
        Set(ByVal value As Int16)
            M_MW_ESISettingPayer = value
        End Set
    End Property

    Private M_MW_ESISettingCalcType As Int16
    Public Property MW_ESISettingCalcType As Int16
        Get
            Return M_MW_ESISettingCalcType
        End Get
        Set(ByVal value As Int16)
            M_MW_ESISettingCalcType = value
        End Set
    End Property

    Private M_MW_ESISettingNextSanadType As Int16
    Public Property MW_ESISettingNextSanadType As Int16
        Get
            Return M_MW_ESISettingNextSanadType
        End Get
        Set(ByVal value As Int16)
            M_MW_ESISettingNextSanadType = value
        End Set
    End Property

    Private M_MW_Validation As Int16
    Public Property MW_Validation As Int16
        Get
            Return M_MW_Validation
        End Get
        Set(ByVal value As Int16)
            M_MW_Validation = value
        End Set
    End Property

    ''' <summary>
    ''' Dates are kept as strings with no parsing or validation, so an unset FromDate or EndDate is
    ''' Nothing.
    ''' </summary>
    Private M_FromDate As String
    Public Property FromDate As String
        Get
            Return M_FromDate
        End Get
        Set(ByVal value As String)
            M_FromDate = value
        End Set
    End Property

    Private M_EndDate As String
    Public Property EndDate As String
        Get
            Return M_EndDate
        End Get
        Set(ByVal value As String)
            M_EndDate = value
        End Set
    End Property


End Class
