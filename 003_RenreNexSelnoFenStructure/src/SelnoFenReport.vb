''' <summary>
''' Describes a report in two forms. SelnoFenReportEntity holds one row's values in typed fields.
''' SelnoFenReport builds a ClsColumn for each of the same six columns, and its constructor writes
''' names, labels, visibility, type and foreign-key flag into each one. After that the constructor
''' calls SetSetting last, which rewrites the ID column's visibility. The entity holds no logic, and
''' nothing in either class copies values between the two forms.
''' </summary>
Public Class SelnoFenReportEntity
    ''' <summary>
    ''' New instances start with this dbo-qualified table name. The setter can replace it per
    ''' instance with no check.
    ''' </summary>
    Private M_TbName As String = "dbo.SelnoFenReport"
    Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(value As String)
            M_TbName = value
        End Set
    End Property
    Private M_ID As Integer
    Private M_Description As String
    Private M_CreatedDate As String
    Private M_SubSystemName As String
    ''' <summary>
    ''' BI_SelnoFenGroupReport is an Integer that stays 0 until set. Unlike the SelnoFenReport link
    ''' columns in the condition and select classes, its metadata is visible and not flagged as a
    ''' foreign key.
    ''' </summary>
    Private M_BI_SelnoFenGroupReport As Integer
    ''' <summary>
    ''' The marker URL is kept as a plain string with no format check.
    ''' </summary>
    Private M_GISMarkerUrl As String
    Property ID() As Integer
        Get
            Return M_ID
        End Get
        Set(value As Integer)
            M_ID = value
        End Set
    End Property
    Property [Description]() As String
        Get
            Return M_Description
        End Get
        Set(value As String)
            M_Description = value
        End Set
    End Property
    ''' <summary>
    ''' CreatedDate is text here, and its metadata column is typed "string" to match.
    ''' </summary>
    Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(value As String)
            M_CreatedDate = value
        End Set
    End Property
    Property SubSystemName() As String
        Get
            Return M_SubSystemName
        End Get
        Set(value As String)
            M_SubSystemName = value
        End Set
    End Property
    Property BI_SelnoFenGroupReport() As Integer
        Get
            Return M_BI_SelnoFenGroupReport
        End Get
        Set(value As Integer)
            M_BI_SelnoFenGroupReport = value
        End Set
    End Property
    Property GISMarkerUrl() As String
        Get
            Return M_GISMarkerUrl
        End Get
        Set(value As String)
            M_GISMarkerUrl = value
        End Set
    End Property
End Class
''' <summary>
''' Column metadata for the six columns of SelnoFenReportEntity. Names and types here must
''' stay aligned with that entity.
''' </summary>
Public Class SelnoFenReport
    Inherits BaseDataInfo

    Private m_ID As New ClsColumn
    Private m_Description As New ClsColumn
    Private m_CreatedDate As New ClsColumn
    Private m_SubSystemName As New ClsColumn
    Private m_BI_SelnoFenGroupReport As New ClsColumn
    Private m_GISMarkerUrl As New ClsColumn

    Public Property ID As ClsColumn
        Get
            Return m_ID
        End Get
        Set(ByVal value As ClsColumn)
            m_ID = value
        End Set
    End Property

    Public Property [Description] As ClsColumn
        Get
            Return m_Description
        End Get
        Set(ByVal value As ClsColumn)
            m_Description = value
        End Set
    End Property

    Public Property CreatedDate As ClsColumn
        Get
            Return m_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            m_CreatedDate = value
        End Set
    End Property

    Public Property SubSystemName As ClsColumn
        Get
            Return m_SubSystemName
        End Get
        Set(ByVal value As ClsColumn)
            m_SubSystemName = value
        End Set
    End Property

    Public Property BI_SelnoFenGroupReport As ClsColumn
        Get
            Return m_BI_SelnoFenGroupReport
        End Get
        Set(ByVal value As ClsColumn)
            m_BI_SelnoFenGroupReport = value
        End Set
    End Property

    Public Property GISMarkerUrl As ClsColumn
        Get
            Return m_GISMarkerUrl
        End Get
        Set(ByVal value As ClsColumn)
            m_GISMarkerUrl = value
        End Set
    End Property


    Public Sub New()

        ' The hidden setting is overwritten later: SetSetting leaves ID Visible True and
        ' ShowInGrid False.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            ' Description is the only column besides ID that sets ShowInGrid. Its label is
            ' Persian, while every other column repeats its English name.
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "CreatedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With SubSystemName
            .ColEngName = "SubSystemName"
            .ColFrsName = "SubSystemName"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' No column in this class is flagged as a foreign key, including this one, so it is shown
        ' as an ordinary numeric column.
        With BI_SelnoFenGroupReport
            .ColEngName = "BI_SelnoFenGroupReport"
            .ColFrsName = "BI_SelnoFenGroupReport"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With GISMarkerUrl
            .ColEngName = "GISMarkerUrl"
            .ColFrsName = "GISMarkerUrl"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With


        ' SetSetting must remain the last call; if it moved before the ID block, ID would end up
        ' hidden.
        SetSetting()
    End Sub

    ''' <summary>
    ''' Only the ID column is changed here, and the constructor is the only caller.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True

    End Sub
End Class
