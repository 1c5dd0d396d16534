''' <summary>
''' Defines the row shape of dbo.UserAgent twice: as a typed entity and as ClsColumn metadata on a
''' BaseDataInfo subclass, with the columns in the same order in both. Besides the key, the row
''' carries name parts, three linked IDs, UserName and PassWord, audit fields, a validation value,
''' session times and an IP. The metadata constructor sets names, visibility, type tag and
''' foreign-key flag for each column but never ShowInGrid. Apart from ID, every column therefore
''' keeps whatever a new ClsColumn starts with, and SetSetting runs last to fix ID's flags.
''' </summary>
Public Class UserAgentEntity

    Property TbName As String = "dbo.UserAgent"
    Property ID As Integer
    Property FirstName As String
    Property LastName As String
    Property FullName As String
    ''' <summary>
    ''' PersonelAgent and OfficeBase are Decimal while RoleAgent is Integer, so the three linked
    ''' columns do not share one numeric type.
    ''' </summary>
    Property PersonelAgent As Decimal
    Property RoleAgent As Integer
    Property UserName As String
    Property PassWord As String
    Property Modifier As Integer
    Property ModifiedDate As String
    Property Creator As Integer
    Property CreatedDate As String
    ''' <summary>
    ''' MW_Validation is Integer here but Short in TemplateRuleForcedEntity, so shared code reading
    ''' both must allow for the wider type.
    ''' </summary>
    Property MW_Validation As Integer
    ''' <summary>
    ''' Login and logout moments are held as String, matching the "string" DefineType their columns
    ''' get below, so these classes do no date parsing.
    ''' </summary>
    Property LogInDateAndTime As String
    Property LogOutDateAndTime As String
    Property IP As String
    Property OfficeBase As Decimal
End Class

Public Class UserAgent
    Inherits BaseDataInfo

    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub

    Property ID As New ClsColumn
    Property FirstName As New ClsColumn
    Property LastName As New ClsColumn
    Property FullName As New ClsColumn
    Property PersonelAgent As New ClsColumn
    Property RoleAgent As New ClsColumn
    Property UserName As New ClsColumn
    Property PassWord As New ClsColumn
    Property Modifier As New ClsColumn
    Property ModifiedDate As New ClsColumn
    Property Creator As New ClsColumn
    Property CreatedDate As New ClsColumn
    Property MW_Validation As New ClsColumn
    Property LogInDateAndTime As New ClsColumn
    Property LogOutDateAndTime As New ClsColumn
    Property IP As New ClsColumn
    Property OfficeBase As New ClsColumn

    Sub New()

        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.FirstName
            .ColEngName = "FirstName"
            .ColFrsName = "نام کاربر"
            .Visible = True

            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.LastName
            .ColEngName = "LastName"
            .ColFrsName = "نام خانوادگی کاربر"
            .Visible = True

            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.FullName
            .ColEngName = "FullName"
            .ColFrsName = "نام كامل"
            .Visible = True

            .DefineType = "string"
            .IsForignKey = False
        End With
        ' PersonelAgent, RoleAgent and OfficeBase are the only columns here with IsForignKey True,
        ' and all three are hidden. MW_Validation is flagged as a foreign key in TaskUnitSchedule
        ' and TemplateRuleForced but not here.
        With Me.PersonelAgent
            .ColEngName = "PersonelAgent"
            .ColFrsName = "پرسنل"
            .Visible = False

            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.RoleAgent
            .ColEngName = "RoleAgent"
            .ColFrsName = "نقش کاربری"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.UserName
            .ColEngName = "UserName"
            .ColFrsName = "نام كاربري"
            .Visible = True

            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.PassWord
            .ColEngName = "PassWord"
            .ColFrsName = "رمزعبور"
            .Visible = True

            .DefineType = "string"
            .IsForignKey = False
        End With
        ' From here on, each ColFrsName repeats the English column name, unlike the columns above.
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
        With Me.CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "CreatedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.MW_Validation
            .ColEngName = "MW_Validation"
            .ColFrsName = "MW_Validation"
            .Visible = True

            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.LogInDateAndTime
            .ColEngName = "LogInDateAndTime"
            .ColFrsName = "LogInDateAndTime"
            .Visible = True

            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.LogOutDateAndTime
            .ColEngName = "LogOutDateAndTime"
            .ColFrsName = "LogOutDateAndTime"
            .Visible = True

            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.IP
            .ColEngName = "IP"
            .ColFrsName = "IP"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.OfficeBase
            .ColEngName = "OfficeBase"
            .ColFrsName = "OfficeBase"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With


        ' Called last, it leaves ID with Visible True and ShowInGrid False, and ID is the only
        ' column whose ShowInGrid this class assigns.
        SetSetting()
    End Sub

End Class
