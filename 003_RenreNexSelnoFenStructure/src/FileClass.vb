' Defines two pairs of classes for member file records, one pair for dbo.MemberCoreFile and one
' for dbo.MemberCoreFiles. In each pair, the Entity class is a plain holder of one row's typed
' values and carries its table name in an instance field. The class built on BaseDataInfo holds
' one ClsColumn per field and sets its names, visibility, grid display, value kind and foreign-key
' flag in the constructor, then calls SetSetting to override ID. The MemberCoreFile pair has four
' fields the MemberCoreFiles pair lacks: ProjectNID, MemberCoreFileHistory, MemberCoreForm and
' UserFullName.
#Region "MemberCoreFile Entity'"
Public Class MemberCoreFileEntity

    ''' <summary>
    ''' Schema-qualified table name that each new instance starts with. It can be replaced on one
    ''' instance without touching the default.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreFile"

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

    ''' <summary>
    ''' ProjectNID appears only in this pair; MemberCoreFilesEntity and MemberCoreFiles have no such
    ''' field.
    ''' </summary>
    Private M_ProjectNID As Decimal
    Public Property ProjectNID() As Decimal
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal value As Decimal)
            M_ProjectNID = value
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

    ''' <summary>
    ''' Held as Short, while MemberCoreFile still describes the column as "numeric", the same kind
    ''' it uses for the Decimal and Integer fields.
    ''' </summary>
    Private M_BI_ArchiveFileType As Short
    Public Property BI_ArchiveFileType() As Short
        Get
            Return M_BI_ArchiveFileType
        End Get
        Set(ByVal value As Short)
            M_BI_ArchiveFileType = value
        End Set
    End Property

    Private M_FileUrl As String
    Public Property FileUrl() As String
        Get
            Return M_FileUrl
        End Get
        Set(ByVal value As String)
            M_FileUrl = value
        End Set
    End Property

    Private M_Description As String
    Public Property Description() As String
        Get
            Return M_Description
        End Get
        Set(ByVal value As String)
            M_Description = value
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

    ''' <summary>
    ''' Dates are kept as String, so no date format is enforced by this class.
    ''' </summary>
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

    Private M_Comment As String
    Public Property Comment() As String
        Get
            Return M_Comment
        End Get
        Set(ByVal value As String)
            M_Comment = value
        End Set
    End Property

    ''' <summary>
    ''' MemberCoreFileHistory, MemberCoreForm and UserFullName extend the column set beyond the one
    ''' MemberCoreFilesEntity carries.
    ''' </summary>
    Private M_MemberCoreFileHistory As Decimal
    Public Property MemberCoreFileHistory() As Decimal
        Get
            Return M_MemberCoreFileHistory
        End Get
        Set(ByVal value As Decimal)
            M_MemberCoreFileHistory = value
        End Set
    End Property

    Private M_MemberCoreForm As Decimal
    Public Property MemberCoreForm() As Decimal
        Get
            Return M_MemberCoreForm
        End Get
        Set(ByVal value As Decimal)
            M_MemberCoreForm = value
        End Set
    End Property

    Private M_UserFullName As String
    Public Property UserFullName() As String
        Get
            Return M_UserFullName
        End Get
        Set(ByVal value As String)
            M_UserFullName = value
        End Set
    End Property

End Class

#End Region

