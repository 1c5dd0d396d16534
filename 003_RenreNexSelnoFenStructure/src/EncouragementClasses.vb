' Describes one dbo.MemberCoreEncouragement record in two shapes. MemberCoreEncouragementEntity is
' a plain value holder: typed properties carry one row's data, and an instance field keeps the
' table name. MemberCoreEncouragement builds on BaseDataInfo and holds one ClsColumn per field.
' Its constructor fills in each column's names, visibility, value kind and foreign-key flag, then
' calls SetSetting last. The property names of both classes and each ColEngName are the same
' strings, so a field added or renamed in one class needs the same change in the other.
#Region "MemberCoreEncouragement'"
Public Class MemberCoreEncouragementEntity

    ''' <summary>
    ''' Schema-qualified table name that every new instance starts with. The setter changes it only
    ''' for that instance, so other instances keep this default.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreEncouragement"

    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property

    ''' <summary>
    ''' The Decimal keys here and in MemberCore match the "numeric" DefineType that
    ''' MemberCoreEncouragement gives the same columns. Integer fields such as Modifier are also
    ''' "numeric" there.
    ''' </summary>
    Private M_ID As Decimal
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property

    Private M_MemberCore As Decimal
    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As Decimal)
            M_MemberCore = value
        End Set
    End Property

    Private M_BI_EncouragementType As Integer
    Public Property BI_EncouragementType() As Integer
        Get
            Return M_BI_EncouragementType
        End Get
        Set(ByVal value As Integer)
            M_BI_EncouragementType = value
        End Set
    End Property

    Private M_LetterNo As String
    Public Property LetterNo() As String
        Get
            Return M_LetterNo
        End Get
        Set(ByVal value As String)
            M_LetterNo = value
        End Set
    End Property

    ''' <summary>
    ''' Dates, LatterDate included, are held as String, not Date. No format is checked here, and
    ''' whatever text is assigned comes back unchanged.
    ''' </summary>
    Private M_LatterDate As String
    Public Property LatterDate() As String
        Get
            Return M_LatterDate
        End Get
        Set(ByVal value As String)
            M_LatterDate = value
        End Set
    End Property

    Private M_Comment As String
    Public Property Comment() As String
        Get
            Return M_Comment
        End Get
        Set(ByVal value As String)
            M_Comment = value
        End Set
    End Property

    Private M_Modifier As Integer
    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As Integer)
            M_Modifier = value
        End Set
    End Property

    Private M_ModifiedDate As String
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As String)
            M_ModifiedDate = value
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

End Class

Public Class MemberCoreEncouragement
    Inherits BaseDataInfo

    ''' <summary>
    ''' Each ClsColumn is created by its property initializer before the constructor body runs. The
    ''' With blocks below can therefore set members on every column without a null check.
    ''' </summary>
    Public Property ID As New ClsColumn
    Public Property MemberCore As New ClsColumn
    Public Property BI_EncouragementType As New ClsColumn
    Public Property LetterNo As New ClsColumn
    Public Property LatterDate As New ClsColumn
    Public Property Comment As New ClsColumn
    Public Property Modifier As New ClsColumn
    Public Property ModifiedDate As New ClsColumn
    Public Property Creator As New ClsColumn
    Public Property CreatedDate As New ClsColumn


    Public Sub New()
        ' ID starts with Visible False here. SetSetting runs at the end of the constructor and
        ' sets it to True, so a new instance ends with ID visible but kept out of the grid.
        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' MemberCore and BI_EncouragementType are the only columns in this class flagged as
        ' foreign keys, and both are hidden.
        With Me.MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "MemberCore"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.BI_EncouragementType
            .ColEngName = "BI_EncouragementType"
            .ColFrsName = "BI_EncouragementType"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.LetterNo
            .ColEngName = "LetterNo"
            .ColFrsName = "LetterNo"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.LatterDate
            .ColEngName = "LatterDate"
            .ColFrsName = "LatterDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.Comment
            .ColEngName = "Comment"
            .ColFrsName = "Comment"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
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
        ' Must stay the last statement of the constructor, because a With block running after it
        ' would overwrite the ID settings it applies.
        SetSetting()
    End Sub

    ''' <summary>
    ''' Adjusts ID after the per-column setup, whatever the constructor gave it: ShowInGrid becomes
    ''' False and Visible becomes True.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True

    End Sub

End Class

#End Region
