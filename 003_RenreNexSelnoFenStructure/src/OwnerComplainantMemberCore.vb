''' <summary>
''' Describes the columns of a complainant-member cost record as ClsColumn metadata for the
''' BaseDataInfo machinery. Each property holds one column's internal name, display caption,
''' visibility, grid flag, type tag and foreign-key flag. The constructor fills these in with one
''' With block per column and then calls SetSetting. Because SetSetting runs last, its assignments
''' override anything the blocks set for the same column. Consumers read the finished objects, and
''' nothing here touches row data.
''' </summary>
Public Class OwnerComplainantMemberCore
    Inherits BaseDataInfo
    'OwnerComplainant
    'PreCost
    'PayDate
    'RefPayNo
    'ShShenas
    'Modifier
    'ModifiedDate
    'Creator
    'CreatedDate
    'UserComment

    Property ID As New ClsColumn
    ''' <summary>
    ''' This is the only column flagged IsForignKey in this description, and it is kept off the form
    ''' by Visible = False.
    ''' </summary>
    Property OwnerComplainant As New ClsColumn
    Property PreCost As New ClsColumn
    Property FinlCost As New ClsColumn
    Property RefPayNo As New ClsColumn
    Property PayDate As New ClsColumn
    Property Modifier As New ClsColumn
    Property ModifiedDate As New ClsColumn
    Property Creator As New ClsColumn
    Property CreatedDate As New ClsColumn
    Property UserComment As New ClsColumn


    ''' <summary>
    ''' Every property is declared As New, so each ClsColumn already exists when these With blocks
    ''' assign to it and none needs a Nothing check.
    ''' </summary>
    Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With OwnerComplainant
            .ColEngName = "OwnerComplainant"
            .ColFrsName = "OwnerComplainant"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With PreCost
            .ColEngName = "PreCost"
            .ColFrsName = "قیمت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With RefPayNo
            .ColEngName = "RefPayNo"
            .ColFrsName = "شناسه پرداخت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With PayDate
            .ColEngName = "PayDate"
            .ColFrsName = "تاریخ پرداخت"
            .Visible = True
            .ShowInGrid = True
            ' PayDate is tagged "numeric", unlike ModifiedDate and CreatedDate below, which are
            ' tagged "string". Code that branches on DefineType will treat this date as a number.
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' FinlCost, Modifier, ModifiedDate and Creator never set ShowInGrid, so for them it keeps
        ' whatever default ClsColumn gives.
        With FinlCost
            .ColEngName = "FinlCost"
            .ColFrsName = "FinlCost"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربر ایجاد"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ایجاد"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With UserComment
            .ColEngName = "UserComment"
            .ColFrsName = "توضیحات"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        SetSetting()

    End Sub
    ''' <summary>
    ''' Runs after every With block, so its values win: ID ends up Visible = True despite the False
    ''' set in the constructor, and it stays out of the grid.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True

    End Sub


End Class
