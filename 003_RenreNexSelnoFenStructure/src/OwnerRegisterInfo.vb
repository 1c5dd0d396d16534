''' <summary>
''' Describes the columns of an owner registration record as ClsColumn metadata objects, on a class
''' that inherits from BaseDataInfo. The constructor fills each column in turn with its field name
''' (ColEngName), a display label (ColFrsName), a Visible flag, a type tag of "numeric" or "string",
''' and a foreign-key flag. It then calls SetSetting, which overrides the ID column last. No row
''' values are held here; each property, created fresh per instance by its As New initializer,
''' describes one column.
''' </summary>
Public Class OwnerRegisterInfo
    Inherits BaseDataInfo

    Public Property ID As New ClsColumn
    ''' <summary>
    ''' RegisterMobile, BI_City and MW_Gender are the only columns here flagged IsForignKey, and
    ''' each of the three is also hidden and tagged numeric.
    ''' </summary>
    Public Property RegisterMobile As New ClsColumn
    Public Property MainBusinessPhoneNumber As New ClsColumn
    Public Property FirstName As New ClsColumn
    Public Property LastName As New ClsColumn
    ''' <summary>
    ''' FullName is a column in its own right; nothing in this class derives it from FirstName and
    ''' LastName.
    ''' </summary>
    Public Property FullName As New ClsColumn
    Public Property FatherName As New ClsColumn
    Public Property NationalCode As New ClsColumn
    Public Property Mobile As New ClsColumn
    Public Property BI_City As New ClsColumn
    Public Property Modifier As New ClsColumn
    ''' <summary>
    ''' ModifiedDate, CreatedDate and BirthDate are tagged "string" rather than a date type, so
    ''' anything reading DefineType sees them as text.
    ''' </summary>
    Public Property ModifiedDate As New ClsColumn
    Public Property Creator As New ClsColumn
    Public Property CreatedDate As New ClsColumn
    Public Property PhoneNumber As New ClsColumn
    Public Property MW_Gender As New ClsColumn
    Public Property BirthDate As New ClsColumn
    ''' <summary>
    ''' Only five attributes are set per column, so ShowInGrid keeps the ClsColumn default
    ''' everywhere except ID. Five columns (ID, RegisterMobile, PhoneNumber, MW_Gender, BirthDate)
    ''' reuse their English name as the label.
    ''' </summary>
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With RegisterMobile
            .ColEngName = "RegisterMobile"
            .ColFrsName = "RegisterMobile"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MainBusinessPhoneNumber
            .ColEngName = "MainBusinessPhoneNumber"
            .ColFrsName = "تلفن"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With FirstName
            .ColEngName = "FirstName"
            .ColFrsName = "نام"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With LastName
            .ColEngName = "LastName"
            .ColFrsName = "نام خانوادگی"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With FullName
            .ColEngName = "FullName"
            .ColFrsName = "نام و نام خانوادگی"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With FatherName
            .ColEngName = "FatherName"
            .ColFrsName = "نام پدر"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With NationalCode
            .ColEngName = "NationalCode"
            .ColFrsName = "کد ملی"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Mobile
            .ColEngName = "Mobile"
            .ColFrsName = "شماره موبایل"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With BI_City
            .ColEngName = "BI_City"
            .ColFrsName = "شهراقامت"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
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
            .DefineType = "string"
            .IsForignKey = False
        End With
        With PhoneNumber
            .ColEngName = "PhoneNumber"
            .ColFrsName = "PhoneNumber"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With MW_Gender
            .ColEngName = "MW_Gender"
            .ColFrsName = "MW_Gender"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With BirthDate
            .ColEngName = "BirthDate"
            .ColFrsName = "BirthDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' SetSetting has to run after the With blocks, because the ID block sets Visible to False
        ' and would otherwise undo the override. In this order ID ends with Visible True and
        ' ShowInGrid False.
        SetSetting()
    End Sub

    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub


End Class
