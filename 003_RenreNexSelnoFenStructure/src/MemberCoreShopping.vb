' Describes the columns of a shopping record for the RenreNex data layer. Each public ClsColumn
' carries the column's English name, a Persian caption, a data kind, a foreign-key flag, and the
' Visible and ShowInGrid flags. The constructor fills these in one block per column. It then calls
' SetSetting, which has to run last because it overwrites flags set earlier. Only descriptors are
' held here, not row values.
Imports RenreNex

''' <summary>
''' Each property is created with New as the object is built, so every descriptor already exists
''' when the constructor body sets it, and none is Nothing.
''' </summary>
Public Class MemberCoreShopping
    Inherits BaseDataInfo

    Public Property ID As New ClsColumn
    Public Property BI_ShoppingType As New ClsColumn
    Public Property MW_DayName As New ClsColumn
    Public Property CourseNumber As New ClsColumn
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


        ' Visible = False here does not last: SetSetting later sets Visible to True and ShowInGrid
        ' to False. The final state is visible but kept out of the grid, so change SetSetting
        ' rather than this block.
        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False

        End With


        ' Four columns carry IsForignKey = True: BI_ShoppingType, MW_DayName, MW_MemberRentStatuse
        ' and MW_GenderForShopping. All the others are plain values.
        With Me.BI_ShoppingType
            .ColEngName = "BI_ShoppingType"
            .ColFrsName = "مکان خرید"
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


        With Me.CourseNumber
            .ColEngName = "CourseNumber"
            .ColFrsName = "دوره"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        With Me.ActiveDate
            .ColEngName = "ActiveDate"
            .ColFrsName = "تاریخ شروع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        With Me.MoneyValue
            .ColEngName = "MoneyValue"
            .ColFrsName = "مبلغ"
            .Visible = True
            .ShowInGrid = True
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


        ' ExpireDate, DateIn, TimeIn, CreatedDate and ModifiedDate are typed "string", so their
        ' values travel as text rather than as numbers.
        With Me.ExpireDate
            .ColEngName = "ExpireDate"
            .ColFrsName = "مهلت انصراف"
            .Visible = True
            .ShowInGrid = True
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


        ' Modifier, ModifiedDate and Creator set Visible but never set ShowInGrid, so whether they
        ' appear in a grid is left to the ClsColumn default.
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

        ' Called after every column block so that its assignments win over the ones above.
        SetSetting()


    End Sub

    ''' <summary>
    ''' Only adjusts ID; every other column keeps what the constructor gave it.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True


    End Sub

End Class
