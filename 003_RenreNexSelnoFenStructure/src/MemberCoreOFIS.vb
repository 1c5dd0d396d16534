' Declares the column layout of a member record carrying a template column and a finger index, for
' use through BaseDataInfo. Every column is a ClsColumn built at declaration and given its names,
' kind and flags in the constructor, after which SetSetting adjusts ID. Here the caption strings
' repeat the English column names instead of giving Persian text.
Option Explicit On
Option Strict On
Public Class MemberCoreOFIS
    Inherits RenreNex.BaseDataInfo

#Region "Columb"
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal Value As ClsColumn)
            M_ID = Value
        End Set
    End Property
    Private M_ID As New ClsColumn
    ''' <summary>
    ''' Like the other properties, this exposes the ClsColumn object itself. Assigning a new one
    ''' replaces the constructor's configuration for that column.
    ''' </summary>
    Public Property MemberCore() As ClsColumn
        Get
            Return M_MemberCore
        End Get
        Set(ByVal Value As ClsColumn)
            M_MemberCore = Value
        End Set
    End Property
    Private M_MemberCore As New ClsColumn
    Public Property TemplateOFIS() As ClsColumn
        Get
            Return M_TemplateOFIS
        End Get
        Set(ByVal Value As ClsColumn)
            M_TemplateOFIS = Value
        End Set
    End Property
    Private M_TemplateOFIS As New ClsColumn
    Public Property MW_FilesType() As ClsColumn
        Get
            Return M_MW_FilesType
        End Get
        Set(ByVal Value As ClsColumn)
            M_MW_FilesType = Value
        End Set
    End Property
    Private M_MW_FilesType As New ClsColumn
    Public Property FingerIndex() As ClsColumn
        Get
            Return M_FingerIndex
        End Get
        Set(ByVal Value As ClsColumn)
            M_FingerIndex = Value
        End Set
    End Property
    Private M_FingerIndex As New ClsColumn
#End Region

    Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False

        End With
        ' MemberCore is left unflagged as a foreign key in this descriptor. MW_FilesType is the
        ' only column flagged as one, and it is also hidden.
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "MemberCore"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' TemplateOFIS is the only column of string kind; all the others are numeric.
        With TemplateOFIS
            .ColEngName = "TemplateOFIS"
            .ColFrsName = "TemplateOFIS"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With MW_FilesType
            .ColEngName = "MW_FilesType"
            .ColFrsName = "MW_FilesType"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With FingerIndex
            .ColEngName = "FingerIndex"
            .ColFrsName = "FingerIndex"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With


        ' Runs after the With blocks so its ID settings win, leaving ID visible with ShowInGrid
        ' False. No block in this constructor assigns ShowInGrid, so every other column keeps the
        ' ClsColumn default.
        SetSetting()

    End Sub

    Private Sub SetSetting()

        Me.ID.ShowInGrid = False
        Me.ID.Visible = True

    End Sub

End Class
