''' <summary>
''' Builds the column metadata for the calendar event table, one ClsColumn for each of its nineteen
''' columns. Each column object is created when its field is declared, and the constructor then
''' writes five settings into it inside a With block. Those settings are the English name, display
''' label, visibility, DefineType and foreign-key flag. Once every block has run, the constructor
''' calls SetSetting as its last step, which rewrites the ID column's visibility. The ID values
''' written in the first With block are therefore not the final ones. Callers read each column
''' through its property.
''' </summary>
Public Class SelnoFenCalanderEvent
    Inherits BaseDataInfo

    ''' <summary>
    ''' Every column is created with New at declaration, so the constructor's With blocks configure
    ''' existing objects. No property returns Nothing unless a caller assigns Nothing through a
    ''' setter.
    ''' </summary>
    Private M_ID As New ClsColumn
    Private M_Description As New ClsColumn
    Private M_EngStartDateTime As New ClsColumn
    Private M_EngStartDate As New ClsColumn
    Private M_StartTime As New ClsColumn
    Private M_StartDate As New ClsColumn
    Private M_StartDateTime As New ClsColumn
    Private M_EngEndDateTime As New ClsColumn
    Private M_EngEndDate As New ClsColumn
    Private M_EndTime As New ClsColumn
    Private M_EndDate As New ClsColumn
    Private M_EndDateTime As New ClsColumn
    Private M_Comment As New ClsColumn
    Private M_MW_EvvilinCalanderType As New ClsColumn
    Private M_BI_EvvilinCalanderGroup As New ClsColumn
    Private M_ModifiedDate As New ClsColumn
    Private M_Creator As New ClsColumn
    Private M_CreatedDate As New ClsColumn
    Private M_Modifier As New ClsColumn

    ''' <summary>
    ''' Each setter replaces the whole ClsColumn object. A column assigned after construction does
    ''' not receive the names, type and flags written by the constructor, so the caller must fill
    ''' them.
    ''' </summary>
    Public Property ID As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property
    Public Property Description As ClsColumn
        Get
            Return M_Description
        End Get
        Set(ByVal value As ClsColumn)
            M_Description = value
        End Set
    End Property
    Public Property EngStartDateTime As ClsColumn
        Get
            Return M_EngStartDateTime
        End Get
        Set(ByVal value As ClsColumn)
            M_EngStartDateTime = value
        End Set
    End Property
    Public Property EngStartDate As ClsColumn
        Get
            Return M_EngStartDate
        End Get
        Set(ByVal value As ClsColumn)
            M_EngStartDate = value
        End Set
    End Property
    Public Property StartTime As ClsColumn
        Get
            Return M_StartTime
        End Get
        Set(ByVal value As ClsColumn)
            M_StartTime = value
        End Set
    End Property
    Public Property StartDate As ClsColumn
        Get
            Return M_StartDate
        End Get
        Set(ByVal value As ClsColumn)
            M_StartDate = value
        End Set
    End Property
    Public Property StartDateTime As ClsColumn
        Get
            Return M_StartDateTime
        End Get
        Set(ByVal value As ClsColumn)
            M_StartDateTime = value
        End Set
    End Property
    Public Property EngEndDateTime As ClsColumn
        Get
            Return M_EngEndDateTime
        End Get
        Set(ByVal value As ClsColumn)
            M_EngEndDateTime = value
        End Set
    End Property
    Public Property EngEndDate As ClsColumn
        Get
            Return M_EngEndDate
        End Get
        Set(ByVal value As ClsColumn)
            M_EngEndDate = value
        End Set
    End Property
    Public Property EndTime As ClsColumn
        Get
            Return M_EndTime
        End Get
        Set(ByVal value As ClsColumn)
            M_EndTime = value
        End Set
    End Property
    Public Property EndDate As ClsColumn
        Get
            Return M_EndDate
        End Get
        Set(ByVal value As ClsColumn)
            M_EndDate = value
        End Set
    End Property
    Public Property EndDateTime As ClsColumn
        Get
            Return M_EndDateTime
        End Get
        Set(ByVal value As ClsColumn)
            M_EndDateTime = value
        End Set
    End Property
    Public Property Comment As ClsColumn
        Get
            Return M_Comment
        End Get
        Set(ByVal value As ClsColumn)
            M_Comment = value
        End Set
    End Property
    Public Property MW_EvvilinCalanderType As ClsColumn
        Get
            Return M_MW_EvvilinCalanderType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_EvvilinCalanderType = value
        End Set
    End Property
    Public Property BI_EvvilinCalanderGroup As ClsColumn
        Get
            Return M_BI_EvvilinCalanderGroup
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_EvvilinCalanderGroup = value
        End Set
    End Property
    Public Property ModifiedDate As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property
    Public Property Creator As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property
    Public Property CreatedDate As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property
    Public Property Modifier As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property

    ''' <summary>
    ''' Each With block sets ColEngName to the property's own name and sets ColFrsName to the
    ''' display label. It also sets Visible, DefineType to either "numeric" or "string", and
    ''' IsForignKey.
    ''' </summary>
    Public Sub New()

        ' Visible = False here does not last. SetSetting runs at the end of the constructor and
        ' sets ID.Visible back to True with ShowInGrid False.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With Description
            .ColEngName = "Description"
            ' Description is one of five columns whose ColFrsName is a Persian label rather than a
            ' copy of the English name. The other four are ModifiedDate, Creator, CreatedDate and
            ' Modifier.
            .ColFrsName = "عنوان"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' The Eng start columns are typed "numeric", while StartTime, StartDate and StartDateTime
        ' are typed "string". The end columns repeat the same split, so paired values for one
        ' moment carry different DefineTypes.
        With EngStartDateTime
            .ColEngName = "EngStartDateTime"
            .ColFrsName = "EngStartDateTime"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With EngStartDate
            .ColEngName = "EngStartDate"
            .ColFrsName = "EngStartDate"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With StartTime
            .ColEngName = "StartTime"
            .ColFrsName = "StartTime"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With StartDate
            .ColEngName = "StartDate"
            .ColFrsName = "StartDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With StartDateTime
            .ColEngName = "StartDateTime"
            .ColFrsName = "StartDateTime"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With EngEndDateTime
            .ColEngName = "EngEndDateTime"
            .ColFrsName = "EngEndDateTime"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With EngEndDate
            .ColEngName = "EngEndDate"
            .ColFrsName = "EngEndDate"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With EndTime
            .ColEngName = "EndTime"
            .ColFrsName = "EndTime"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With EndDate
            .ColEngName = "EndDate"
            .ColFrsName = "EndDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With EndDateTime
            .ColEngName = "EndDateTime"
            .ColFrsName = "EndDateTime"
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

        ' MW_EvvilinCalanderType and BI_EvvilinCalanderGroup are the only columns flagged as
        ' foreign keys in this table, and both stay hidden.
        With MW_EvvilinCalanderType
            ' Foreign-key columns keep the English name as their label, and they are hidden with
            ' Visible = False.
            .ColEngName = "MW_EvvilinCalanderType"
            .ColFrsName = "MW_EvvilinCalanderType"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With


        With BI_EvvilinCalanderGroup
            .ColEngName = "BI_EvvilinCalanderGroup"
            .ColFrsName = "BI_EvvilinCalanderGroup"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' ModifiedDate and CreatedDate are typed "string", while Creator and Modifier are typed
        ' "numeric". The audit columns therefore mix text dates with numeric user values.
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "ایجاد کننده"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ایجاد"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایش کننده"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' SetSetting must stay after every With block. If it were called first, the ID block above
        ' would run afterwards and set Visible back to False.
        SetSetting()
    End Sub

    ''' <summary>
    ''' SetSetting touches only ID, leaving it Visible True and ShowInGrid False. No other column in
    ''' this class sets ShowInGrid, so the rest keep whatever ClsColumn starts with.
    ''' </summary>
    Private Sub SetSetting()
        Me.ID.ShowInGrid = False
        Me.ID.Visible = True
    End Sub

End Class
