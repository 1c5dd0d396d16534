''' <summary>
''' Carries one row of the RefAvarageDailyWork table as typed values under the same property names,
''' plus a writable TbName that defaults to "dbo.RefAvarageDailyWork".
''' </summary>
Public Class RefAvarageDailyWorkEntity
    Private M_TbName As String = "dbo.RefAvarageDailyWork"
    Private M_ID As Decimal
    ''' <summary>
    ''' Int16 limits course and degree to the range -32768..32767. Assigning a wider value outside
    ''' that range raises an overflow under VB's default checked conversions.
    ''' </summary>
    Private M_MW_MemberCourse As Int16
    Private M_MW_MemberDegree As Int16
    ''' <summary>
    ''' Double allows a fractional value such as 1.5, unlike the whole-number fields around it.
    ''' </summary>
    Private M_MCoff As Double
    Private M_BI_City As Int32

    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property

    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal Value As Decimal)
            M_ID = Value
        End Set
    End Property
    Public Property MW_MemberCourse() As Int16
        Get
            Return M_MW_MemberCourse
        End Get
        Set(ByVal Value As Int16)
            M_MW_MemberCourse = Value
        End Set
    End Property
    Public Property MW_MemberDegree() As Int16
        Get
            Return M_MW_MemberDegree
        End Get
        Set(ByVal Value As Int16)
            M_MW_MemberDegree = Value
        End Set
    End Property
    Public Property MCoff() As Double
        Get
            Return M_MCoff
        End Get
        Set(ByVal Value As Double)
            M_MCoff = Value
        End Set
    End Property
    Public Property BI_City() As Int32
        Get
            Return M_BI_City
        End Get
        Set(ByVal Value As Int32)
            M_BI_City = Value
        End Set
    End Property
End Class
