''' <summary>
''' Describes the eight columns of the account-number-per-city record as ClsColumn metadata. For
''' each column the constructor fills in the English name, a Persian caption, visibility, grid
''' display, a type tag of "numeric" or "string", and a foreign-key flag. SetSetting runs after all
''' the blocks, so any value it sets replaces the constructor's. Column names and types line up with
''' AccountNumberCityEntity: numeric columns are Int32 there and dates are strings.
''' </summary>
Public Class AccountNumberCity
    Inherits BaseDataInfo

    Public Property ID As New ClsColumn
    Public Property BI_City As New ClsColumn
    Public Property AccountNumber As New ClsColumn
    Public Property ShebaCode As New ClsColumn
    Public Property Modifier As New ClsColumn
    Public Property ModifiedDate As New ClsColumn
    Public Property Creator As New ClsColumn
    Public Property CreatedDate As New ClsColumn

    ''' <summary>
    ''' Each With block configures one property's ClsColumn in place. Modifier and ModifiedDate set
    ''' no ShowInGrid, so they keep whatever ClsColumn starts with.
    ''' </summary>
    Public Sub New()
        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.BI_City
            .ColEngName = "BI_City"
            .ColFrsName = "شهر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.AccountNumber
            .ColEngName = "AccountNumber"
            .ColFrsName = "شماره حساب"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.ShebaCode
            .ColEngName = "ShebaCode"
            .ColFrsName = "ش.شبا"
            .Visible = True
            .ShowInGrid = True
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
            .ColFrsName = "کاربرثبت"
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

        ' This call must stay last. It runs after every column block, so the flags it sets
        ' override theirs.
        SetSetting()
    End Sub
    Private Sub SetSetting()

        ' ID ends up Visible but out of the grid. This replaces the Visible = False given in its
        ' constructor block.
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True


    End Sub

End Class