#Region "MemberCoreFile Ds"
''' <summary>
''' Column description for MemberCoreFile. Each property name and ColEngName equals the matching
''' MemberCoreFileEntity property name, so both sides must change together.
''' </summary>
Public Class MemberCoreFile
    Inherits BaseDataInfo

    ''' <summary>
    ''' Each ClsColumn is created by its initializer before the constructor body runs, so the With
    ''' blocks below can set members on it directly.
    ''' </summary>
    Public Property ID As New ClsColumn
    Public Property ProjectNID As New ClsColumn
    Public Property MemberCore As New ClsColumn
    Public Property BI_ArchiveFileType As New ClsColumn
    Public Property FileUrl As New ClsColumn
    Public Property Description As New ClsColumn
    Public Property Modifier As New ClsColumn
    Public Property ModifiedDate As New ClsColumn
    Public Property Creator As New ClsColumn
    Public Property CreatedDate As New ClsColumn
    Public Property Comment As New ClsColumn
    Public Property MemberCoreFileHistory As New ClsColumn
    Public Property MemberCoreForm As New ClsColumn
    Public Property UserFullName As New ClsColumn


    Public Sub New()
        ' ID is marked hidden here, but SetSetting later sets Visible True and ShowInGrid False. A
        ' new instance therefore ends with ID visible but out of the grid.
        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' ProjectNID, MemberCore and BI_ArchiveFileType are visible, shown in the grid, flagged as
        ' foreign keys, and given non-Latin captions. In MemberCoreFiles, the same kind of
        ' foreign-key columns are hidden and keep their English names as captions.
        With Me.ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "بنا"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "عضو"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.BI_ArchiveFileType
            .ColEngName = "BI_ArchiveFileType"
            .ColFrsName = "نوع سند"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' FileUrl is set both hidden and out of the grid, while MemberCoreFiles makes its FileUrl
        ' column visible.
        With Me.FileUrl
            .ColEngName = "FileUrl"
            .ColFrsName = "FileUrl"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Modifier and ModifiedDate get no ShowInGrid assignment, so they keep whatever value
        ' ClsColumn starts with.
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
        ' Creator is shown in the grid but is not flagged as a foreign key, even though it holds a
        ' numeric value like the key columns.
        With Me.Creator
            .ColEngName = "Creator"
            .ColFrsName = "ثبت کننده"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        With Me.CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        With Me.Comment
            .ColEngName = "Comment"
            .ColFrsName = "توضیحات"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' MemberCoreFileHistory is flagged as a foreign key but hidden. The next column,
        ' MemberCoreForm, is hidden and not flagged. Neither sets ShowInGrid.
        With Me.MemberCoreFileHistory
            .ColEngName = "MemberCoreFileHistory"
            .ColFrsName = "MemberCoreFileHistory"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.MemberCoreForm
            .ColEngName = "MemberCoreForm"
            .ColFrsName = "MemberCoreForm"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' UserFullName is a visible grid column typed "string". It is the last column configured
        ' before SetSetting runs.
        With Me.UserFullName
            .ColEngName = "UserFullName"
            .ColFrsName = "اطلاعات کاربر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Has to come after every With block, or a later block could overwrite the ID settings it
        ' applies.
        SetSetting()
    End Sub

    ''' <summary>
    ''' Forces ID to ShowInGrid False and Visible True, replacing the Visible False set in the
    ''' constructor.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True

    End Sub

End Class

#End Region

#Region "MemberCoreFiles Entity'"
''' <summary>
''' Same shape as MemberCoreFileEntity minus ProjectNID, MemberCoreFileHistory, MemberCoreForm and
''' UserFullName. Its TbName default is dbo.MemberCoreFiles.
''' </summary>
Public Class MemberCoreFilesEntity

    ''' <summary>
    ''' Default table name for each new instance, replaceable per instance through TbName.
    ''' </summary>
    Private M_TbName As String = "dbo.MemberCoreFiles"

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

    Private M_MemberCore As Decimal
    Public Property MemberCore() As Decimal
        Get
            Return M_MemberCore
        End Get
        Set(ByVal value As Decimal)
            M_MemberCore = value
        End Set
    End Property

    ''' <summary>
    ''' Short here too, while MemberCoreFiles calls the column "numeric".
    ''' </summary>
    Private M_BI_ArchiveFileType As Short
    Public Property BI_ArchiveFileType() As Short
        Get
            Return M_BI_ArchiveFileType
        End Get
        Set(ByVal value As Short)
            M_BI_ArchiveFileType = value
        End Set
    End Property

    Private M_FileUrl As String
    Public Property FileUrl() As String
        Get
            Return M_FileUrl
        End Get
        Set(ByVal value As String)
            M_FileUrl = value
        End Set
    End Property

    Private M_Description As String
    Public Property Description() As String
        Get
            Return M_Description
        End Get
        Set(ByVal value As String)
            M_Description = value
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

    Private M_Comment As String
    Public Property Comment() As String
        Get
            Return M_Comment
        End Get
        Set(ByVal value As String)
            M_Comment = value
        End Set
    End Property

End Class

#End Region

#Region "MemberCoreFiles Ds"
''' <summary>
''' Column description for MemberCoreFiles. Its ColEngName values match MemberCoreFilesEntity
''' property names one for one.
''' </summary>
Public Class MemberCoreFiles
    Inherits BaseDataInfo

    Public Property ID As New ClsColumn
    Public Property MemberCore As New ClsColumn
    Public Property BI_ArchiveFileType As New ClsColumn
    Public Property FileUrl As New ClsColumn
    Public Property Description As New ClsColumn
    Public Property Modifier As New ClsColumn
    Public Property ModifiedDate As New ClsColumn
    Public Property Creator As New ClsColumn
    Public Property CreatedDate As New ClsColumn
    Public Property Comment As New ClsColumn

    Public Sub New()
        ' As in the other classes, the Visible False given here is replaced by SetSetting at the
        ' end of the constructor.
        With Me.ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With
        ' The two foreign-key columns here, MemberCore and BI_ArchiveFileType, are hidden and use
        ' their English names as captions, unlike the same columns in MemberCoreFile.
        With Me.MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "MemberCore"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        With Me.BI_ArchiveFileType
            .ColEngName = "BI_ArchiveFileType"
            .ColFrsName = "BI_ArchiveFileType"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With
        ' Visible here, whereas MemberCoreFile hides its FileUrl column.
        With Me.FileUrl
            .ColEngName = "FileUrl"
            .ColFrsName = "FileUrl"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Description is the only column this constructor puts in the grid, and the only one with
        ' a non-Latin caption. Every other column except ID keeps ClsColumn's starting ShowInGrid
        ' value.
        With Me.Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            .ShowInGrid = True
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
        With Me.Comment
            .ColEngName = "Comment"
            .ColFrsName = "Comment"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With
        ' Kept last so the ID overrides in SetSetting are not undone by a With block.
        SetSetting()
    End Sub

    ''' <summary>
    ''' Sets ID to ShowInGrid False and Visible True after the constructor's own values.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True

    End Sub

End Class
#End Region
