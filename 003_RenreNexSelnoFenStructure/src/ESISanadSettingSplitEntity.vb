''' <summary>
''' Holds one split record as typed values matching the ESISanadSettingSplit columns. The
''' constructor sets TbName to the schema-qualified table name. Numeric fields start at 0 and
''' Description at Nothing until assigned.
''' </summary>
Public Class ESISanadSettingSplitEntity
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
        M_TbName = "dbo.ESISanadSettingSplit"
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

    Private M_ESISanadSetting As Int32
    Public Property ESISanadSetting As Int32
        Get
            Return M_ESISanadSetting
        End Get
        Set(ByVal value As Int32)
            M_ESISanadSetting = value
        End Set
    End Property

    ''' <summary>
    ''' A Double stores decimal fractions only approximately. A value such as 0.1 is not exact, so
    ''' sums of several percentages may differ from the expected total in the last digits.
    ''' </summary>
    Private M_PercentSplit As Double
    Public Property PercentSplit As Double
        Get
            Return M_PercentSplit
        End Get
        Set(ByVal value As Double)
            M_PercentSplit = value
        End Set
    End Property

    Private M_Description As String
    Public Property Description As String
        Get
            Return M_Description
        End Get
        Set(ByVal value As String)
            M_Description = value
        End Set
    End Property

    Private M_MW_ESISanadSplitType As Int16
    Public Property MW_ESISanadSplitType As Int16
        Get
            Return M_MW_ESISanadSplitType
        End Get
        Set(ByVal value As Int16)
            M_MW_ESISanadSplitType = value
        End Set
    End Property

    Private M_BI_ProjectReqType As Int32
    Public Property BI_ProjectReqType As Int32
        Get
            Return M_BI_ProjectReqType
        End Get
        Set(ByVal value As Int32)
            M_BI_ProjectReqType = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other key fields, BaseFormTemplate is a Decimal, so it can hold values beyond the
    ''' Int32 range, including fractional ones.
    ''' </summary>
    Private M_BaseFormTemplate As Decimal
    Public Property BaseFormTemplate As Decimal
        Get
            Return M_BaseFormTemplate
        End Get
        Set(ByVal value As Decimal)
            M_BaseFormTemplate = value
        End Set
    End Property

End Class
