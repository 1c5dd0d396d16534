' Describes the columns of the dbo.MemberCoreOffDay table as ClsColumn descriptors for
' BaseDataInfo. The layout matches MemberCoreOffDayEntity column for column: this class holds the
' names, captions, kinds and flags, while the entity holds the values. The constructor configures
' each column once, and then SetSetting overrides the ID flags. Adding a column means adding a
' field, a property and a With block here, plus a matching property in the entity.
Option Explicit On
Option Strict On
Public Class MemberCoreOffDay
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
    ''' <summary>
    ''' Created at declaration, as every M_ field here is, so the With blocks in the constructor
    ''' always find an object to configure.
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
    ''' <summary>
    ''' EndDateValidation is a string-kind column here and a String in the entity, so no date type
    ''' is attached to it.
    ''' </summary>
    Public Property EndDateValidation() As ClsColumn
        Get
            Return M_EndDateValidation
        End Get
        Set(ByVal Value As ClsColumn)
            M_EndDateValidation = Value
        End Set
    End Property
    Private M_EndDateValidation As New ClsColumn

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
    ''' <summary>
    ''' A numeric foreign-key column. The entity stores it as Integer, so under Option Strict a
    ''' Decimal source value needs an explicit conversion before it is assigned.
    ''' </summary>
    Public Property BI_ValidationComment() As ClsColumn
        Get
            Return M_BI_ValidationComment
        End Get
        Set(ByVal Value As ClsColumn)
            M_BI_ValidationComment = Value
        End Set
    End Property
    Private M_BI_ValidationComment As New ClsColumn

#End Region

    Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False

        End With

        ' MemberCore, Creator and BI_ValidationComment are the three columns in this layout
        ' flagged as foreign keys.
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "عضو"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With EndDateValidation
            .ColEngName = "EndDateValidation"
            .ColFrsName = "تاریخ انتهانامعتبر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Modifier and ModifiedDate are visible but get no ShowInGrid value, so how they appear in
        ' the grid depends on the ClsColumn default.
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

        ' Configured after the audit columns, but each With block touches only its own column, so
        ' the order of the blocks does not change the result.
        With BI_ValidationComment
            .ColEngName = "BI_ValidationComment"
            .ColFrsName = "علت نامعتبری"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With


        ' Last step. It switches ID.Visible from False to True and keeps ID out of the grid.
        SetSetting()

    End Sub

    ''' <summary>
    ''' Holds the display tweaks applied after the general column setup. Here it only adjusts ID.
    ''' </summary>
    Private Sub SetSetting()

        Me.ID.ShowInGrid = False
        Me.ID.Visible = True

    End Sub

End Class
