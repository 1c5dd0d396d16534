''' <summary>
''' Plain value holder for one row of dbo.MemberCoreTariffSanad. TbName defaults to that table and
''' can be changed per instance.
''' </summary>
Public Class MemberCoreTariffSanadEntity
    ''' <summary>
    ''' Each property only stores and returns its backing field, with no checks or conversion, so
    ''' any value of the declared type is accepted.
    ''' </summary>
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    Private M_TbName As String = "dbo.MemberCoreTariffSanad"


    ''' <summary>
    ''' ID, MemberCore, MemberCoreActivity and ProjectNID are Decimal. A new instance has 0 in each,
    ''' which reads the same as a real 0.
    ''' </summary>
    Public Property [ID]() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property
    Private M_ID As Decimal
    ''' <summary>
    ''' MemberCore and MemberCoreActivity are Decimal like ID. BI_MemberSanadTariff and
    ''' BI_TariffGroupProject are Integer, so the BI_ codes top out at 2,147,483,647 and the Decimal
    ''' fields do not.
    ''' </summary>
    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As Decimal)
            M_MemberCore = value
        End Set
    End Property
    Private M_MemberCore As Decimal
    ''' <summary>
    ''' The BI_ fields are Integer while MW_MemberSanadValue is Short. A value of 40,000 fits a BI_
    ''' field but would not fit the MW_ field.
    ''' </summary>
    Public Property BI_MemberSanadTariff() As Integer
        Get
            Return M_BI_MemberSanadTariff
        End Get
        Set(ByVal value As Integer)
            M_BI_MemberSanadTariff = value
        End Set
    End Property
    Private M_BI_MemberSanadTariff As Integer
    Public Property MemberCoreActivity() As Decimal
        Get
            Return M_MemberCoreActivity
        End Get
        Set(ByVal value As Decimal)
            M_MemberCoreActivity = value
        End Set
    End Property
    Private M_MemberCoreActivity As Decimal
    Public Property BI_TariffGroupProject() As Integer
        Get
            Return M_BI_TariffGroupProject
        End Get
        Set(ByVal value As Integer)
            M_BI_TariffGroupProject = value
        End Set
    End Property
    Private M_BI_TariffGroupProject As Integer
    ''' <summary>
    ''' PricePerMeter, ProjectCapacity, SanadValue and RealSanadValue are Integer, so each is capped
    ''' at 2,147,483,647. A value such as 3,000,000,000 does not fit.
    ''' </summary>
    Public Property PricePerMeter() As Integer
        Get
            ' Nothing here multiplies PricePerMeter by ProjectCapacity or derives SanadValue from
            ' them, so the caller must set every amount.
            Return M_PricePerMeter
        End Get
        Set(ByVal value As Integer)
            M_PricePerMeter = value
        End Set
    End Property
    Private M_PricePerMeter As Integer
    Public Property ProjectCapacity() As Integer
        Get
            Return M_ProjectCapacity
        End Get
        Set(ByVal value As Integer)
            M_ProjectCapacity = value
        End Set
    End Property
    Private M_ProjectCapacity As Integer
    ''' <summary>
    ''' SanadValue and RealSanadValue are separate Integers. Nothing here keeps them equal or
    ''' derives one from the other.
    ''' </summary>
    Public Property SanadValue() As Integer
        Get
            Return M_SanadValue
        End Get
        Set(ByVal value As Integer)
            M_SanadValue = value
        End Set
    End Property
    Private M_SanadValue As Integer
    ''' <summary>
    ''' ProjectNID is Decimal, so unlike the Integer amounts beside it, a value of 3,000,000,000
    ''' fits.
    ''' </summary>
    Public Property ProjectNID() As Decimal
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal value As Decimal)
            M_ProjectNID = value
        End Set
    End Property
    Private M_ProjectNID As Decimal
    ''' <summary>
    ''' The date and time are String, not DateTime, and nothing here checks them.
    ''' </summary>
    Public Property SanadDate() As String
        Get
            Return M_SanadDate
        End Get
        Set(ByVal value As String)
            M_SanadDate = value
        End Set
    End Property
    Private M_SanadDate As String
    ''' <summary>
    ''' SanadTime is held apart from SanadDate, and the class never combines them.
    ''' </summary>
    Public Property SanadTime() As String
        Get
            Return M_SanadTime
        End Get
        Set(ByVal value As String)
            M_SanadTime = value
        End Set
    End Property
    Private M_SanadTime As String
    ''' <summary>
    ''' This field is Short, so the code must lie within -32,768 to 32,767.
    ''' </summary>
    Public Property MW_MemberSanadValue() As Short
        Get
            Return M_MW_MemberSanadValue
        End Get
        Set(ByVal value As Short)
            M_MW_MemberSanadValue = value
        End Set
    End Property
    Private M_MW_MemberSanadValue As Short
    Public Property RealSanadValue() As Integer
        Get
            Return M_RealSanadValue
        End Get
        Set(ByVal value As Integer)
            M_RealSanadValue = value
        End Set
    End Property
    Private M_RealSanadValue As Integer
    ''' <summary>
    ''' Modifier and Creator start at 0, and ModifiedDate and CreatedDate start as Nothing. Nothing
    ''' here fills any of them when the object is built or changed.
    ''' </summary>
    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As Integer)
            M_Modifier = value
        End Set
    End Property
    Private M_Modifier As Integer
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As String)
            M_ModifiedDate = value
        End Set
    End Property
    Private M_ModifiedDate As String
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(ByVal value As Integer)
            M_Creator = value
        End Set
    End Property
    Private M_Creator As Integer
    ''' <summary>
    ''' CreatedDate is the last field. Unlike the totals entity, this class has no description,
    ''' expiry or custom-condition fields.
    ''' </summary>
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As String)
            M_CreatedDate = value
        End Set
    End Property
    Private M_CreatedDate As String

End Class
