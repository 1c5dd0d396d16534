''' <summary>
''' Declares the column metadata for tariff group members, with each property a ClsColumn describing
''' one table column by name, a label in Persian script, visibility, grid display, value kind and
''' foreign-key flag. The constructor instantiates all thirteen columns and configures each in a
''' With block. It then calls SetSetting, which overrides the key column's settings. The three
''' MW_-prefixed columns are the foreign keys, and PriceValue is the only other numeric column shown
''' in the grid.
''' </summary>
Public Class BI_TariffGroupMember
    Inherits BaseDataInfo
    Public Property ID As ClsColumn
    Public Property MW_TariffGroupProjectType As ClsColumn
    Public Property Description As ClsColumn
    Public Property FromDate As ClsColumn
    Public Property EndDate As ClsColumn
    Public Property TariffYear As ClsColumn
    Public Property MW_TariffGroupLicType As ClsColumn
    Public Property MW_MemberCoreType As ClsColumn
    Public Property PriceValue As ClsColumn
    Public Property Modifier As ClsColumn
    Public Property ModifiedDate As ClsColumn
    Public Property Creator As ClsColumn
    Public Property CreatedDate As ClsColumn


#Region "New"
    ''' <summary>
    ''' Creation must come before configuration, because a With block on a property that is still
    ''' Nothing would throw.
    ''' </summary>
    Public Sub New()
        ID = New ClsColumn
        MW_TariffGroupProjectType = New ClsColumn
        Description = New ClsColumn
        FromDate = New ClsColumn
        EndDate = New ClsColumn
        TariffYear = New ClsColumn
        MW_TariffGroupLicType = New ClsColumn
        MW_MemberCoreType = New ClsColumn
        PriceValue = New ClsColumn
        Modifier = New ClsColumn
        ModifiedDate = New ClsColumn
        Creator = New ClsColumn
        CreatedDate = New ClsColumn

        ' Hidden here, but SetSetting later makes it visible with ShowInGrid set to False.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        With MW_TariffGroupProjectType
            .ColEngName = "MW_TariffGroupProjectType"
            .ColFrsName = "نوع تعرفه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' FromDate, EndDate and TariffYear all carry DefineType "string", so the period bounds and
        ' the year are handled as text.
        With FromDate
            .ColEngName = "FromDate"
            .ColFrsName = "شروع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With EndDate
            .ColEngName = "EndDate"
            .ColFrsName = "پایان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With TariffYear
            .ColEngName = "TariffYear"
            .ColFrsName = "سال"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With MW_TariffGroupLicType
            .ColEngName = "MW_TariffGroupLicType"
            .ColFrsName = "نوع پروانه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MW_MemberCoreType
            .ColEngName = "MW_MemberCoreType"
            .ColFrsName = "نوع عضویت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' BI_TariffGroupMemberEntity holds this value as Int32, so amounts above 2,147,483,647
        ' cannot be carried there.
        With PriceValue
            .ColEngName = "PriceValue"
            .ColFrsName = "مبلغ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Modifier and Creator leave ShowInGrid unset, while ModifiedDate and CreatedDate set it
        ' to True, so only the two dates are sure to appear in the grid.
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
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        ' Kept last so that the ID With block above cannot undo its ID settings.
        SetSetting()
    End Sub
#End Region

    ''' <summary>
    ''' Final adjustment for the key column only: visible, but excluded from the grid.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False

        ID.Visible = True
    End Sub

End Class
