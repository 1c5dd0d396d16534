''' <summary>
''' Holds one row of the dbo.MemberCoreShoppingPricing table as plain typed values. Each property
''' reads and writes its own private field with no checking or conversion. The constructor sets only
''' TbName, so the numeric fields start at 0 and SellDateTime starts as Nothing until assigned.
''' TbName can be reassigned, so the stored table name is not fixed to its default. ItemIndex and
''' MW_MemberCorePricingAccuped are Short and cannot hold values outside -32768 to 32767.
''' </summary>
Public Class MemberCoreShoppingPricingEntity

    Private m_TbName As String
    Private m_ID As Decimal
    Private m_MemberCoreShopping As Decimal
    Private m_ItemIndex As Short
    Private m_MW_MemberCorePricingAccuped As Short
    Private m_MemberCore As Decimal
    Private m_SellDateTime As String

    Public Sub New()
        m_TbName = "dbo.MemberCoreShoppingPricing"
    End Sub

    Public Property TbName() As String
        Get
            Return m_TbName
        End Get
        Set(ByVal value As String)
            m_TbName = value
        End Set
    End Property

    Public Property ID() As Decimal
        Get
            Return m_ID
        End Get
        Set(ByVal value As Decimal)
            m_ID = value
        End Set
    End Property

    Public Property MemberCoreShopping() As Decimal
        Get
            Return m_MemberCoreShopping
        End Get
        Set(ByVal value As Decimal)
            m_MemberCoreShopping = value
        End Set
    End Property

    Public Property ItemIndex() As Short
        Get
            Return m_ItemIndex
        End Get
        Set(ByVal value As Short)
            m_ItemIndex = value
        End Set
    End Property

    Public Property MW_MemberCorePricingAccuped() As Short
        Get
            Return m_MW_MemberCorePricingAccuped
        End Get
        Set(ByVal value As Short)
            m_MW_MemberCorePricingAccuped = value
        End Set
    End Property

    Public Property MemberCore() As Decimal
        Get
            Return m_MemberCore
        End Get
        Set(ByVal value As Decimal)
            m_MemberCore = value
        End Set
    End Property

    Public Property SellDateTime() As String
        Get
            Return m_SellDateTime
        End Get
        Set(ByVal value As String)
            m_SellDateTime = value
        End Set
    End Property
End Class
