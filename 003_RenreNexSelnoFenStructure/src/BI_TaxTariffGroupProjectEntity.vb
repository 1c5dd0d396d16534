''' <summary>
''' Holds one row of dbo.BI_TaxTariffGroupProject. Integer and Short members start at 0, and strings
''' start at Nothing.
''' </summary>
Public Class BI_TaxTariffGroupProjectEntity

    ''' <summary>
    ''' TbName starts as "dbo.BI_TaxTariffGroupProject". A caller can overwrite it, and the new
    ''' value is not checked.
    ''' </summary>
    Private M_TbName As String = "dbo.BI_TaxTariffGroupProject"
    Public Property TbName() As String
        Get
            Return Me.M_TbName
        End Get
        Set(ByVal value As String)
            Me.M_TbName = value
        End Set
    End Property

    ''' <summary>
    ''' ID is 0 until it is assigned. For this and the other numeric members, a stored 0 cannot be
    ''' told apart from a value that was never set.
    ''' </summary>
    Private M_ID As Integer
    Public Property ID() As Integer
        Get
            Return Me.M_ID
        End Get
        Set(ByVal value As Integer)
            Me.M_ID = value
        End Set
    End Property

    ''' <summary>
    ''' Short, like MW_MemberTask and MW_MemberCourse. Converting a value outside -32,768 to 32,767
    ''' into it throws OverflowException.
    ''' </summary>
    Private M_MW_TariffGroupProjectType As Short
    Public Property MW_TariffGroupProjectType() As Short
        Get
            Return Me.M_MW_TariffGroupProjectType
        End Get
        Set(ByVal value As Short)
            Me.M_MW_TariffGroupProjectType = value
        End Set
    End Property

    ''' <summary>
    ''' Description, ModifiedDate, CreatedDate and ActivityTariffDate are all Nothing until they are
    ''' assigned.
    ''' </summary>
    Private M_Description As String
    Public Property Description() As String
        Get
            Return Me.M_Description
        End Get
        Set(ByVal value As String)
            Me.M_Description = value
        End Set
    End Property

    ''' <summary>
    ''' MinFloor, MaxFloor, MinMetraj and MaxMetraj are whole numbers. An area such as 120.5 is
    ''' rounded when converted into them.
    ''' </summary>
    Private M_MinFloor As Integer
    ''' <summary>
    ''' MinFloor and MaxFloor are not compared with each other, so a MinFloor of 5 with a MaxFloor
    ''' of 3 is stored as given.
    ''' </summary>
    Public Property MinFloor() As Integer
        Get
            Return Me.M_MinFloor
        End Get
        Set(ByVal value As Integer)
            Me.M_MinFloor = value
        End Set
    End Property
    Private M_MaxFloor As Integer
    Public Property MaxFloor() As Integer
        Get
            Return Me.M_MaxFloor
        End Get
        Set(ByVal value As Integer)
            Me.M_MaxFloor = value
        End Set
    End Property
    ''' <summary>
    ''' MinMetraj and MaxMetraj are likewise not checked against each other or against zero.
    ''' </summary>
    Private M_MinMetraj As Integer
    Public Property MinMetraj() As Integer
        Get
            Return Me.M_MinMetraj
        End Get
        Set(ByVal value As Integer)
            Me.M_MinMetraj = value
        End Set
    End Property
    Private M_MaxMetraj As Integer
    Public Property MaxMetraj() As Integer
        Get
            Return Me.M_MaxMetraj
        End Get
        Set(ByVal value As Integer)
            Me.M_MaxMetraj = value
        End Set
    End Property
    ''' <summary>
    ''' Modifier and Creator are Integers, while their dates are strings. Nothing here fills in any
    ''' of these four members, so the caller must set each one.
    ''' </summary>
    Private M_Modifier As Integer
    Public Property Modifier() As Integer
        Get
            Return Me.M_Modifier
        End Get
        Set(ByVal value As Integer)
            Me.M_Modifier = value
        End Set
    End Property

    Private M_ModifiedDate As String
    Public Property ModifiedDate() As String
        Get
            Return Me.M_ModifiedDate
        End Get
        Set(ByVal value As String)
            Me.M_ModifiedDate = value
        End Set
    End Property

    Private M_Creator As Integer
    Public Property Creator() As Integer
        Get
            Return Me.M_Creator
        End Get
        Set(ByVal value As Integer)
            Me.M_Creator = value
        End Set
    End Property

    Private M_CreatedDate As String
    Public Property CreatedDate() As String
        Get
            Return Me.M_CreatedDate
        End Get
        Set(ByVal value As String)
            Me.M_CreatedDate = value
        End Set
    End Property

    ''' <summary>
    ''' PricePerMeter is an Integer, so fractional prices cannot be held. Converting a value above
    ''' 2,147,483,647 into it throws OverflowException.
    ''' </summary>
    Private M_PricePerMeter As Integer
    Public Property PricePerMeter() As Integer
        Get
            Return Me.M_PricePerMeter
        End Get
        Set(ByVal value As Integer)
            Me.M_PricePerMeter = value
        End Set
    End Property

    Private M_MW_MemberTask As Short
    Public Property MW_MemberTask() As Short
        Get
            Return Me.M_MW_MemberTask
        End Get
        Set(ByVal value As Short)
            Me.M_MW_MemberTask = value
        End Set
    End Property

    Private M_MW_MemberCourse As Short
    Public Property MW_MemberCourse() As Short
        Get
            Return Me.M_MW_MemberCourse
        End Get
        Set(ByVal value As Short)
            Me.M_MW_MemberCourse = value
        End Set
    End Property

    ''' <summary>
    ''' Kept as text, so no date format is checked here.
    ''' </summary>
    Private M_ActivityTariffDate As String
    Public Property ActivityTariffDate() As String
        Get
            Return Me.M_ActivityTariffDate
        End Get
        Set(ByVal value As String)
            Me.M_ActivityTariffDate = value
        End Set
    End Property


    ''' <summary>
    ''' Short, so only whole percentages fit: 9 can be stored, but 9.5 cannot.
    ''' </summary>
    Private M_TaxPercent As Short
    ''' <summary>
    ''' Apart from the Short range itself, no bounds are checked, so a value such as 150 or -5 is
    ''' stored as given.
    ''' </summary>
    Public Property TaxPercent() As Short
        Get
            Return Me.M_TaxPercent
        End Get
        Set(ByVal value As Short)
            Me.M_TaxPercent = value
        End Set
    End Property


End Class
