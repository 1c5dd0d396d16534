' Defines two views of the same shopping table. MemberCoreShoppingforOffEntity carries one row's
' values as typed fields. MemberCoreShoppingforOff carries a ClsColumn descriptor per column, with
' names, captions, data kind, foreign-key flag and display flags. Both cover the same eighteen
' columns, and the entity's constructor fixes its table name as dbo.MemberCoreShopping. Compared
' with MemberCoreShopping, the descriptor class adds ActiveTime, MaxCapacity and MaxReserveCount,
' and it hides the day, status, time, gender and ActiveDate columns. As in that class, SetSetting
' runs at the end of the constructor and decides the final ID flags.
Imports RenreNex

''' <summary>
''' Typed holder for a single row. Its properties pass straight through to the private fields with
''' no validation, so the only limits are those of the declared types.
''' </summary>
Public Class MemberCoreShoppingforOffEntity

    ''' <summary>
    ''' Numeric fields start at 0 and strings at Nothing until assigned; only m_TbName is set by the
    ''' constructor.
    ''' </summary>
    Private m_TbName As String
    Private m_ID As Decimal
    Private m_BI_ShoppingType As Integer
    Private m_MW_DayName As Short
    Private m_CourseNumber As Short
    Private m_MoneyValue As Integer
    Private m_MW_MemberRentStatuse As Short
    Private m_ExpireDate As String
    Private m_DateIn As String
    Private m_TimeIn As String
    Private m_MW_GenderForShopping As Short
    Private m_CreatedDate As String
    Private m_Modifier As Integer
    Private m_ModifiedDate As String
    Private m_Creator As Integer
    Private m_ActiveDate As String
    Private m_ActiveTime As String
    Private m_MaxCapacity As Short
    Private m_MaxReserveCount As Short

    ''' <summary>
    ''' Sets the default table name, which callers may replace through TbName.
    ''' </summary>
    Public Sub New()
        m_TbName = "dbo.MemberCoreShopping"
    End Sub

    Public Property TbName() As String
        Get
            Return m_TbName
        End Get
        Set(ByVal value As String)
            m_TbName = value
        End Set
    End Property

    ''' <summary>
    ''' ID is Decimal while the other numeric keys are Integer or Short, so converting an ID into
    ''' one of those narrower types can overflow for large values.
    ''' </summary>
    Public Property ID() As Decimal
        Get
            Return m_ID
        End Get
        Set(ByVal value As Decimal)
            m_ID = value
        End Set
    End Property

    Public Property BI_ShoppingType() As Integer
        Get
            Return m_BI_ShoppingType
        End Get
        Set(ByVal value As Integer)
            m_BI_ShoppingType = value
        End Set
    End Property

    Public Property MW_DayName() As Short
        Get
            Return m_MW_DayName
        End Get
        Set(ByVal value As Short)
            m_MW_DayName = value
        End Set
    End Property

    Public Property CourseNumber() As Short
        Get
            Return m_CourseNumber
        End Get
        Set(ByVal value As Short)
            m_CourseNumber = value
        End Set
    End Property

    ''' <summary>
    ''' MoneyValue is Integer here, so this entity cannot hold fractional amounts.
    ''' </summary>
    Public Property MoneyValue() As Integer
        Get
            Return m_MoneyValue
        End Get
        Set(ByVal value As Integer)
            m_MoneyValue = value
        End Set
    End Property

    Public Property MW_MemberRentStatuse() As Short
        Get
            Return m_MW_MemberRentStatuse
        End Get
        Set(ByVal value As Short)
            m_MW_MemberRentStatuse = value
        End Set
    End Property

    Public Property ExpireDate() As String
        Get
            Return m_ExpireDate
        End Get
        Set(ByVal value As String)
            m_ExpireDate = value
        End Set
    End Property

    Public Property DateIn() As String
        Get
            Return m_DateIn
        End Get
        Set(ByVal value As String)
            m_DateIn = value
        End Set
    End Property

    Public Property TimeIn() As String
        Get
            Return m_TimeIn
        End Get
        Set(ByVal value As String)
            m_TimeIn = value
        End Set
    End Property

    Public Property MW_GenderForShopping() As Short
        Get
            Return m_MW_GenderForShopping
        End Get
        Set(ByVal value As Short)
            m_MW_GenderForShopping = value
        End Set
    End Property

    Public Property CreatedDate() As String
        Get
            Return m_CreatedDate
        End Get
        Set(ByVal value As String)
            m_CreatedDate = value
        End Set
    End Property

    Public Property Modifier() As Integer
        Get
            Return m_Modifier
        End Get
        Set(ByVal value As Integer)
            m_Modifier = value
        End Set
    End Property

    Public Property ModifiedDate() As String
        Get
            Return m_ModifiedDate
        End Get
        Set(ByVal value As String)
            m_ModifiedDate = value
        End Set
    End Property

    Public Property Creator() As Integer
        Get
            Return m_Creator
        End Get
        Set(ByVal value As Integer)
            m_Creator = value
        End Set
    End Property
    ''' <summary>
    ''' ActiveDate and ActiveTime are stored as separate strings; nothing here joins or parses them.
    ''' </summary>
    Public Property ActiveDate() As String
        Get
            Return m_ActiveDate
        End Get
        Set(ByVal value As String)
            m_ActiveDate = value
        End Set
    End Property
    Public Property ActiveTime() As String
        Get
            Return m_ActiveTime
        End Get
        Set(ByVal value As String)
            m_ActiveTime = value
        End Set
    End Property
    ''' <summary>
    ''' MaxCapacity and MaxReserveCount are Short, which caps them at 32767, and the entity never
    ''' compares one against the other.
    ''' </summary>
    Public Property MaxCapacity() As Short
        Get
            Return m_MaxCapacity
        End Get
        Set(ByVal value As Short)
            m_MaxCapacity = value
        End Set
    End Property
    Public Property MaxReserveCount() As Short
        Get
            Return m_MaxReserveCount
        End Get
        Set(ByVal value As Short)
            m_MaxReserveCount = value
        End Set
    End Property
End Class
''' <summary>
''' Column-metadata counterpart of the entity above, with one ClsColumn per entity field. Each is
''' created before the constructor body runs, so none is Nothing.
''' </summary>
Public Class MemberCoreShoppingforOff
    Inherits BaseDataInfo

    Public Property ID As New ClsColumn
    Public Property BI_ShoppingType As New ClsColumn
    Public Property MW_DayName As New ClsColumn
    Public Property CourseNumber As New ClsColumn
    Public Property MoneyValue As New ClsColumn
    Public Property MW_MemberRentStatuse As New ClsColumn
    Public Property ExpireDate As New ClsColumn
    Public Property DateIn As New ClsColumn
    Public Property TimeIn As New ClsColumn
    Public Property MW_GenderForShopping As New ClsColumn
    Public Property CreatedDate As New ClsColumn
    Public Property Modifier As New ClsColumn
    Public Property ModifiedDate As New ClsColumn
    Public Property Creator As New ClsColumn
    Public Property ActiveDate As New ClsColumn
    Public Property ActiveTime As New ClsColumn
    Public Property MaxCapacity As New ClsColumn
    Public Property MaxReserveCount As New ClsColumn


    Public Sub New()


        ' As in MemberCoreShopping, Visible = False on ID is overridden by SetSetting at the end
        ' of the constructor.
        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False

        End With


        ' The caption here differs from the one MemberCoreShopping gives the same column, so the
        ' label shown depends on which descriptor class is used.
        With Me.BI_ShoppingType
            .ColEngName = "BI_ShoppingType"
            .ColFrsName = "فروشگاه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With


        ' Hidden columns in this class set both Visible and ShowInGrid to False and keep their
        ' English name as the caption. MW_DayName is also not flagged as a foreign key here,
        ' unlike in MemberCoreShopping.
        With Me.MW_DayName
            .ColEngName = "MW_DayName"
            .ColFrsName = "MW_DayName"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        With Me.CourseNumber
            .ColEngName = "CourseNumber"
            .ColFrsName = "دوره"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        ' The column name is the same as in MemberCoreShopping but the caption differs, so only
        ' ColFrsName tells the two classes' labels for this field apart.
        With Me.MoneyValue
            .ColEngName = "MoneyValue"
            .ColFrsName = "درصدتخفیف"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        ' Still flagged IsForignKey = True although hidden, which shows that the foreign-key flag
        ' and the display flags are set independently.
        With Me.MW_MemberRentStatuse
            .ColEngName = "MW_MemberRentStatuse"
            .ColFrsName = "MW_MemberRentStatuse"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With


        With Me.ExpireDate
            .ColEngName = "ExpireDate"
            .ColFrsName = "تاریخ پایان قرارداد"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        With Me.DateIn
            .ColEngName = "DateIn"
            .ColFrsName = "تاریخ شروع قرارداد"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        With Me.TimeIn
            .ColEngName = "TimeIn"
            .ColFrsName = "TimeIn"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "string"
            .IsForignKey = False
        End With


        ' Hidden here and, unlike in MemberCoreShopping, not flagged as a foreign key. That leaves
        ' BI_ShoppingType and MW_MemberRentStatuse as the only foreign keys in this class.
        With Me.MW_GenderForShopping
            .ColEngName = "MW_GenderForShopping"
            .ColFrsName = "MW_GenderForShopping"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        ' CreatedDate, Modifier, ModifiedDate and Creator set only Visible, so their grid
        ' appearance is left to the ClsColumn default.
        With Me.CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "CreatedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        With Me.Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "Modifier"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        With Me.ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "ModifiedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        With Me.Creator
            .ColEngName = "Creator"
            .ColFrsName = "Creator"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        ' ActiveDate is typed "string" here, while MemberCoreShopping types it "numeric", so code
        ' reading DefineType gets a different answer depending on the class.
        With Me.ActiveDate
            .ColEngName = "ActiveDate"
            .ColFrsName = "ActiveDate"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "string"
            .IsForignKey = False
        End With


        With Me.ActiveTime
            .ColEngName = "ActiveTime"
            .ColFrsName = "ActiveTime"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "string"
            .IsForignKey = False
        End With


        With Me.MaxCapacity
            .ColEngName = "MaxCapacity"
            .ColFrsName = "MaxCapacity"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        ' The only column whose block explicitly sets Visible = True with ShowInGrid = False. That
        ' is the same pair SetSetting gives ID: visible but kept out of the grid.
        With Me.MaxReserveCount
            .ColEngName = "MaxReserveCount"
            .ColFrsName = "MaxReserveCount"
            .Visible = True
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Must stay last, because it overwrites the ID flags set at the top of the constructor.
        SetSetting()


    End Sub

    ''' <summary>
    ''' Leaves ID visible but out of the grid. Changes to other columns belong in their own blocks
    ''' above.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True


    End Sub

End Class
