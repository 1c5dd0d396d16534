''' <summary>
''' DB طراحی شده برای  جدول 
''' </summary>
''' <remarks></remarks>
Public Class ProjectNIDExtraMetrajEntity

    ''' <summary>
    ''' One row of dbo.ProjectNIDExtraMetraj. It links through ProjectNIDConfirm and has no
    ''' ProjectNID field of its own.
    ''' </summary>
    Private M_TbName As String = "dbo.ProjectNIDExtraMetraj"
    ''' <summary>
    ''' نام جدول
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(value As String)
            M_TbName = value
        End Set
    End Property

    Private M_ID As Decimal
    ''' <summary>
    ''' شناسه سیستمی
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(value As Decimal)
            M_ID = value
        End Set
    End Property

    ''' <summary>
    ''' ProjectNIDConfirm is Decimal like ID, and it is 0 until a caller assigns it.
    ''' </summary>
    Private M_ProjectNIDConfirm As Decimal
    ''' <summary>
    ''' ProjectNIDConfirm
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ProjectNIDConfirm() As Decimal
        Get
            Return M_ProjectNIDConfirm
        End Get
        Set(value As Decimal)
            M_ProjectNIDConfirm = value
        End Set
    End Property

    Private M_Creator As Integer
    ''' <summary>
    ''' کاربرثبت
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(value As Integer)
            M_Creator = value
        End Set
    End Property

    ''' <summary>
    ''' CreatedDate is a string. No date format is checked.
    ''' </summary>
    Private M_CreatedDate As String
    ''' <summary>
    ''' تاریخ ثبت
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(value As String)
            M_CreatedDate = value
        End Set
    End Property

    ''' <summary>
    ''' Short holds -32768 to 32767, so a type code outside that range cannot be stored here.
    ''' </summary>
    Private M_MW_ExtraMetrajType As Short
    ''' <summary>
    ''' نوع
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property MW_ExtraMetrajType() As Short
        Get
            Return M_MW_ExtraMetrajType
        End Get
        Set(value As Short)
            M_MW_ExtraMetrajType = value
        End Set
    End Property

    ''' <summary>
    ''' Area fields are Double and default to 0. A floor never entered reads the same as a floor
    ''' entered as 0.
    ''' </summary>
    Private M_UnderFloor As Double
    ''' <summary>
    ''' زیرزمین
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property UnderFloor() As Double
        Get
            Return M_UnderFloor
        End Get
        Set(value As Double)
            M_UnderFloor = value
        End Set
    End Property

    Private M_Pilot As Double
    ''' <summary>
    ''' پیلوت
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Pilot() As Double
        Get
            Return M_Pilot
        End Get
        Set(value As Double)
            M_Pilot = value
        End Set
    End Property

    Private M_Hamkaf As Double
    ''' <summary>
    ''' همکف
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Hamkaf() As Double
        Get
            Return M_Hamkaf
        End Get
        Set(value As Double)
            M_Hamkaf = value
        End Set
    End Property

    Private M_FloorOne As Double
    ''' <summary>
    ''' اول
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FloorOne() As Double
        Get
            Return M_FloorOne
        End Get
        Set(value As Double)
            M_FloorOne = value
        End Set
    End Property

    Private M_FloorTwo As Double
    ''' <summary>
    ''' دوم
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FloorTwo() As Double
        Get
            Return M_FloorTwo
        End Get
        Set(value As Double)
            M_FloorTwo = value
        End Set
    End Property

    Private M_FloorThree As Double
    ''' <summary>
    ''' سوم
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FloorThree() As Double
        Get
            Return M_FloorThree
        End Get
        Set(value As Double)
            M_FloorThree = value
        End Set
    End Property

    Private M_FloorFour As Double
    ''' <summary>
    ''' چهارم
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FloorFour() As Double
        Get
            Return M_FloorFour
        End Get
        Set(value As Double)
            M_FloorFour = value
        End Set
    End Property

    Private M_FloorOneFive As Double
    ''' <summary>
    ''' پنجم
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FloorOneFive() As Double
        Get
            Return M_FloorOneFive
        End Get
        Set(value As Double)
            M_FloorOneFive = value
        End Set
    End Property

    Private M_FloorOneSix As Double
    ''' <summary>
    ''' ششم
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FloorOneSix() As Double
        Get
            Return M_FloorOneSix
        End Get
        Set(value As Double)
            M_FloorOneSix = value
        End Set
    End Property

    ''' <summary>
    ''' FloorOneSeven is the last floor field. Its caption says it covers the seventh floor and
    ''' everything above in one number.
    ''' </summary>
    Private M_FloorOneSeven As Double
    ''' <summary>
    ''' هفتم به بعد
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FloorOneSeven() As Double
        Get
            Return M_FloorOneSeven
        End Get
        Set(value As Double)
            M_FloorOneSeven = value
        End Set
    End Property

    ''' <summary>
    ''' TotalMetraj is stored as given, and this class never computes it from the floor fields. For
    ''' example, UnderFloor 60, Hamkaf 90 and FloorOne 90 add up to 240, but TotalMetraj keeps its
    ''' last assigned value until a caller sets it again.
    ''' </summary>
    Private M_TotalMetraj As Double
    ''' <summary>
    ''' جمع زیربنا
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property TotalMetraj() As Double
        Get
            Return M_TotalMetraj
        End Get
        Set(value As Double)
            M_TotalMetraj = value
        End Set
    End Property


End Class
