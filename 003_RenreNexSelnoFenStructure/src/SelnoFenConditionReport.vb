''' <summary>
''' Plain row for the condition report table. Integer fields start at 0 and strings at Nothing,
''' so an entity built without values has SelnoFenReport = 0 and a null Condition.
''' </summary>
Public Class SelnoFenConditionReportEntity
    ''' <summary>
    ''' Each new instance starts with this dbo-qualified name, and the setter can replace it per
    ''' instance without any check.
    ''' </summary>
    Private M_TbName As String = "dbo.SelnoFenConditionReport"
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
    ''' SelnoFenReport is a plain Integer that the metadata class flags as a hidden foreign-key
    ''' column. It stays 0 until a caller sets it.
    ''' </summary>
    Private M_SelnoFenReport As Integer
    Private M_Description As String
    Private M_Condition As String
    ''' <summary>
    ''' ExpNumber is a whole Integer, matching the "numeric" DefineType that the metadata gives its
    ''' column.
    ''' </summary>
    Private M_ExpNumber As Integer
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
    ''' <summary>
    ''' The brackets only escape the identifier, so callers still write .Description.
    ''' </summary>
    Property [Description]() As String
        Get
            Return M_Description
        End Get
        Set(value As String)
            M_Description = value
        End Set
    End Property
    Property Condition() As String
        Get
            Return M_Condition
        End Get
        Set(value As String)
            M_Condition = value
        End Set
    End Property
    Property ExpNumber() As Integer
        Get
            Return M_ExpNumber
        End Get
        Set(value As Integer)
            M_ExpNumber = value
        End Set
    End Property
End Class
''' <summary>
''' Column metadata that matches SelnoFenConditionReportEntity property for property. Adding
''' a column means adding it to both classes.
''' </summary>
Public Class SelnoFenConditionReport
    Inherits BaseDataInfo

    Private m_ID As New ClsColumn
    Private m_SelnoFenReport As New ClsColumn
    Private m_Description As New ClsColumn
    Private m_Condition As New ClsColumn
    Private m_ExpNumber As New ClsColumn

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

    Public Property [Description] As ClsColumn
        Get
            Return m_Description
        End Get
        Set(ByVal value As ClsColumn)
            m_Description = value
        End Set
    End Property

    Public Property Condition As ClsColumn
        Get
            Return m_Condition
        End Get
        Set(ByVal value As ClsColumn)
            m_Condition = value
        End Set
    End Property

    Public Property ExpNumber As ClsColumn
        Get
            Return m_ExpNumber
        End Get
        Set(ByVal value As ClsColumn)
            m_ExpNumber = value
        End Set
    End Property


    Public Sub New()

        ' ID is marked hidden here, but SetSetting runs last and leaves it Visible True and
        ' ShowInGrid False.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' SelnoFenReport is the only column in this class flagged as a foreign key, and it is
        ' hidden from view.
        With SelnoFenReport
            .ColEngName = "SelnoFenReport"
            .ColFrsName = "SelnoFenReport"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With Description
            .ColEngName = "Description"
            .ColFrsName = "عنوان"
            ' Besides ID, Description is the only column here that sets ShowInGrid. Condition and
            ' ExpNumber leave it at ClsColumn's starting value.
            .ShowInGrid = True
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Condition
            .ColEngName = "Condition"
            .ColFrsName = "Condition"
            ' Condition is visible and typed "string", so its value is handled as free text with
            ' no format set here.
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With ExpNumber
            .ColEngName = "ExpNumber"
            .ColFrsName = "ExpNumber"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' SetSetting has to stay the final call so that its ID settings replace the ones written
        ' in the first With block.
        SetSetting()
    End Sub

    ''' <summary>
    ''' SetSetting is called only from the constructor and changes only the ID column.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True

    End Sub
End Class
