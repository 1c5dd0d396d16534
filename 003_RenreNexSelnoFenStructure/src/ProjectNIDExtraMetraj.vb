''' <summary>
''' تعریف ستون های جدول ProjectNIDExtraMetraj
''' </summary>
''' <remarks></remarks>
Public Class ProjectNIDExtraMetraj : Inherits BaseDataInfo


    ''' <summary>
    ''' The backing fields are instantiated at declaration, so every column object exists before the
    ''' constructor configures it through its getter.
    ''' </summary>
    Private M_ID As New ClsColumn
    ''' <summary>
    ''' شناسه سیستمی
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ID As ClsColumn
        Get
            ' The getter returns the stored column object, so changes made through ID in the
            ' constructor land on M_ID. Assigning a new object through the setter discards those
            ' changes.
            Return M_ID
        End Get
        Set(value As ClsColumn)
            M_ID = value
        End Set
    End Property


    ''' <summary>
    ''' The constructor configures this link to another record as a hidden numeric foreign key.
    ''' ShowInGrid is never assigned to it, so it keeps the ClsColumn default for that flag.
    ''' </summary>
    Private M_ProjectNIDConfirm As New ClsColumn
    ''' <summary>
    ''' ProjectNIDConfirm
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ProjectNIDConfirm As ClsColumn
        Get
            Return M_ProjectNIDConfirm
        End Get
        Set(value As ClsColumn)
            M_ProjectNIDConfirm = value
        End Set
    End Property


    ''' <summary>
    ''' Creator is set up as a numeric foreign key shown in the grid. ProjectNIDExtraMetrajEntity
    ''' keeps the matching value as Integer.
    ''' </summary>
    Private M_Creator As New ClsColumn
    ''' <summary>
    ''' کاربرثبت
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Creator As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(value As ClsColumn)
            M_Creator = value
        End Set
    End Property


    Private M_CreatedDate As New ClsColumn
    ''' <summary>
    ''' تاریخ ثبت
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property CreatedDate As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property


    ''' <summary>
    ''' This column is labelled "نوع" (type). It is the only foreign key among the columns that
    ''' follow CreatedDate, and the entity holds it as Short.
    ''' </summary>
    Private M_MW_ExtraMetrajType As New ClsColumn
    ''' <summary>
    ''' نوع
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property MW_ExtraMetrajType As ClsColumn
        Get
            Return M_MW_ExtraMetrajType
        End Get
        Set(value As ClsColumn)
            M_MW_ExtraMetrajType = value
        End Set
    End Property


    ''' <summary>
    ''' UnderFloor through FloorOneSeven, plus TotalMetraj, all receive the same settings: visible,
    ''' shown in the grid, DefineType "numeric", and not foreign keys. Only their names and labels
    ''' differ. The entity keeps each of them as Double, so fractional areas are preserved.
    ''' </summary>
    Private M_UnderFloor As New ClsColumn
    ''' <summary>
    ''' زیرزمین
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property UnderFloor As ClsColumn
        Get
            Return M_UnderFloor
        End Get
        Set(value As ClsColumn)
            M_UnderFloor = value
        End Set
    End Property


    ''' <summary>
    ''' The Pilot column has the label "پیلوت". It sits between UnderFloor and Hamkaf in both the
    ''' declaration order and the constructor order.
    ''' </summary>
    Private M_Pilot As New ClsColumn
    ''' <summary>
    ''' پیلوت
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Pilot As ClsColumn
        Get
            Return M_Pilot
        End Get
        Set(value As ClsColumn)
            M_Pilot = value
        End Set
    End Property


    ''' <summary>
    ''' Hamkaf carries the ground-floor label "همکف", separate from FloorOne, whose label is "اول".
    ''' </summary>
    Private M_Hamkaf As New ClsColumn
    ''' <summary>
    ''' همکف
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Hamkaf As ClsColumn
        Get
            Return M_Hamkaf
        End Get
        Set(value As ClsColumn)
            M_Hamkaf = value
        End Set
    End Property



    ''' <summary>
    ''' FloorOne to FloorFour carry the labels for the first to fourth floors. The next three
    ''' properties, FloorOneFive, FloorOneSix and FloorOneSeven, carry the labels for the fifth
    ''' floor, the sixth floor, and the seventh floor and above.
    ''' </summary>
    Private M_FloorOne As New ClsColumn
    ''' <summary>
    ''' اول
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FloorOne As ClsColumn
        Get
            Return M_FloorOne
        End Get
        Set(value As ClsColumn)
            M_FloorOne = value
        End Set
    End Property

    Private M_FloorTwo As New ClsColumn
    ''' <summary>
    ''' دوم
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FloorTwo As ClsColumn
        Get
            Return M_FloorTwo
        End Get
        Set(value As ClsColumn)
            M_FloorTwo = value
        End Set
    End Property


    Private M_FloorThree As New ClsColumn
    ''' <summary>
    ''' سوم
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FloorThree As ClsColumn
        Get
            Return M_FloorThree
        End Get
        Set(value As ClsColumn)
            M_FloorThree = value
        End Set
    End Property



    Private M_FloorFour As New ClsColumn
    ''' <summary>
    ''' چهارم
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FloorFour As ClsColumn
        Get
            Return M_FloorFour
        End Get
        Set(value As ClsColumn)
            M_FloorFour = value
        End Set
    End Property


    Private M_FloorOneFive As New ClsColumn
    ''' <summary>
    ''' پنجم
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FloorOneFive As ClsColumn
        Get
            Return M_FloorOneFive
        End Get
        Set(value As ClsColumn)
            M_FloorOneFive = value
        End Set
    End Property


    Private M_FloorOneSix As New ClsColumn
    ''' <summary>
    ''' ششم
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FloorOneSix As ClsColumn
        Get
            Return M_FloorOneSix
        End Get
        Set(value As ClsColumn)
            M_FloorOneSix = value
        End Set
    End Property



    ''' <summary>
    ''' Its label "هفتم به بعد" means "seventh and above". This one column therefore covers every
    ''' floor from the seventh upward, not a single floor.
    ''' </summary>
    Private M_FloorOneSeven As New ClsColumn
    ''' <summary>
    ''' هفتم به بعد
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FloorOneSeven As ClsColumn
        Get
            Return M_FloorOneSeven
        End Get
        Set(value As ClsColumn)
            M_FloorOneSeven = value
        End Set
    End Property


    ''' <summary>
    ''' TotalMetraj is stored like any other column. Nothing in this class sums UnderFloor, Pilot,
    ''' Hamkaf and the floor columns into it, so any agreement between the total and the parts is
    ''' not maintained here.
    ''' </summary>
    Private M_TotalMetraj As New ClsColumn
    ''' <summary>
    ''' جمع زیربنا
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property TotalMetraj As ClsColumn
        Get
            Return M_TotalMetraj
        End Get
        Set(value As ClsColumn)
            M_TotalMetraj = value
        End Set
    End Property


    ''' <summary>
    ''' The constructor configures every column in declaration order. Each gets an English name
    ''' equal to its property name, a Persian label, visibility, a grid flag where given, a type tag
    ''' and a foreign-key flag. SetSetting then adjusts ID last.
    ''' </summary>
    Public Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' This value is overridden: SetSetting makes ID visible again once all the blocks have
            ' run.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With ProjectNIDConfirm
            .ColEngName = "ProjectNIDConfirm"
            .ColFrsName = "ProjectNIDConfirm"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' This block assigns ShowInGrid after the other flags. The order inside a With block does
        ' not change the result, because each line sets a separate property of the same column
        ' object.
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = True
            .ShowInGrid = True
        End With

        ' CreatedDate is typed "string", which matches the String CreatedDate property on
        ' ProjectNIDExtraMetrajEntity.
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' The type column is shown in the grid and flagged as a foreign key. Its entity
        ' counterpart is a Short, so stored values must fit in -32768 to 32767.
        With MW_ExtraMetrajType
            .ColEngName = "MW_ExtraMetrajType"
            .ColFrsName = "نوع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With UnderFloor
            .ColEngName = "UnderFloor"
            .ColFrsName = "زیرزمین"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        With Pilot
            .ColEngName = "Pilot"
            .ColFrsName = "پیلوت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Hamkaf
            .ColEngName = "Hamkaf"
            .ColFrsName = "همکف"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With FloorOne
            .ColEngName = "FloorOne"
            .ColFrsName = "اول"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With FloorTwo
            .ColEngName = "FloorTwo"
            .ColFrsName = "دوم"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With FloorThree
            .ColEngName = "FloorThree"
            .ColFrsName = "سوم"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With FloorFour
            .ColEngName = "FloorFour"
            .ColFrsName = "چهارم"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With FloorOneFive
            .ColEngName = "FloorOneFive"
            .ColFrsName = "پنجم"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With FloorOneSix
            .ColEngName = "FloorOneSix"
            .ColFrsName = "ششم"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With FloorOneSeven
            .ColEngName = "FloorOneSeven"
            .ColFrsName = "هفتم به بعد"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' The total built area, labelled "جمع زیربنا", is tagged "numeric" like the individual
        ' floor columns. It is configured last, just before SetSetting.
        With TotalMetraj
            .ColEngName = "TotalMetraj"
            .ColFrsName = "جمع زیربنا"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' SetSetting must remain the final step so that its ID values win over those set in the ID
        ' block.
        SetSetting()
    End Sub
    ''' <summary>
    ''' After construction ID ends with Visible True and ShowInGrid False, the same adjustment the
    ''' other column classes make.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

End Class
