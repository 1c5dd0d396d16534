' Describes the columns of a member mission record for the shared BaseDataInfo machinery. Each
' column is a ClsColumn object holding a database name, a Persian caption, a data kind, a
' foreign-key flag and visibility flags. The fields are created at declaration and the constructor
' fills in their settings. SetSetting then runs last to adjust the ID column. Callers read or swap
' the ClsColumn objects through the properties, and replacing one discards the settings the
' constructor gave it.
Option Explicit On
Option Strict On
Public Class MemberCoreMission
    Inherits RenreNex.BaseDataInfo

#Region "Columb"
    ''' <summary>
    ''' The getter hands out the live ClsColumn instance, so changing a flag through it changes this
    ''' descriptor's state for every later reader.
    ''' </summary>
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal Value As ClsColumn)
            M_ID = Value
        End Set
    End Property
    ''' <summary>
    ''' Created with New at declaration, like every M_ field in this class, so the object exists
    ''' before the constructor body configures it.
    ''' </summary>
    Private M_ID As New ClsColumn
    Public Property MemberCore() As ClsColumn
        Get
            Return M_MemberCore
        End Get
        Set(ByVal Value As ClsColumn)
            M_MemberCore = Value
        End Set
    End Property
    Private M_MemberCore As New ClsColumn

    Public Property MissionInMonth() As ClsColumn
        Get
            Return M_MissionInMonth
        End Get
        Set(ByVal Value As ClsColumn)
            M_MissionInMonth = Value
        End Set
    End Property
    Private M_MissionInMonth As New ClsColumn

    Public Property LastMonthDate() As ClsColumn
        Get
            Return M_LastMonthDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_LastMonthDate = Value
        End Set
    End Property
    Private M_LastMonthDate As New ClsColumn

    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal Value As ClsColumn)
            M_Modifier = Value
        End Set
    End Property
    Private M_Modifier As New ClsColumn

    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_ModifiedDate = Value
        End Set
    End Property
    Private M_ModifiedDate As New ClsColumn

    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal Value As ClsColumn)
            M_Creator = Value
        End Set
    End Property
    Private M_Creator As New ClsColumn

    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal Value As ClsColumn)
            M_CreatedDate = Value
        End Set
    End Property
    Private M_CreatedDate As New ClsColumn

#End Region

    ''' <summary>
    ''' Configures each column once. ShowInGrid is assigned only for the columns meant for the grid,
    ''' so Modifier and ModifiedDate keep whatever value ClsColumn gives by default.
    ''' </summary>
    Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False

        End With
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "عضو"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            ' MemberCore and Creator are the two columns flagged as foreign keys. Modifier is
            ' numeric too but is left unflagged.
            .IsForignKey = True
        End With
        With MissionInMonth
            .ColEngName = "MissionInMonth"
            .ColFrsName = "تعداددرماه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With LastMonthDate
            .ColEngName = "LastMonthDate"
            .ColFrsName = "آخرین ماموریت"
            .Visible = True
            .ShowInGrid = True
            ' LastMonthDate, ModifiedDate and CreatedDate are declared with the "string" kind, so
            ' the descriptor records no date type for them.
            .DefineType = "string"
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
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Must stay after the With blocks because it overrides ID.Visible, which the first block
        ' set to False. The net result is that ID is visible but kept out of the grid.
        SetSetting()

    End Sub

    ''' <summary>
    ''' Post-setup tweak for ID: Visible goes from False to True here, and ShowInGrid is set to
    ''' False.
    ''' </summary>
    Private Sub SetSetting()

        Me.ID.ShowInGrid = False
        Me.ID.Visible = True

    End Sub

End Class
