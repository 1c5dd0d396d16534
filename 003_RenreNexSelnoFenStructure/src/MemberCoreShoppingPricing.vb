''' <summary>
''' Declares the columns of a shopping pricing row on a RenreNex.BaseDataInfo subclass. Each column
''' is a RenreNex.ClsColumn created when its field is initialised and exposed through a read-write
''' property. The constructor stamps each column with an English name, a caption, visibility, a
''' numeric or string type tag and a foreign-key flag. It then calls SetSetting, whose ID overrides
''' only hold because they run after the ID block.
''' </summary>
Public Class MemberCoreShoppingPricing
    Inherits RenreNex.BaseDataInfo

#Region " Constructors "

    Sub New()
        ' Col is a reused working variable: each block points it at one column, sets that column's
        ' attributes and clears Col before the next block.
        Dim Col As RenreNex.ClsColumn
        Col = ID
        Col.ColEngName = "ID"
        Col.ColFrsName = "ID"
        Col.Visible = False
        Col.DefineType = "numeric"
        Col.IsForignKey = False
        Col = Nothing

        Col = MemberCoreShopping
        Col.ColEngName = "MemberCoreShopping"
        Col.ColFrsName = "MemberCoreShopping"
        Col.Visible = False
        Col.DefineType = "numeric"
        Col.IsForignKey = True
        Col = Nothing

        ' ItemIndex and MW_MemberCorePricingAccuped are the only columns that set ShowInGrid to
        ' True; the other blocks leave it at the ClsColumn default.
        Col = ItemIndex
        Col.ColEngName = "ItemIndex"
        Col.ColFrsName = "شماره صندلی"
        Col.Visible = True
        Col.ShowInGrid = True
        Col.DefineType = "numeric"
        Col.IsForignKey = False
        Col = Nothing

        Col = MW_MemberCorePricingAccuped
        Col.ColEngName = "MW_MemberCorePricingAccuped"
        Col.ColFrsName = "وضعیت"
        Col.Visible = True
        Col.ShowInGrid = True
        Col.DefineType = "numeric"
        Col.IsForignKey = True
        Col = Nothing

        Col = MemberCore
        Col.ColEngName = "MemberCore"
        Col.ColFrsName = "مهندس"
        Col.Visible = False
        Col.DefineType = "numeric"
        Col.IsForignKey = True
        Col = Nothing

        ' The sale moment is tagged string rather than as a date type, so no date format is
        ' implied by this descriptor.
        Col = SellDateTime
        Col.ColEngName = "SellDateTime"
        Col.ColFrsName = "SellDateTime"
        Col.Visible = True
        Col.DefineType = "string"
        Col.IsForignKey = False
        Col = Nothing
        ' Must stay last: the ID block set Visible to False, and SetSetting turns it back to True
        ' with ShowInGrid False.
        Call SetSetting()
    End Sub

    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

#End Region

#Region " Properties "

    ''' <summary>
    ''' Assigning a different ClsColumn through a setter discards the captions and flags the
    ''' constructor put on the old one; they are not reapplied.
    ''' </summary>
    Private M_ID As New RenreNex.ClsColumn
    Public Property ID() As RenreNex.ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_ID = Value
        End Set
    End Property

    Private M_MemberCoreShopping As New RenreNex.ClsColumn
    Public Property MemberCoreShopping() As RenreNex.ClsColumn
        Get
            Return M_MemberCoreShopping
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_MemberCoreShopping = Value
        End Set
    End Property

    ''' <summary>
    ''' BI_ShoppingType has no block in the constructor, so it keeps whatever settings a freshly
    ''' created ClsColumn has.
    ''' </summary>
    Private M_BI_ShoppingType As New ClsColumn
    Public Property BI_ShoppingType() As ClsColumn
        Get
            Return M_BI_ShoppingType
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_ShoppingType = value
        End Set
    End Property

    Private M_ItemIndex As New RenreNex.ClsColumn
    Public Property ItemIndex() As RenreNex.ClsColumn
        Get
            Return M_ItemIndex
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_ItemIndex = Value
        End Set
    End Property

    Private M_MW_MemberCorePricingAccuped As New RenreNex.ClsColumn
    Public Property MW_MemberCorePricingAccuped() As RenreNex.ClsColumn
        Get
            Return M_MW_MemberCorePricingAccuped
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_MW_MemberCorePricingAccuped = Value
        End Set
    End Property

    Private M_MemberCore As New RenreNex.ClsColumn
    Public Property MemberCore() As RenreNex.ClsColumn
        Get
            Return M_MemberCore
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_MemberCore = Value
        End Set
    End Property

    Private M_SellDateTime As New RenreNex.ClsColumn
    Public Property SellDateTime() As RenreNex.ClsColumn
        Get
            Return M_SellDateTime
        End Get
        Set(ByVal Value As RenreNex.ClsColumn)
            M_SellDateTime = Value
        End Set
    End Property
#End Region


End Class
