' Describes the columns of a gas module record as metadata, not as row values. Each column is a
' ClsColumn object that carries an English name, a display caption, Visible and ShowInGrid flags,
' a DefineType tag and a foreign-key flag. Every backing field creates its ClsColumn at
' declaration. The constructor then configures those objects in declaration order and calls
' SetSetting as its final step to adjust the ID column.
Imports System.Data.SqlClient
Public Class GasModule
    Inherits BaseDataInfo

#Region "Property"

    ''' <summary>
    ''' Because each backing field is created with New at declaration, every property returns a real
    ''' column object before the constructor runs, and the With blocks in New configure these same
    ''' instances.
    ''' </summary>
    Private M_ID As New ClsColumn
    ''' <summary>
    ''' The setter swaps in a different ClsColumn object. The captions and flags set in New belong
    ''' to the old object and are lost unless the caller sets them again on the new one.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    ''' <summary>
    ''' GasRequestCore is set up in New as a hidden numeric column flagged as a foreign key.
    ''' </summary>
    Private M_GasRequestCore As New ClsColumn
    Public Property GasRequestCore() As ClsColumn
        Get
            Return M_GasRequestCore
        End Get
        Set(ByVal value As ClsColumn)
            M_GasRequestCore = value
        End Set
    End Property
    Private M_ModuleNo As New ClsColumn
    Public Property ModuleNo() As ClsColumn
        Get
            Return M_ModuleNo
        End Get
        Set(ByVal value As ClsColumn)
            M_ModuleNo = value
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
    Private M_BI_GasModuleType As New ClsColumn
    Public Property BI_GasModuleType() As ClsColumn
        Get
            Return M_BI_GasModuleType
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_GasModuleType = value
        End Set
    End Property
    Private M_ModuleCapacity As New ClsColumn
    Public Property ModuleCapacity() As ClsColumn
        Get
            Return M_ModuleCapacity
        End Get
        Set(ByVal value As ClsColumn)
            M_ModuleCapacity = value
        End Set
    End Property
    Private M_ModuleMetraj As New ClsColumn
    Public Property ModuleMetraj() As ClsColumn
        Get
            Return M_ModuleMetraj
        End Get
        Set(ByVal value As ClsColumn)
            M_ModuleMetraj = value
        End Set
    End Property
    Private M_MemberCore As New ClsColumn
    Public Property MemberCore() As ClsColumn
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As ClsColumn)
            M_MemberCore = value
        End Set
    End Property
    Private M_MW_GasTariffType As New ClsColumn
    Public Property MW_GasTariffType() As ClsColumn
        Get
            Return M_MW_GasTariffType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_GasTariffType = value
        End Set
    End Property
    Private M_ValueMoney As New ClsColumn
    Public Property ValueMoney() As ClsColumn
        Get
            Return M_ValueMoney
        End Get
        Set(ByVal value As ClsColumn)
            M_ValueMoney = value
        End Set
    End Property
    Private M_Modifier As New ClsColumn
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property
    Private M_ModifiedDate As New ClsColumn
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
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

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Each With block assigns names, caption, visibility, type tag and foreign-key flag.
    ''' GasRequestCore, Modifier, ModifiedDate, Creator and CreatedDate never assign ShowInGrid, so
    ''' it keeps whatever value a new ClsColumn starts with.
    ''' </summary>
    Public Sub New()
        ''----BaseInfo------
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            ' Visible = False is only temporary for ID. SetSetting, called at the end of this
            ' constructor, sets it to True.
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With GasRequestCore
            .ColEngName = "GasRequestCore"
            .ColFrsName = "GasRequestCore"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With ModuleNo
            .ColEngName = "ModuleNo"
            .ColFrsName = "ش.نقشه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' The three columns whose names start with MW_ or BI_ are the only visible columns flagged
        ' as foreign keys. ModuleNo, ModuleCapacity, ModuleMetraj and ValueMoney are plain numeric
        ' values.
        With MW_GasModuleStep
            .ColEngName = "MW_GasModuleStep"
            .ColFrsName = "وضعیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With BI_GasModuleType
            .ColEngName = "BI_GasModuleType"
            .ColFrsName = "نوع کنتور"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With ModuleCapacity
            .ColEngName = "ModuleCapacity"
            .ColFrsName = "ظرفیت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With ModuleMetraj
            .ColEngName = "ModuleMetraj"
            ' This caption starts with a space character, and the space is part of the stored
            ' text.
            .ColFrsName = " متراژ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' Both Visible and ShowInGrid are set to False here, so the column stays hidden whichever
        ' flag a consumer checks. It is also not flagged as a foreign key.
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "بازرس"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With MW_GasTariffType
            .ColEngName = "MW_GasTariffType"
            .ColFrsName = "نوع تعرفه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With ValueMoney
            .ColEngName = "ValueMoney"
            .ColFrsName = "مبلغ"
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
        ' ModifiedDate and CreatedDate are tagged "string" rather than "numeric". In this metadata
        ' the two dates are therefore typed as text.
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
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' This call must remain the last step. It overwrites ID's Visible flag, and if it ran
        ' before the With ID block, that block would set Visible back to False.
        SetSetting()
    End Sub
#End Region

    ''' <summary>
    ''' After construction, ID ends with Visible True and ShowInGrid False. Every other column keeps
    ''' exactly the values its With block gave it.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub


End Class
