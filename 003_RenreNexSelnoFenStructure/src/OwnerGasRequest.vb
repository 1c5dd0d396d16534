''' <summary>
''' Holds column metadata for an owner gas-request record, built the same way as the other
''' BaseDataInfo descriptions. Each ClsColumn property gets its names, visibility, grid flag, type
''' tag and foreign-key flag in the constructor, and SetSetting runs last to adjust ID. Five columns
''' are flagged as foreign keys: MW_GasReportBranchType, MemberCore, ProjectNID, GasLetter and
''' OwnerProject. OwnerFullName is addressed through ProjectNID.
''' </summary>
Public Class OwnerGasRequest
    Inherits BaseDataInfo

    Property ID As New ClsColumn
    Property MW_GasReportBranchType As New ClsColumn

    Property MemberCore As New ClsColumn
    Property ProjectNID As New ClsColumn

    Property OwnerFullName As New ClsColumn

    ''' <summary>
    ''' RequestDate and RequestTime are two separate string columns, while GasRequestCoreDateTime
    ''' keeps date and time together in one string.
    ''' </summary>
    Property RequestDate As New ClsColumn
    Property RequestTime As New ClsColumn

    Property GasLetter As New ClsColumn
    Property OwnerProject As New ClsColumn
    Property GasRequestCoreDateTime As New ClsColumn

    Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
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

        With ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "بنا"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With OwnerFullName
            ' Unlike every other column here, the engine name is not the bare property name but
            ' the dotted path "ProjectNID.OwnerFullName", which ties it to the ProjectNID column.
            ' Renaming either side means keeping this string in step, and the column itself is not
            ' flagged as a foreign key.
            .ColEngName = "ProjectNID.OwnerFullName"
            .ColFrsName = "مالک"
            .Visible = True
            .ShowInGrid = True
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

        With GasLetter
            .ColEngName = "GasLetter"
            .ColFrsName = "نامه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' The only column hidden from both the form and the grid; it still carries the foreign-key
        ' flag.
        With OwnerProject
            .ColEngName = "OwnerProject"
            .ColFrsName = "OwnerProject"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With GasRequestCoreDateTime
            .ColEngName = "GasRequestCoreDateTime"
            .ColFrsName = "تاریخ و ساعت بررسی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        SetSetting()

    End Sub

    ''' <summary>
    ''' Applies the same override as the complainant description: ID becomes Visible = True after
    ''' the constructor's False and stays out of the grid.
    ''' </summary>
    Private Sub SetSetting()

        ID.ShowInGrid = False
        ID.Visible = True

    End Sub


End Class
