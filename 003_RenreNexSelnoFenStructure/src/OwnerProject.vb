''' <summary>
''' Describes the columns of an owner-project record for the shared BaseDataInfo machinery. Each
''' public property is a ClsColumn that carries a column name or SQL expression in ColEngName, a
''' Persian caption in ColFrsName, visibility flags, a coarse type of "numeric" or "string", and a
''' foreign-key flag. The constructor fills these descriptors with one With block per column and
''' then calls SetSetting, so SetSetting's assignments win over anything set earlier. The class only
''' holds metadata, and the order of assignments inside the constructor decides the final state of
''' each descriptor.
''' </summary>
Public Class OwnerProject
    Inherits BaseDataInfo

    ''' <summary>
    ''' Each property is an auto-property initialized with As New, so its ClsColumn already exists
    ''' when the constructor body runs, and the With blocks below change that instance instead of
    ''' meeting Nothing.
    ''' </summary>
    Public Property ID() As New ClsColumn
    Public Property NID() As New ClsColumn
    ''' <summary>
    ''' Links to the owner's registration row. The constructor hides it and flags it as a foreign
    ''' key, while owner details such as NationalCode are read through a name qualified by
    ''' OwnerRegisterInfo.
    ''' </summary>
    Public Property OwnerRegisterInfo() As New ClsColumn
    Public Property FullName() As New ClsColumn
    Public Property Mobile() As New ClsColumn
    Public Property NationalCode() As New ClsColumn

    ''' <summary>
    ''' District down to Shop are set up the same way: numeric, visible and not foreign keys. None
    ''' of them sets ShowInGrid, so each keeps whatever default ClsColumn gives.
    ''' </summary>
    Public Property District() As New ClsColumn 'منطقه
    Public Property Region() As New ClsColumn 'حوزه
    Public Property Block() As New ClsColumn 'بلوک
    Public Property House() As New ClsColumn 'ملک
    Public Property Building() As New ClsColumn 'ساختمان
    Public Property Apartment() As New ClsColumn 'آپارتمان
    Public Property Shop() As New ClsColumn 'صنف

    Public Property Description() As New ClsColumn
    Public Property BI_Province() As New ClsColumn
    Public Property BI_City() As New ClsColumn
    Public Property BI_EsRegion() As New ClsColumn
    Public Property PhoneProject() As New ClsColumn
    Public Property AddressProject() As New ClsColumn
    Public Property MainMetraj() As New ClsColumn
    Public Property CountFloor() As New ClsColumn
    ''' <summary>
    ''' Of the four columns from Modifier to CreatedDate, the user columns are numeric and the dates
    ''' are typed as strings. Only CreatedDate sets ShowInGrid explicitly.
    ''' </summary>
    Public Property Modifier() As New ClsColumn
    Public Property ModifiedDate() As New ClsColumn
    Public Property Creator() As New ClsColumn
    Public Property CreatedDate() As New ClsColumn
    Public Property StructureType() As New ClsColumn


    ''' <summary>
    ''' The MW_ columns and MemberCore are flagged as foreign keys, like BI_City and BI_EsRegion.
    ''' UnitCount and CandidateCount, like StructureType, are explicitly hidden from both the form
    ''' and the grid.
    ''' </summary>
    Public Property MW_ProjectOwnerType() As New ClsColumn
    Public Property UnitCount() As New ClsColumn
    Public Property CandidateCount() As New ClsColumn
    Public Property EditDateTime() As New ClsColumn
    Public Property MW_GasReportBranchType() As New ClsColumn
    Public Property MemberCore() As New ClsColumn


    Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' First setting of NID. Its ColEngName is an SQL ISNULL expression that yields RefNO
        ' whenever NID is null, and its caption names both values. The second NID block further
        ' down replaces every value set here.
        With NID
            .ColEngName = "ISNULL(NID,RefNO)"
            .ColFrsName = "کدنوسازی/شماره نامه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With OwnerRegisterInfo
            .ColEngName = "OwnerRegisterInfo"
            .ColFrsName = "OwnerRegisterInfo"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' ColEngName holds FullNameForOwner, so the column read differs from the property name.
        With FullName
            .ColEngName = "FullNameForOwner"
            .ColFrsName = "نام مالک"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' The column name is qualified with OwnerRegisterInfo, so any SQL built from it needs that
        ' table or alias in scope.
        With NationalCode
            .ColEngName = "OwnerRegisterInfo.NationalCode"
            .ColFrsName = "کدملی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With District
            .ColEngName = "District"
            .ColFrsName = "منطقه"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Region
            .ColEngName = "Region"
            .ColFrsName = "حوزه"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Block
            .ColEngName = "Block"
            .ColFrsName = "بلوک"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With House
            .ColEngName = "House"
            .ColFrsName = "ملک"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Building
            .ColEngName = "Building"
            .ColFrsName = "ساختمان"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Apartment
            .ColEngName = "Apartment"
            .ColFrsName = "آپارتمان"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Shop
            .ColEngName = "Shop"
            .ColFrsName = "صنف"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Overwrites the earlier NID block completely: the RefNO fallback is dropped, the caption
        ' keeps only the code and the type becomes string. Moving or deleting either block changes
        ' which setting survives.
        With NID
            .ColEngName = "NID"
            .ColFrsName = "کدنوسازی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Description
            .ColEngName = "Description"
            .ColFrsName = "نام پروژه"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Unlike BI_City and BI_EsRegion, the province column is not flagged as a foreign key and
        ' sets no ShowInGrid.
        With BI_Province
            .ColEngName = "BI_Province"
            .ColFrsName = "استان"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With BI_City
            .ColEngName = "BI_City"
            .ColFrsName = "شهر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With BI_EsRegion
            .ColEngName = "BI_EsRegion"
            .ColFrsName = "محدوده"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With PhoneProject
            .ColEngName = "PhoneProject"
            .ColFrsName = "تلفن"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With AddressProject
            .ColEngName = "AddressProject"
            .ColFrsName = "آدرس پروژه"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With MainMetraj
            .ColEngName = "MainMetraj"
            .ColFrsName = "متراژاصلی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With CountFloor
            .ColEngName = "CountFloor"
            .ColFrsName = "تعدادسقف"
            .Visible = True
            .ShowInGrid = True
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
        With StructureType
            .ColEngName = "StructureType"
            .ColFrsName = "کاربری"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "string"
            .IsForignKey = False
        End With

        With MW_ProjectOwnerType
            .ColEngName = "MW_ProjectOwnerType"
            .ColFrsName = "وضعیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With UnitCount
            .ColEngName = "UnitCount"
            .ColFrsName = "واحد"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With CandidateCount
            .ColEngName = "CandidateCount"
            .ColFrsName = "تعدادکاندید"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With EditDateTime
            .ColEngName = "EditDateTime"
            .ColFrsName = "تاریخ اصلاح مالک"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With MW_GasReportBranchType
            .ColEngName = "MW_GasReportBranchType"
            .ColFrsName = "نوع درخواست"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "مجری"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' This call must stay after all the With blocks. Called earlier, the ID block's Visible =
        ' False would undo its change.
        SetSetting()
    End Sub
    ''' <summary>
    ''' Keeps ID in the form but out of the grid. Visible becomes True, overriding the constructor's
    ''' False, and ShowInGrid is set False although the ID block never set it.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub
End Class
