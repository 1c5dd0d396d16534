''' <summary>
''' Pairs two descriptions of the dbo.OwnerRequestAgent table. OwnerRequestAgentEntity holds one
''' row's values as typed properties, and OwnerRequestAgent holds one ClsColumn of metadata for each
''' of the same property names. The pairing is by name: every entity property apart from TbName has
''' a ClsColumn twin. Every Decimal, Int32 or Int16 property is tagged "numeric" and every String
''' one "string", so adding or renaming a field means changing both classes together. Dates and
''' times are kept as strings in both.
''' </summary>
Public Class OwnerRequestAgentEntity
    ''' <summary>
    ''' TbName is a settable instance property with a schema-qualified default rather than a
    ''' constant, so each instance can carry its own table name.
    ''' </summary>
    Public Property TbName As String = "dbo.OwnerRequestAgent"
    Public Property ID As Decimal
    ''' <summary>
    ''' OwnerRegisterInfo holds a Decimal value. In the metadata class its column is a hidden,
    ''' numeric foreign key, and it shares its name with the OwnerRegisterInfo column set.
    ''' </summary>
    Public Property OwnerRegisterInfo As Decimal
    Public Property FirstName As String
    Public Property LastName As String
    Public Property Mobile As String
    Public Property PhoneNumber As String
    Public Property NationalCode As String
    Public Property AddressComplainant As String
    ''' <summary>
    ''' RequestDate and RequestTime are separate strings with no parsing or format check here, so
    ''' sorting or comparing them depends on the text format callers store.
    ''' </summary>
    Public Property RequestDate As String
    Public Property RequestTime As String
    ''' <summary>
    ''' TotalMetraj and FloorCount are Int32, so they hold whole numbers only; a value such as 120.5
    ''' cannot be stored without converting it first.
    ''' </summary>
    Public Property TotalMetraj As Int32
    Public Property FloorCount As Int32
    Public Property ProjectNID As Decimal
    Public Property Modifier As Int32
    Public Property ModifiedDate As String
    Public Property Creator As Int32
    Public Property CreatedDate As String
    Public Property BI_OwnerRequestAgentType As Int32
    ''' <summary>
    ''' MW_ComplainantStatuse is Int16, limited to -32768 through 32767, which is narrower than the
    ''' other foreign-key fields here, all Int32 or Decimal.
    ''' </summary>
    Public Property MW_ComplainantStatuse As Int16
    Public Property BI_City As Int32
    Public Property UserComment As String
    Public Property AdminUserComment As String
    Public Property FileUrl As String

End Class
Public Class OwnerRequestAgent
    Inherits BaseDataInfo

    Public Property ID As New ClsColumn
    Public Property OwnerRegisterInfo As New ClsColumn
    Public Property FirstName As New ClsColumn
    Public Property LastName As New ClsColumn
    Public Property Mobile As New ClsColumn
    Public Property PhoneNumber As New ClsColumn
    Public Property NationalCode As New ClsColumn
    Public Property AddressComplainant As New ClsColumn
    Public Property RequestDate As New ClsColumn
    Public Property RequestTime As New ClsColumn
    Public Property TotalMetraj As New ClsColumn
    Public Property FloorCount As New ClsColumn
    Public Property ProjectNID As New ClsColumn
    Public Property Modifier As New ClsColumn
    Public Property ModifiedDate As New ClsColumn
    Public Property Creator As New ClsColumn
    Public Property CreatedDate As New ClsColumn
    Public Property BI_OwnerRequestAgentType As New ClsColumn
    Public Property MW_ComplainantStatuse As New ClsColumn
    Public Property BI_City As New ClsColumn
    Public Property UserComment As New ClsColumn
    Public Property AdminUserComment As New ClsColumn
    Public Property FileUrl As New ClsColumn

    ''' <summary>
    ''' Unlike OwnerRegisterInfo, this constructor sets ShowInGrid to True on the columns meant for
    ''' the grid. Columns with no ShowInGrid line keep the ClsColumn default: OwnerRegisterInfo,
    ''' AddressComplainant, ProjectNID, Modifier, ModifiedDate, Creator, CreatedDate,
    ''' AdminUserComment and FileUrl. ID's grid setting comes only from SetSetting.
    ''' </summary>
    Public Sub New()
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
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
        With FirstName
            .ColEngName = "FirstName"
            .ColFrsName = "نام مالک"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With LastName
            .ColEngName = "LastName"
            .ColFrsName = "نام خانوادگی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Mobile
            .ColEngName = "Mobile"
            .ColFrsName = "شماره همراه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With PhoneNumber
            .ColEngName = "PhoneNumber"
            .ColFrsName = "تلفن"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With NationalCode
            .ColEngName = "NationalCode"
            .ColFrsName = "کدملی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With AddressComplainant
            .ColEngName = "AddressComplainant"
            .ColFrsName = "آدرس"
            .Visible = False
            .DefineType = "string"
            .IsForignKey = False
        End With
        With RequestDate
            .ColEngName = "RequestDate"
            .ColFrsName = "تاریخ درخواست"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With RequestTime
            .ColEngName = "RequestTime"
            .ColFrsName = "زمان درخواست"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With TotalMetraj
            .ColEngName = "TotalMetraj"
            .ColFrsName = "متراژ بنا"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With FloorCount
            .ColEngName = "FloorCount"
            .ColFrsName = "سقف"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "ProjectNID"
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
        ' BI_OwnerRequestAgentType, MW_ComplainantStatuse and BI_City are foreign keys that are
        ' still visible and shown in the grid. In OwnerRegisterInfo every foreign-key column is
        ' hidden, including BI_City, so these flags are set per class and not per column name.
        With BI_OwnerRequestAgentType
            .ColEngName = "BI_OwnerRequestAgentType"
            .ColFrsName = "نوع درخواست"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MW_ComplainantStatuse
            .ColEngName = "MW_ComplainantStatuse"
            .ColFrsName = "وضعیت درخواست"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With BI_City
            .ColEngName = "BI_City"
            .ColFrsName = "شهر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With UserComment
            .ColEngName = "UserComment"
            .ColFrsName = "توضیح متقاضی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With AdminUserComment
            .ColEngName = "AdminUserComment"
            .ColFrsName = "AdminUserComment"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With FileUrl
            .ColEngName = "FileUrl"
            .ColFrsName = "FileUrl"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' SetSetting must stay last, after the ID block has set Visible to False. Traced in this
        ' order, ID ends with Visible True and ShowInGrid False.
        SetSetting()
    End Sub
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub
End Class
