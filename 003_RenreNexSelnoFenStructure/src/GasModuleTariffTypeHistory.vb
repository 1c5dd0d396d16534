' Describes history rows in two forms. Each row references a GasRequestCore and a
' GasRequestCoreLog and records a log time, creator, step, change type, amount and user comment.
' GasModuleTariffTypeHistoryEntity holds one row's values together with the table name
' "dbo.GasModuleTariffTypeHistory". GasModuleTariffTypeHistory describes the columns as ClsColumn
' metadata built in its constructor, which ends by calling SetSetting to adjust the ID column. Ten
' of the metadata class's eleven columns match entity properties by name; SysComment has no entity
' counterpart.
Imports System.Data.SqlClient
Public Class GasModuleTariffTypeHistoryEntity
    ''' <summary>
    ''' TbName defaults to the schema-qualified table name, and the setter replaces it without
    ''' checking the value.
    ''' </summary>
    Private M_TbName As String = "dbo.GasModuleTariffTypeHistory"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    Private M_ID As Decimal
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property
    Private M_GasRequestCore As Decimal
    Public Property GasRequestCore() As Decimal
        Get
            Return M_GasRequestCore
        End Get
        Set(ByVal value As Decimal)
            M_GasRequestCore = value
        End Set
    End Property
    ''' <summary>
    ''' LogDateTime and CreatedDate are plain strings. Their format is whatever the caller supplies,
    ''' and nothing here parses or checks it.
    ''' </summary>
    Private M_LogDateTime As String
    Public Property LogDateTime() As String
        Get
            Return M_LogDateTime
        End Get
        Set(ByVal value As String)
            M_LogDateTime = value
        End Set
    End Property
    Private M_Creator As Integer
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(ByVal value As Integer)
            M_Creator = value
        End Set
    End Property
    Private M_CreatedDate As String
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As String)
            M_CreatedDate = value
        End Set
    End Property
    ''' <summary>
    ''' Both MW_GasModuleStep and MW_ChangeTariffType are Short, so any key value stored in them
    ''' must fit -32768 through 32767.
    ''' </summary>
    Private M_MW_GasModuleStep As Short
    Public Property MW_GasModuleStep() As Short
        Get
            Return M_MW_GasModuleStep
        End Get
        Set(ByVal value As Short)
            M_MW_GasModuleStep = value
        End Set
    End Property
    Private M_MW_ChangeTariffType As Short
    Public Property MW_ChangeTariffType() As Short
        Get
            Return M_MW_ChangeTariffType
        End Get
        Set(ByVal value As Short)
            M_MW_ChangeTariffType = value
        End Set
    End Property
    ''' <summary>
    ''' Integer caps the amount at 2,147,483,647, so converting a larger Decimal, for example
    ''' CInt(3000000000D), raises an OverflowException. Fractions are rounded to even by the
    ''' conversion: CInt(12.5D) gives 12 and CInt(13.5D) gives 14.
    ''' </summary>
    Private M_CostValueToPay As Integer
    Public Property CostValueToPay() As Integer
        Get
            Return M_CostValueToPay
        End Get
        Set(ByVal value As Integer)
            M_CostValueToPay = value
        End Set
    End Property
    Private M_UserComment As String
    Public Property UserComment() As String
        Get
            Return M_UserComment
        End Get
        Set(ByVal value As String)
            M_UserComment = value
        End Set
    End Property
    ''' <summary>
    ''' GasRequestCoreLog is a second Decimal reference beside GasRequestCore. A new entity reports
    ''' 0 for both until they are assigned.
    ''' </summary>
    Private M_GasRequestCoreLog As Decimal
    Public Property GasRequestCoreLog() As Decimal
        Get
            Return M_GasRequestCoreLog
        End Get
        Set(ByVal value As Decimal)
            M_GasRequestCoreLog = value
        End Set
    End Property
End Class
Public Class GasModuleTariffTypeHistory
    Inherits BaseDataInfo

#Region "Property"

    Private M_ID As New ClsColumn
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    ''' <summary>
    ''' SysComment exists only in this metadata class. The entity has no property of this name, so a
    ''' value for it cannot be carried in a GasModuleTariffTypeHistoryEntity.
    ''' </summary>
    Private M_SysComment As New ClsColumn
    Public Property SysComment() As ClsColumn
        Get
            Return M_SysComment
        End Get
        Set(ByVal value As ClsColumn)
            M_SysComment = value
        End Set
    End Property
    Private M_GasRequestCore As New ClsColumn
    Public Property GasRequestCore() As ClsColumn
        Get
            Return M_GasRequestCore
        End Get
        Set(ByVal value As ClsColumn)
            M_GasRequestCore = value
        End Set
    End Property
    Private M_LogDateTime As New ClsColumn
    Public Property LogDateTime() As ClsColumn
        Get
            Return M_LogDateTime
        End Get
        Set(ByVal value As ClsColumn)
            M_LogDateTime = value
        End Set
    End Property
    Private M_Creator As New ClsColumn
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property
    Private M_CreatedDate As New ClsColumn
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property
    Private M_MW_GasModuleStep As New ClsColumn
    Public Property MW_GasModuleStep() As ClsColumn
        Get
            Return M_MW_GasModuleStep
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_GasModuleStep = value
        End Set
    End Property
    Private M_MW_ChangeTariffType As New ClsColumn
    Public Property MW_ChangeTariffType() As ClsColumn
        Get
            Return M_MW_ChangeTariffType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_ChangeTariffType = value
        End Set
    End Property
    Private M_CostValueToPay As New ClsColumn
    Public Property CostValueToPay() As ClsColumn
        Get
            Return M_CostValueToPay
        End Get
        Set(ByVal value As ClsColumn)
            M_CostValueToPay = value
        End Set
    End Property
    Private M_UserComment As New ClsColumn
    Public Property UserComment() As ClsColumn
        Get
            Return M_UserComment
        End Get
        Set(ByVal value As ClsColumn)
            M_UserComment = value
        End Set
    End Property
    Private M_GasRequestCoreLog As New ClsColumn
    Public Property GasRequestCoreLog() As ClsColumn
        Get
            Return M_GasRequestCoreLog
        End Get
        Set(ByVal value As ClsColumn)
            M_GasRequestCoreLog = value
        End Set
    End Property

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Columns are configured in declaration order. Only ID, CreatedDate and GasRequestCoreLog
    ''' leave ShowInGrid unassigned in their blocks, and ID receives its value afterwards from
    ''' SetSetting.
    ''' </summary>
    Public Sub New()
        ''----BaseInfo------
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With SysComment
            .ColEngName = "SysComment"
            .ColFrsName = "اطلاعات بنا"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' GasRequestCore is hidden through both Visible and ShowInGrid and is not flagged as a
        ' foreign key. GasRequestCoreLog, at the end of this constructor, is flagged as one.
        With GasRequestCore
            .ColEngName = "GasRequestCore"
            .ColFrsName = "GasRequestCore"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With LogDateTime
            .ColEngName = "LogDateTime"
            .ColFrsName = "تاریخ و ساعت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Here Creator is a foreign key shown in the grid. CreatedDate, just below, is visible but
        ' leaves ShowInGrid at its starting value.
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' The step and change-type columns are both visible numeric foreign keys shown in the
        ' grid.
        With MW_GasModuleStep
            .ColEngName = "MW_GasModuleStep"
            .ColFrsName = "وضعیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With MW_ChangeTariffType
            .ColEngName = "MW_ChangeTariffType"
            .ColFrsName = "نوع"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With CostValueToPay
            .ColEngName = "CostValueToPay"
            .ColFrsName = "مبلغ فیش"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' UserComment is tagged "string", matching the String property of the same name in the
        ' entity.
        With UserComment
            .ColEngName = "UserComment"
            .ColFrsName = "توضیحات"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With GasRequestCoreLog
            .ColEngName = "GasRequestCoreLog"
            .ColFrsName = "GasRequestCoreLog"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' SetSetting must come after the With ID block. Otherwise ID's Visible would be reset to
        ' False.
        SetSetting()
    End Sub
#End Region

    ''' <summary>
    ''' After construction, ID ends with Visible True and ShowInGrid False.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub


End Class
