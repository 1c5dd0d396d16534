''' <summary>
''' Holds one row's values for the table named in TbName as plain typed properties, each reading and
''' writing a private field with no checks or conversions. The names mirror the columns configured
''' in SettingFormBaseLimitation: numeric columns map to Integer, Short or Decimal, and date columns
''' map to String. Unassigned numbers read as 0 and unassigned strings as Nothing.
''' </summary>
Public Class SettingFormBaseLimitationEntity
    
    ''' <summary>
    ''' Defaults to the schema-qualified table name. Because this is an instance field with a public
    ''' setter, renaming it on one object leaves every other instance at the default.
    ''' </summary>
    Private M_TbName As String = "dbo.SettingFormBaseLimitation"
    
    Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal Value As String)
            M_TbName = Value
        End Set
    End Property
    
    ''' <summary>
    ''' ID is Integer while BaseFormTemplate is Decimal, so the two have different ranges. A new
    ''' instance reports ID 0 until it is assigned.
    ''' </summary>
    Private M_ID As Integer
    
    Property ID() As Integer
        Get
            Return M_ID
        End Get
        Set(ByVal Value As Integer)
            M_ID = Value
        End Set
    End Property
    
    Private M_BaseFormTemplate As Decimal
    
    Property BaseFormTemplate() As Decimal
        Get
            Return M_BaseFormTemplate
        End Get
        Set(ByVal Value As Decimal)
            M_BaseFormTemplate = Value
        End Set
    End Property
    
    ''' <summary>
    ''' Short fields hold -32768 to 32767. Passing a wider value, such as 40000 from an Integer,
    ''' raises OverflowException during the conversion under VB's default overflow checking, before
    ''' the setter body runs.
    ''' </summary>
    Private M_LimitionCount As Short
    
    Property LimitionCount() As Short
        Get
            Return M_LimitionCount
        End Get
        Set(ByVal Value As Short)
            M_LimitionCount = Value
        End Set
    End Property
    
    Private M_MW_MemberTask As Short
    
    Property MW_MemberTask() As Short
        Get
            Return M_MW_MemberTask
        End Get
        Set(ByVal Value As Short)
            M_MW_MemberTask = Value
        End Set
    End Property
    
    Private M_MW_MemberDegree As Short
    
    Property MW_MemberDegree() As Short
        Get
            Return M_MW_MemberDegree
        End Get
        Set(ByVal Value As Short)
            M_MW_MemberDegree = Value
        End Set
    End Property
    
    Private M_BI_City As Integer
    
    Property BI_City() As Integer
        Get
            Return M_BI_City
        End Get
        Set(ByVal Value As Integer)
            M_BI_City = Value
        End Set
    End Property
    
    Private M_Modifier As Integer
    
    Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As Integer)
            M_Modifier = Value
        End Set
    End Property
    
    ''' <summary>
    ''' Dates are kept as text exactly as supplied; nothing here parses them or checks their format.
    ''' </summary>
    Private M_ModifiedDate As String
    
    Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As String)
            M_ModifiedDate = Value
        End Set
    End Property
    
    Private M_Creator As Integer
    
    Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As Integer)
            M_Creator = Value
        End Set
    End Property
    
    Private M_CreatedDate As String
    
    Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As String)
            M_CreatedDate = Value
        End Set
    End Property
    
    Private M_LimitionCountDuration As Short
    
    Property LimitionCountDuration() As Short
        Get
            Return M_LimitionCountDuration
        End Get
        Set(ByVal Value As Short)
            M_LimitionCountDuration = Value
        End Set
    End Property
    
    Private M_DurationInDay As Short
    
    Property DurationInDay() As Short
        Get
            Return M_DurationInDay
        End Get
        Set(ByVal Value As Short)
            M_DurationInDay = Value
        End Set
    End Property
    
End Class
