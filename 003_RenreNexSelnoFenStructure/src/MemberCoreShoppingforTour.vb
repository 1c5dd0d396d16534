Imports RenreNex

''' <summary>
''' Row values for a tour record. It has the same fields as MemberCoreShoppingforOffEntity and
''' targets the same dbo.MemberCoreShopping table.
''' </summary>
Public Class MemberCoreShoppingforTourEntity

    ''' <summary>
    ''' Starts as the table name set in New; the TbName setter can replace it later, and nothing
    ''' here checks the new value.
    ''' </summary>
    Private m_TbName As String
    ''' <summary>
    ''' Held as Decimal, matching the "numeric" tag the metadata class gives the ID column.
    ''' </summary>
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
    ''' Only m_TbName gets a value here. Numeric fields start at zero and String fields at Nothing
    ''' until a caller sets them.
    ''' </summary>
    Public Sub New()
        ' Same table as the booking and discount records; the metadata class in use decides how a
        ' row is captioned and shown.
        m_TbName = "dbo.MemberCoreShopping"
    End Sub

    ''' <summary>
    ''' The getter and setter pass straight through to the field. Changing it after construction
    ''' makes this record name a different table than the metadata assumes.
    ''' </summary>
    Public Property TbName() As String
        Get
            Return m_TbName
        End Get
        Set(ByVal value As String)
            m_TbName = value
        End Set
    End Property

    ''' <summary>
    ''' Like every property in this class, it copies the value in and out with no range or null
    ''' checks, so any validation must happen in the caller.
    ''' </summary>
    Public Property ID() As Decimal
        Get
            Return m_ID
        End Get
        Set(ByVal value As Decimal)
            m_ID = value
        End Set
    End Property

    ''' <summary>
    ''' The metadata flags this column as a foreign key, so the number is expected to match a row
    ''' elsewhere. Nothing in this class checks that.
    ''' </summary>
    Public Property BI_ShoppingType() As Integer
        Get
            Return m_BI_ShoppingType
        End Get
        Set(ByVal value As Integer)
            m_BI_ShoppingType = value
        End Set
    End Property

    ''' <summary>
    ''' Short holds -32768 to 32767. Assigning a larger Integer through VB's implicit conversion
    ''' throws an OverflowException instead of truncating.
    ''' </summary>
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
    ''' The value is kept on the record and written with it, even though the metadata hides this
    ''' column from view and grid.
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

    ''' <summary>
    ''' All date and time fields in this class are plain strings. No format is parsed or enforced,
    ''' so whatever text the caller supplies is stored unchanged.
    ''' </summary>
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

    ''' <summary>
    ''' Modifier and Creator are Integer, while the row ID is Decimal. Code that copies one into
    ''' another must convert explicitly.
    ''' </summary>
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
    ''' ActiveTime, MaxCapacity and MaxReserveCount have no ClsColumn in MemberCoreShoppingforTour,
    ''' so that metadata gives them no caption or flags.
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
    Public Property MaxCapacity() As Short
        Get
            Return m_MaxCapacity
        End Get
        Set(ByVal value As Short)
            m_MaxCapacity = value
        End Set
    End Property
    ''' <summary>
    ''' Kept as a Short like MaxCapacity. Nothing here compares the two values or keeps
    ''' MaxReserveCount within MaxCapacity.
    ''' </summary>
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
''' Metadata for tour bookings. It is laid out like the booking metadata, except BI_ShoppingType is
''' captioned as the tour and MoneyValue is hidden.
''' </summary>
Public Class MemberCoreShoppingforTour
    Inherits BaseDataInfo

    ''' <summary>
    ''' Each ClsColumn is created by its auto-property initializer before New runs, so the With
    ''' blocks below configure existing instances. Each property name and ColEngName match a
    ''' property on MemberCoreShoppingforTourEntity.
    ''' </summary>
    Public Property ID As New ClsColumn
    Public Property BI_ShoppingType As New ClsColumn
    Public Property MW_DayName As New ClsColumn
    Public Property CourseNumber As New ClsColumn
    ''' <summary>
    ''' ActiveDate is declared right after CourseNumber here, while the record class places it near
    ''' the end. Field order differs between the two classes.
    ''' </summary>
    Public Property ActiveDate As New ClsColumn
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


    Public Sub New()


        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' This hidden state does not last, because SetSetting runs at the end of New and sets
            ' ID back to visible.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False

        End With


        ' BI_ShoppingType, MW_DayName, MW_MemberRentStatuse and MW_GenderForShopping are the four
        ' columns this class flags as foreign keys. All four are tagged "numeric".
        With Me.BI_ShoppingType
            .ColEngName = "BI_ShoppingType"
            .ColFrsName = "تور"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With


        With Me.MW_DayName
            .ColEngName = "MW_DayName"
            .ColFrsName = "روز"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With


        ' Numeric but not a foreign key, so the course number is treated as a plain value rather
        ' than a reference.
        With Me.CourseNumber
            .ColEngName = "CourseNumber"
            .ColFrsName = "دوره"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        ' Tagged "numeric" as in the booking metadata, though the record classes hold ActiveDate
        ' as a String.
        With Me.ActiveDate
            .ColEngName = "ActiveDate"
            .ColFrsName = "تاریخ شروع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        ' Hidden and kept out of the grid; it is the one booking column this class does not
        ' display.
        With Me.MoneyValue
            .ColEngName = "MoneyValue"
            .ColFrsName = "مبلغ"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        With Me.MW_MemberRentStatuse
            .ColEngName = "MW_MemberRentStatuse"
            .ColFrsName = "وضعیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With


        ' Captioned as the cancellation deadline, as in the booking metadata, and tagged "string".
        With Me.ExpireDate
            .ColEngName = "ExpireDate"
            .ColFrsName = "مهلت انصراف"
            .Visible = True
            .ShowInGrid = True
            ' ExpireDate, DateIn, TimeIn, CreatedDate and ModifiedDate are tagged "string",
            ' matching the String fields on the record class.
            .DefineType = "string"
            .IsForignKey = False
        End With


        With Me.DateIn
            .ColEngName = "DateIn"
            .ColFrsName = "تاریخ ورود"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        With Me.TimeIn
            .ColEngName = "TimeIn"
            .ColFrsName = "ساعت شروع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        With Me.MW_GenderForShopping
            .ColEngName = "MW_GenderForShopping"
            .ColFrsName = "جنسیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With


        With Me.CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        ' Modifier, ModifiedDate and Creator set Visible but never ShowInGrid, so they keep
        ' whatever default ClsColumn gives that flag. Their captions reuse the English column
        ' names.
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

        ' This must stay the last step in New. Its assignments overwrite what the ID With block
        ' set, and calling it earlier would let ID.Visible = False win.
        SetSetting()


    End Sub

    ''' <summary>
    ''' Same override as the other shopping metadata: ID ends visible but off the grid.
    ''' </summary>
    Private Sub SetSetting()
        ' The result is ID visible (for example to forms that read Visible) but excluded from any
        ' grid that checks ShowInGrid.
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True


    End Sub

End Class
