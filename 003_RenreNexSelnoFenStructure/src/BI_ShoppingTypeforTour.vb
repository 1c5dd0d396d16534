''' <summary>
''' Describes the columns of a shopping-place record as ClsColumn objects. Each one carries a column
''' name, a label in Persian script, a visibility flag, a grid flag, a value kind and a foreign-key
''' flag. The constructor creates every ClsColumn before filling any of them, so no With block meets
''' an unset property. SetSetting runs last and overrides the ID settings made earlier. In this
''' class ColEngName always equals the property name, and the three MW_/BI_-prefixed columns are the
''' only ones flagged as foreign keys.
''' </summary>
Public Class BI_ShoppingTypeforTour
    Inherits BaseDataInfo
    Public Property ID As ClsColumn
    Public Property Description As ClsColumn
    Public Property AddessPlace As ClsColumn
    Public Property PhonePlace As ClsColumn
    Public Property MW_Validation As ClsColumn
    Public Property CityName As ClsColumn
    Public Property HLink As ClsColumn
    Public Property CreatedDate As ClsColumn
    Public Property Modifier As ClsColumn
    Public Property ModifiedDate As ClsColumn
    Public Property Creator As ClsColumn
    Public Property UserComment As ClsColumn
    Public Property MW_ShoppingType As ClsColumn
    Public Property BeginContractDate As ClsColumn
    Public Property EndContractDate As ClsColumn
    Public Property BI_ShoppingGroupOffType As ClsColumn


    ''' <summary>
    ''' Every column must be instantiated here before the With blocks below, because setting a
    ''' member on a property that is still Nothing would throw a NullReferenceException.
    ''' </summary>
    Public Sub New()
        ID = New ClsColumn
        Description = New ClsColumn
        AddessPlace = New ClsColumn
        PhonePlace = New ClsColumn
        MW_Validation = New ClsColumn
        CityName = New ClsColumn
        HLink = New ClsColumn
        CreatedDate = New ClsColumn
        Modifier = New ClsColumn
        ModifiedDate = New ClsColumn
        Creator = New ClsColumn
        UserComment = New ClsColumn
        MW_ShoppingType = New ClsColumn
        BeginContractDate = New ClsColumn
        EndContractDate = New ClsColumn
        BI_ShoppingGroupOffType = New ClsColumn

        ' ID is hidden here, but SetSetting later sets Visible back to True and ShowInGrid to
        ' False, so it ends up visible but kept out of the grid.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With AddessPlace
            .ColEngName = "AddessPlace"
            .ColFrsName = "آدرس"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With PhonePlace
            .ColEngName = "PhonePlace"
            .ColFrsName = "تلفن دفتر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Numeric and flagged as a foreign key, yet visible and shown in the grid.
        With MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "اعتبار"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With CityName
            .ColEngName = "CityName"
            .ColFrsName = "شهر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With HLink
            .ColEngName = "HLink"
            .ColFrsName = "آدرس سایت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Like every date column in this class, this one carries DefineType "string".
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "CreatedDate"
            .Visible = False
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Modifier, ModifiedDate and Creator are visible but never set ShowInGrid, so their grid
        ' flag is whatever ClsColumn defaults to, while CreatedDate is hidden.
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "Modifier"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "ModifiedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "Creator"
            .Visible = True
            .DefineType = "numeric"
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
        ' Unlike the other two foreign keys, this one is hidden.
        With MW_ShoppingType
            .ColEngName = "MW_ShoppingType"
            .ColFrsName = "نوع"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Both contract dates are hidden, and their ShowInGrid is set to False explicitly rather
        ' than left at the default.
        With BeginContractDate
            .ColEngName = "BeginContractDate"
            .ColFrsName = "تاریخ شروع"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "string"
            .IsForignKey = False
        End With
        With EndContractDate
            .ColEngName = "EndContractDate"
            .ColFrsName = "تاریخ پایان قرارداد"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "string"
            .IsForignKey = False
        End With
        With BI_ShoppingGroupOffType
            .ColEngName = "BI_ShoppingGroupOffType"
            .ColFrsName = "نوع تور"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' This call must stay after the With blocks, because moving it earlier would let the ID
        ' block reset Visible to False.
        SetSetting()

    End Sub
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub


End Class
