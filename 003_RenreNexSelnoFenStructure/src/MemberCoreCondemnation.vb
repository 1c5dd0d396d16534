''' <summary>
''' Describes the twelve columns of a member condemnation record for the RenreNex.BaseDataInfo base.
''' The constructor gives each ClsColumn its English name, a caption, a type tag, a visibility flag
''' and a foreign-key flag. It then calls SetSetting last to adjust the ID column. Only ID gets a
''' ShowInGrid value, set through SetSetting, and no column in this class sets ReportVisible.
''' </summary>
Public Class MemberCoreCondemnation
    Inherits RenreNex.BaseDataInfo
#Region "Properties"
    Public Property ID As New ClsColumn
    Public Property MemberCore As New ClsColumn
    Public Property BI_CondemnationType As New ClsColumn
    Public Property RegDate As New ClsColumn
    Public Property MW_CondemnationValidation As New ClsColumn
    Public Property BeginInValidDate As New ClsColumn
    Public Property EndInValidDate As New ClsColumn
    Public Property Comment As New ClsColumn
    Public Property Modifier As New ClsColumn
    Public Property ModifiedDate As New ClsColumn
    Public Property Creator As New ClsColumn
    Public Property CreatedDate As New ClsColumn
#End Region

    Public Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False

        End With
        ' In this class every ColFrsName caption equals the English name. The three foreign keys,
        ' MemberCore, BI_CondemnationType and MW_CondemnationValidation, are all hidden, while
        ' every other column except ID starts visible.
        With Me.MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "MemberCore"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True

        End With
        With Me.BI_CondemnationType
            .ColEngName = "BI_CondemnationType"
            .ColFrsName = "BI_CondemnationType"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True

        End With
        With RegDate
            .ColEngName = "RegDate"
            .ColFrsName = "RegDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False

        End With
        With Me.MW_CondemnationValidation
            .ColEngName = "MW_CondemnationValidation"
            .ColFrsName = "MW_CondemnationValidation"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True

        End With
        With BeginInValidDate
            .ColEngName = "BeginInValidDate"
            .ColFrsName = "BeginInValidDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False

        End With
        With EndInValidDate
            .ColEngName = "EndInValidDate"
            .ColFrsName = "EndInValidDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False

        End With
        With Comment
            .ColEngName = "Comment"
            .ColFrsName = "Comment"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False

        End With
        ' Modifier and Creator are numeric but not marked as foreign keys, which matches the
        ' Integer fields in MemberCoreCondemnationEntity.
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "Modifier"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False

        End With
        ' ModifiedDate and CreatedDate are tagged "string", like every date column in this class.
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "ModifiedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False

        End With
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "Creator"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False

        End With
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "CreatedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False

        End With

        ' This call must come after the ID block; otherwise that block's Visible = False would
        ' replace the True that SetSetting assigns.
        SetSetting()

    End Sub

    Private Sub SetSetting()

        ID.ShowInGrid = False
        ID.Visible = True

    End Sub

End Class
