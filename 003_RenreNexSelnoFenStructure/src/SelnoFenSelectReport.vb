''' <summary>
''' Row for one selected column of a report. ColEngName and ColFrsName store the same pair of
''' names that ClsColumn carries for each column, and SelnoFenReport links the row to its
''' report.
''' </summary>
Public Class SelnoFenSelectReportEntity
    ''' <summary>
    ''' Each instance starts with this dbo-qualified table name, and the setter replaces it per
    ''' instance without checking.
    ''' </summary>
    Private M_TbName As String = "dbo.SelnoFenSelectReport"
    Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(value As String)
            M_TbName = value
        End Set
    End Property
    Private M_ID As Integer
    ''' <summary>
    ''' The Integer report link stays 0 until a caller sets it. The metadata class flags its column
    ''' as a hidden foreign key.
    ''' </summary>
    Private M_SelnoFenReport As Integer
    Private M_SubSystemName As String
    ''' <summary>
    ''' Both column names are free strings, and nothing here checks that they name a real column.
    ''' </summary>
    Private M_ColEngName As String
    Private M_ColFrsName As String
    Property ID() As Integer
        Get
            Return M_ID
        End Get
        Set(value As Integer)
            M_ID = value
        End Set
    End Property
    Property SelnoFenReport() As Integer
        Get
            Return M_SelnoFenReport
        End Get
        Set(value As Integer)
            M_SelnoFenReport = value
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
    Property ColEngName() As String
        Get
            Return M_ColEngName
        End Get
        Set(value As String)
            M_ColEngName = value
        End Set
    End Property
    Property ColFrsName() As String
        Get
            Return M_ColFrsName
        End Get
        Set(value As String)
            M_ColFrsName = value
        End Set
    End Property
End Class
''' <summary>
''' Column metadata that mirrors SelnoFenSelectReportEntity. Two of its own properties share
''' names with ClsColumn members.
''' </summary>
Public Class SelnoFenSelectReport
    Inherits BaseDataInfo

    Private m_ID As New ClsColumn
    Private m_SelnoFenReport As New ClsColumn
    Private m_SubSystemName As New ClsColumn
    Private m_ColEngName As New ClsColumn
    Private m_ColFrsName As New ClsColumn

    Public Property ID As ClsColumn
        Get
            Return m_ID
        End Get
        Set(ByVal value As ClsColumn)
            m_ID = value
        End Set
    End Property

    Public Property SelnoFenReport As ClsColumn
        Get
            Return m_SelnoFenReport
        End Get
        Set(ByVal value As ClsColumn)
            m_SelnoFenReport = value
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

    Public Property ColEngName As ClsColumn
        Get
            Return m_ColEngName
        End Get
        Set(ByVal value As ClsColumn)
            m_ColEngName = value
        End Set
    End Property

    Public Property ColFrsName As ClsColumn
        Get
            Return m_ColFrsName
        End Get
        Set(ByVal value As ClsColumn)
            m_ColFrsName = value
        End Set
    End Property


    Public Sub New()

        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' SelnoFenReport is the only foreign-key column in this class, and it is hidden.
        With SelnoFenReport
            .ColEngName = "SelnoFenReport"
            .ColFrsName = "SelnoFenReport"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With SubSystemName
            .ColEngName = "SubSystemName"
            .ColFrsName = "SubSystemName"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Inside the With block, .ColEngName and .ColFrsName bind to members of the ClsColumn
        ' being configured, not to this class's properties. Both of that column's names become the
        ' literal "ColEngName".
        With ColEngName
            .ColEngName = "ColEngName"
            .ColFrsName = "ColEngName"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' The same With binding applies here, so this column's English name and label are both
        ' "ColFrsName".
        With ColFrsName
            .ColEngName = "ColFrsName"
            .ColFrsName = "ColFrsName"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' SetSetting must run after every With block so that its ID settings replace the ones
        ' written above.
        SetSetting()
    End Sub

    ''' <summary>
    ''' The only changes are to ID: it ends up Visible True and ShowInGrid False. No other column in
    ''' this class sets ShowInGrid.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True

    End Sub
End Class
